' Lets the selected team build and edit free-agent contract offers, then stores them back on the
' team record. On load, LoadOffer copies the team's stored offers
' (udtTeam(intTeamSelect).udtFreeAgents) into the working array udtFreeAgents, and ShowPlayer
' fills the list with eligible skaters and goalies. Picking a list entry runs ShowStats, which
' points intNumber at that player's offer slot; each text box Leave and check box Click handler
' then writes into udtFreeAgents(intNumber). On closing, UpdateOffer rewrites the team's stored
' offers from the complete working offers and cancels the close when its count or bonus checks
' fail. Goalies share one number space with skaters by adding 10000 to their index.
Option Strict Off
Option Explicit On
Partial Public Class ClientfrmFreeAgent
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Index in udtFreeAgents of the offer being edited. ShowStats sets it on every selection.
	''' Until then it is 0, and slot 0 keeps booUse False, so UpdateOffer never saves edits made
	''' there.
	''' </summary>
	Private intNumber As Integer = 0
	''' <summary>
	''' Highest working slot handed out so far. LoadOffer and ShowStats both advance it and fill
	''' slots 1 to intCount. ShowStats only searches that range when it looks for an existing offer.
	''' </summary>
	Private intCount As Integer = 0
	''' <summary>
	''' Working copy of the offers, with slots 0 to 5000 (5001 in all). Load gives every slot a new
	''' instance before anything reads it.
	''' </summary>
	Private udtFreeAgents(5000) As TypeFreeAgentClient
	
	''' <summary>
	''' UpdateOffer both saves and validates. On False the close is cancelled, so the user stays on
	''' the form to correct the offers. On success the form is only hidden and the team form comes
	''' back to the front.
	''' </summary>
	Private Sub ClientfrmFreeAgent_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            If UpdateOffer() = False Then
                e.Cancel = True
                Exit Sub
            End If
            Me.Hide()
            frmTeam.Show()
            frmTeam.BringToFront()
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub
    Private Sub ClientfrmFreeAgent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            'On form load

            'Center the form
            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            Me.Text = $"{strFormTitle} - Free Agent Client"

            Dim i As Int16
			
			' Each of the 5001 working slots gets a fresh instance, so the handlers below always
			' find an object to read and write. Int16 is wide enough for 5000.
			For i = 0 To 5000
                udtFreeAgents(i) = New TypeFreeAgentClient
            Next
			
			
			' The team index must be 1 to 100 and point at a team in use. Otherwise GeneralError
			' runs and loading stops before the list or the offers are filled.
			If intTeamSelect < 1 Or intTeamSelect > 100 Then
                GeneralError()
                Exit Sub
            End If
            If udtTeam(intTeamSelect).booUse = False Then
                GeneralError()
                Exit Sub
            End If

			
			lblInfo.Text = "Don't use a comma, a period or a dollar sign ($) in the salary, duration and bonus text box. You need to fill the salary and duration textbox for a offer to be save."
			
			' Off-season: remaining offers are the league maximum minus the offers already counted
			' for this team. For example, a maximum of 10 with 3 existing shows 7.
			If udtLeague.BooOffSeason = True Then
                lblMaxOffer.Text = "You can make " & udtLeague.intMaxFreeAgentOffer - CountFreeAgentOffer(intTeamSelect) & " new offers in total."
            Else
                'Regular Season for the maximum unassigned player
                If udtLeague.intMaximumUnassignedPlayerInSeasonByTeam = 0 Then
                    udtLeague.intMaximumUnassignedPlayerInSeasonByTeam = 100
                End If
                udtLeague.intMaxFreeAgentOffer = udtLeague.intMaximumUnassignedPlayerInSeasonByTeam - udtTeam(intTeamSelect).intUnassignedPlayerSignInSeason
                lblMaxOffer.Text = "You can make " & udtLeague.intMaxFreeAgentOffer - CountFreeAgentOffer(intTeamSelect) & " new offers to players you do not owned."
            End If

            lblTeam.Text = "Free Agents Offer For : " & udtTeam(intTeamSelect).strName

            ShowPlayer()

            ' LoadOffer sets intCount, which ShowStats needs to find stored offers, so it has to
            ' run before the user can pick a player.
            LoadOffer()
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Selects the first list entry whose displayed text contains the typed text, ignoring case.
    ''' Selecting it raises SelectedIndexChanged and so ShowStats. The displayed text includes the
    ''' position and status suffixes, so typing "RFA" also matches. Cancel and an empty answer both
    ''' return "" and exit.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Try
            Try
                Dim strName As String = InputBox("Complete or Part of the Player's Name?", "Player Search")
                If strName = "" Then Exit Sub
                ' This local intNumber hides the form field of the same name, so a search never
                ' moves the offer being edited.
                Dim intNumber As Integer
                Dim intInt As Integer
                For intNumber = 0 To lstPlayers.Items.Count - 1
                    Dim ToAdd As New VelleRio.ListBoxClass
                    'Convert items to classes
                    ToAdd = CType(lstPlayers.Items(intNumber), VelleRio.ListBoxClass)
                    ' intInt keeps the last InStr result after the loop. It is nonzero only when a
                    ' match caused Exit For. With an empty list the loop never runs, intInt stays
                    ' 0, and the "not found" message appears.
                    intInt = InStr(1, ToAdd.strName, strName, CompareMethod.Text)
                    If intInt <> 0 Then
                        lstPlayers.SelectedIndex = intNumber
                        Exit For
                    End If
                    ToAdd = Nothing
                Next
                If intInt = 0 Then
                    MsgE("Players not found!", MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                CatchError(ex)
            End Try
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub chkShowPlayerWithOffer_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPlayerWithOffer.CheckedChanged
        Call ShowPlayer()
    End Sub
    Private Sub chkOnlyShowOtherTeamUFAPlayers_CheckStateChanged(sender As Object, e As EventArgs) Handles chkOnlyShowOtherTeamUFAPlayers.CheckStateChanged
        Call ShowPlayer()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch: skaters 1 to 10000, then goalies 1 to 1000. An entry gets
    ''' past the GoTo jumps only when it reaches the Skip label. That happens when next-year free
    ''' agents are allowed and the player is on this team with intContract = 1 and
    ''' NextYearFreeAgentsCheckIfPlayerAlreadySign returns 0. It also happens when unassigned
    ''' players count as free agents and the player has no team and is not retired.
    ''' </summary>
    Private Sub ShowPlayer()
        Try
            lstPlayers.Items.Clear()
            Dim i As Short
            For i = 1 To 10000
                With udtPlayer(i)
                    ' A used player on a team with intContract 0 is dropped before either rule is
                    ' tried.
                    If .booUse = True And .intTeam <> 0 And .intContract = 0 Then GoTo NextRecord
                    If udtLeague.booAllowNextYearFreeAgentsInSTHSClient Then
                        'Allow Player to be signed to a FA contract during the regular season
                        If .booUse = True And .booRetire = False And .intTeam = intTeamSelect And .intContract = 1 And NextYearFreeAgentsCheckIfPlayerAlreadySign(i) = 0 Then GoTo SkipFreeAgentCheck
                    End If
                    If udtLeague.booUnassignedasFreeAgent = True Then
                        'Use Unassigned contract
                        If .booUse = True And .intTeam = 0 And .booRetire = False Then GoTo SkipFreeAgentCheck
                    End If

                    GoTo NextRecord

SkipFreeAgentCheck:
                    'Check if we want to show only player with offer
                    Dim booShow As Boolean = False

                    ' The "with offer" filter scans working slots 1 to 100 only, and counts a slot
                    ' only when both the salary and the duration are above zero.
                    If chkShowPlayerWithOffer.CheckState = CheckState.Checked Then
                        For intInt = 1 To 100
                            If udtFreeAgents(intInt).booUse = True Then
                                If udtFreeAgents(intInt).intPlayerNumber = i And udtFreeAgents(intInt).lngOffer > 0 And udtFreeAgents(intInt).intDuration > 0 Then
                                    booShow = True
                                    Exit For
                                End If
                            End If
                        Next
                    Else
                        booShow = True
                    End If

                    'Check if we want to show only players that don’t have a contract and are UFA.
                    Dim intAge As Int16
                    intAge = AgeFromDate(.intAgeDate)
                    ' Players under the RFA age who belong to another team are always hidden,
                    ' whatever the check boxes say. Players on this team or with no team pass this
                    ' test.
                    If intAge < udtLeague.intRFAAge And Not .intTeam = intTeamSelect And Not .intTeam = 0 Then
                        booShow = False
                    End If

                    ' The UFA-only filter also hides this team's own players. Example with RFA age
                    ' 22 and UFA age 27: a 24-year-old on another team is listed normally but
                    ' hidden when this box is checked.
                    If chkOnlyShowOtherTeamUFAPlayers.CheckState = CheckState.Checked Then
                        If intAge < udtLeague.intUFAAge Or .intTeam = intTeamSelect Then
                            booShow = False
                        End If
                    End If

                    ' Display text is name, then one "(pos)" for each of the 4 position flags,
                    ' then ELC, RFA or UFA by age, then the team name. A player with no team
                    ' always shows "UFA / NoTeam". intNumber carries the index that the selection
                    ' handlers copy into intPlayerSelect.
                    If booShow = True Then
                        Dim ToAdd As New VelleRio.ListBoxClass
                        ToAdd.intNumber = i
                        ToAdd.strName = .strName
                        For intInt = 1 To 4
                            If .booPos(intInt) = True Then
                                ToAdd.strName = ToAdd.strName & "(" & strPosition(intInt) & ")"
                            End If
                        Next
                        If .intTeam <> 0 Then
                            If AgeFromDate(.intAgeDate) < udtLeague.intRFAAge Then
                                ToAdd.strName = ToAdd.strName & " / ELC"
                            ElseIf AgeFromDate(.intAgeDate) < udtLeague.intUFAAge Then
                                ToAdd.strName = ToAdd.strName & " / RFA"
                            Else
                                ToAdd.strName = ToAdd.strName & " / UFA"
                            End If

                            ToAdd.strName = ToAdd.strName & " / " & udtTeam(.intTeam).strName
                        Else
                            ToAdd.strName = ToAdd.strName & " / UFA / NoTeam"
                        End If
                        lstPlayers.Items.Add(ToAdd)
                        ToAdd = Nothing
                    End If
                End With
NextRecord:
            Next
            ' Goalies are filtered by the same rules. Their list number is i + 10000, so goalie 5
            ' becomes 10005; ShowStats and the stored offers rely on that offset.
            For i = 1 To 1000
                With udtGoaler(i)
                    If .booUse = True And .intTeam <> 0 And .intContract = 0 Then GoTo NextGoaler
                    If udtLeague.booAllowNextYearFreeAgentsInSTHSClient = True Then
                        'Allow Player to be signed to a FA contract during the regular season
                        If .booUse = True And .booRetire = False And .intTeam = intTeamSelect And .intContract = 1 And NextYearFreeAgentsCheckIfPlayerAlreadySign(i) = 0 Then GoTo SkipFreeAgentCheckGoaler
                    End If
                    If udtLeague.booUnassignedasFreeAgent = True Then
                        'Use Unassigned contract
                        If .booUse = True And .intTeam = 0 And .booRetire = False Then GoTo SkipFreeAgentCheckGoaler
                    End If

                    GoTo NextGoaler

SkipFreeAgentCheckGoaler:
                    'Check if we want to show only player with offer
                    Dim booShow As Boolean = False

                    If chkShowPlayerWithOffer.CheckState = CheckState.Checked Then
                        For intInt = 1 To 100
                            'Check if we want to show only player with offer
                            If udtFreeAgents(intInt).intPlayerNumber = i + 10000 And udtFreeAgents(intInt).lngOffer > 0 And udtFreeAgents(intInt).intDuration > 0 Then
                                If udtFreeAgents(intInt).intPlayerNumber = i + 10000 Then
                                    booShow = True
                                    Exit For
                                End If
                            End If
                        Next
                    Else
                        booShow = True
                    End If

                    'Check if we want to show only players that don’t have a contract and are UFA.
                    Dim intAge As Int16
                    intAge = AgeFromDate(.intAgeDate)
                    If intAge < udtLeague.intRFAAge And Not .intTeam = intTeamSelect And Not .intTeam = 0 Then
                        booShow = False
                    End If

                    If chkOnlyShowOtherTeamUFAPlayers.CheckState = CheckState.Checked Then
                        If intAge < udtLeague.intUFAAge Or .intTeam = intTeamSelect Then
                            booShow = False
                        End If
                    End If

                    If booShow = True Then
                        Dim ToAdd As New VelleRio.ListBoxClass
                        ToAdd.intNumber = i + 10000
                        ' Goalies get a fixed " (G)" tag instead of the position flags.
                        ToAdd.strName = .strName & " (G)"
                        If .intTeam <> 0 Then
                            If AgeFromDate(.intAgeDate) < udtLeague.intRFAAge Then
                                ToAdd.strName = ToAdd.strName & " / ELC"
                            ElseIf AgeFromDate(.intAgeDate) < udtLeague.intUFAAge Then
                                ToAdd.strName = ToAdd.strName & " / RFA"
                            Else
                                ToAdd.strName = ToAdd.strName & " / UFA"
                            End If

                            ToAdd.strName = ToAdd.strName & " / " & udtTeam(.intTeam).strName
                        Else
                            ToAdd.strName = ToAdd.strName & " / UFA / NoTeam"
                        End If
                        lstPlayers.Items.Add(ToAdd)
                        ToAdd = Nothing
                    End If
                End With
NextGoaler:
            Next
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the shared intPlayerSelect and intFormOpening before showing the player editor, then
    ''' hides this form instead of closing it, so the working offers stay in memory.
    ''' </summary>
    Private Sub lstPlayers_DoubleClick(sender As Object, e As EventArgs) Handles lstPlayers.DoubleClick
        Try
            Dim ToAdd As New VelleRio.ListBoxClass
            If lstPlayers.SelectedItem Is Nothing Then Exit Sub
            'Convert the items to classes
            ToAdd = CType(lstPlayers.SelectedItem, VelleRio.ListBoxClass)
            intPlayerSelect = ToAdd.intNumber
            ToAdd = Nothing
            intFormOpening = 4
            frmEditPlayers.Show()
            Me.Hide()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each selection goes through ShowStats, which finds or opens the offer slot and reloads the
    ''' editing controls from it. The request button is only ever enabled here, and only when the
    ''' league allows it.
    ''' </summary>
    Private Sub lstPlayers_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPlayers.SelectedIndexChanged
        Try
            Dim ToAdd As New VelleRio.ListBoxClass
            If lstPlayers.SelectedItem Is Nothing Then Exit Sub
            'convert items to classes
            ToAdd = CType(lstPlayers.SelectedItem, VelleRio.ListBoxClass)
            intPlayerSelect = ToAdd.intNumber
            ToAdd = Nothing

            ShowStats()

            If udtLeague.booAllowFreePlayerRequestInSTHSClient = True Then cmdPlayerSalaryRequest.Enabled = True


        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub txtComment_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtComment.Leave
        Try
            ' Stored on Leave, so the comment lands in whichever slot intNumber points at when
            ' focus leaves the box.
            udtFreeAgents(intNumber).strComment = txtComment.Text
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Input that fails CheckInput sends focus back to the box without storing anything. Val stops
    ''' at the first character it cannot read, so "1,000" would be read as 1, which matches the
    ''' lblInfo warning about commas.
    ''' </summary>
    Private Sub txtOffer_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOffer.Leave
        Try
            Dim strCheck As String = txtOffer.Text
            Dim intType As Integer = InputType.NumberOnly
            If CheckInput(strCheck, intType, False, False) = False Then
                txtOffer.Focus()
                Exit Sub
            End If

            'Check if there is no offer
            If CLng(Val(txtOffer.Text)) = 0 Then
                udtFreeAgents(intNumber).lngOffer = 0
                Exit Sub
            End If
            ' The clamps run in order: maximum salary, then minimum salary, then minimum
            ' free-agent offer. Each one rewrites the text box, so later checks see the clamped
            ' value. Example with max 10,000,000, minimum 500,000 and minimum offer 750,000:
            ' 12,000,000 becomes 10,000,000, and 300 becomes 500,000 and then 750,000.
            If CLng(Val(txtOffer.Text)) > udtLeague.lngMaxSalary Then
                MsgE("Maximum Salary is " & udtLeague.lngMaxSalary.ToString("C", LocalFormat), MessageBoxIcon.Warning)
                txtOffer.Text = udtLeague.lngMaxSalary
            End If
            If CLng(Val(txtOffer.Text)) < udtLeague.lngMinimumSalary Then
                MsgE("Minimum Salary is " & udtLeague.lngMinimumSalary.ToString("C", LocalFormat), MessageBoxIcon.Warning)
                txtOffer.Text = udtLeague.lngMinimumSalary
            End If
            If CLng(Val(txtOffer.Text)) < udtLeague.intMinimumFreeAgentsOffer Then
                MsgE("Minimum Free Offer Salary is " & udtLeague.intMinimumFreeAgentsOffer.ToString("C", LocalFormat), MessageBoxIcon.Warning)
                txtOffer.Text = udtLeague.intMinimumFreeAgentsOffer
            End If
            udtFreeAgents(intNumber).lngOffer = CUInt(Val(txtOffer.Text))
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub txtBonus_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBonus.Leave
        Try
            Dim strCheck As String = txtBonus.Text
            Dim intType As Integer = InputType.NumberOnly

            If CheckInput(strCheck, intType, False, False) = False Then
                txtBonus.Focus()
                Exit Sub
            End If
            ' There is no range check on the bonus. A negative value makes CUInt throw, CatchError
            ' handles it, and the stored bonus keeps its old value.
            udtFreeAgents(intNumber).lngBonus = CUInt(Val(txtBonus.Text))
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub txtDuration_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDuration.Leave
        Try
            Dim strCheck As String = txtDuration.Text
            Dim intType As Integer = InputType.NumberOnly
            If CheckInput(strCheck, intType, False, False) = False Then
                txtDuration.Focus()
                Exit Sub
            End If

            ' The duration is clamped to the league maximum and raised to 0 if negative. Example
            ' with a maximum of 5: 7 is stored as 5. A value too large for a Short makes CShort
            ' throw before the clamp.
            If CShort(Val(txtDuration.Text)) > udtLeague.intMaxContractDuration Then
                MsgE("Maximum Contract Duration is " & udtLeague.intMaxContractDuration & " years.", MessageBoxIcon.Warning)
                txtDuration.Text = udtLeague.intMaxContractDuration
            End If
            If CShort(Val(txtDuration.Text)) < 0 Then
                txtDuration.Text = 0
            End If
            udtFreeAgents(intNumber).intDuration = CShort(Val(txtDuration.Text))
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' By the time Click fires, the check box has already toggled. At least one of Pro and Farm
    ''' must stay checked: clearing the last one re-checks it and exits without touching the slot.
    ''' </summary>
    Private Sub chkCanPlayPro_Click(sender As Object, e As EventArgs) Handles chkCanPlayPro.Click
        Try
            If chkCanPlayPro.CheckState = CheckState.Unchecked And chkCanPlayFarm.CheckState = CheckState.Unchecked Then
                MsgE("Player must be allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
                chkCanPlayPro.CheckState = CheckState.Checked
                Exit Sub
            End If

            If chkCanPlayPro.CheckState = CheckState.Checked Then
                udtFreeAgents(intNumber).booCanPlayPro = True
            Else
                udtFreeAgents(intNumber).booCanPlayPro = False
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the Pro handler: if Farm was the last one checked, it is checked again and nothing
    ''' is stored.
    ''' </summary>
    Private Sub chkCanPlayFarm_Click(sender As Object, e As EventArgs) Handles chkCanPlayFarm.Click
        Try
            If chkCanPlayPro.CheckState = CheckState.Unchecked And chkCanPlayFarm.CheckState = CheckState.Unchecked Then
                MsgE("Player must be allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
                chkCanPlayFarm.CheckState = CheckState.Checked
                Exit Sub
            End If

            If chkCanPlayFarm.CheckState = CheckState.Checked Then
                udtFreeAgents(intNumber).booCanPlayFarm = True
            Else
                udtFreeAgents(intNumber).booCanPlayFarm = False
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the check state into the current slot. These Click handlers do not fire when
    ''' ShowStats sets Checked in code, so loading a slot never writes it back.
    ''' </summary>
    Private Sub chkNoTrade_Click(sender As Object, e As EventArgs) Handles chkNoTrade.Click
        Try
            If chkNoTrade.CheckState = CheckState.Checked Then
                udtFreeAgents(intNumber).booNoTrade = True
            Else
                udtFreeAgents(intNumber).booNoTrade = False
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub chkProSalaryInFarm_Click(sender As Object, e As EventArgs) Handles chkProSalaryInFarm.Click
        Try
            If chkProSalaryInFarm.CheckState = CheckState.Checked Then
                udtFreeAgents(intNumber).booProSalaryinFarm = True
            Else
                udtFreeAgents(intNumber).booProSalaryinFarm = False
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        Try
            ' Clears every working slot and also erases the team's stored offers right away, not
            ' only at close. intCount keeps its value, so the next ShowStats opens a slot above
            ' it. The editing controls stay disabled until another player is selected.
            intMsgBox = MsgQ("Are you sure you want to reset all of your offers?", MessageBoxIcon.Information)
            If intMsgBox = MsgBoxResult.Yes Then
                Dim i As Int16
                For i = 0 To 5000
                    udtFreeAgents(i).booUse = False
                    udtFreeAgents(i).intDuration = 0
                    udtFreeAgents(i).lngOffer = 0
                    udtFreeAgents(i).intTeam = 0
                    udtFreeAgents(i).lngBonus = 0
                    udtFreeAgents(i).strComment = ""
                    udtFreeAgents(i).intPlayerNumber = 0
                    udtFreeAgents(i).booCanPlayFarm = False
                    udtFreeAgents(i).booCanPlayPro = False
                    udtFreeAgents(i).booNoTrade = False
                    udtFreeAgents(i).booProSalaryinFarm = False
                Next

                EraseTeamFreeAgent(intTeamSelect)
                ' The list only changes under the "with offer" filter, so it is refreshed only
                ' then.
                If chkShowPlayerWithOffer.CheckState = CheckState.Checked Then Call ShowPlayer()
                txtOffer.Enabled = False
                txtDuration.Enabled = False
                txtBonus.Enabled = False
                txtComment.Enabled = False
                txtOffer.Text = "0"
                txtDuration.Text = "0"
                txtBonus.Text = "0"
                txtComment.Text = ""
                chkCanPlayPro.Enabled = False
                chkCanPlayFarm.Enabled = False
                chkNoTrade.Enabled = False
                chkProSalaryInFarm.Enabled = False
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Erases the team's stored offers, then copies each in-use working slot that has a player, a
    ''' duration and a salary into the team list, packed from index 1. The copy happens before
    ''' validation, so the team record is rewritten even when the function returns False. It returns
    ''' True only when the count is within intMaxFreeAgentOffer and the bonus total passes the
    ''' finance check; any exception also returns False.
    ''' </summary>
    Private Function UpdateOffer() As Boolean
        Try


            UpdateOffer = False

            Dim intInt As Integer
            Dim intCounter As Integer
            Dim lngBonus As UInteger

            EraseTeamFreeAgent(intTeamSelect)
            For intInt = 0 To 5000
                If udtFreeAgents(intInt).booUse = True Then
                    If udtFreeAgents(intInt).intPlayerNumber <> 0 And udtFreeAgents(intInt).intDuration <> 0 And udtFreeAgents(intInt).lngOffer <> 0 Then
                        ' intCounter starts at 0, so the first complete offer goes to index 1.
                        ' Incomplete slots leave no gaps in the team list.
                        intCounter = intCounter + 1
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).booUse = True
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).intDuration = udtFreeAgents(intInt).intDuration
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).lngOffer = udtFreeAgents(intInt).lngOffer
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).intTeam = udtFreeAgents(intInt).intTeam
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).lngBonus = udtFreeAgents(intInt).lngBonus
                        ' Running bonus total over the saved offers only. Offers missing a salary
                        ' or duration do not count toward it.
                        lngBonus = lngBonus + udtFreeAgents(intInt).lngBonus
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).strComment = udtFreeAgents(intInt).strComment
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).intPlayerNumber = udtFreeAgents(intInt).intPlayerNumber

                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).booCanPlayFarm = udtFreeAgents(intInt).booCanPlayFarm
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).booCanPlayPro = udtFreeAgents(intInt).booCanPlayPro
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).booNoTrade = udtFreeAgents(intInt).booNoTrade
                        udtTeam(intTeamSelect).udtFreeAgents(intCounter).booProSalaryinFarm = udtFreeAgents(intInt).booProSalaryinFarm
                    End If
                End If
            Next

            ' Example: with a maximum of 5, six complete offers save all six but return False with
            ' a warning, which keeps the form open.
            If intCounter <= udtLeague.intMaxFreeAgentOffer Then
                UpdateOffer = True
            Else
                UpdateOffer = False
                MsgE("There is more that " & udtLeague.intMaxFreeAgentOffer & " offers!", MessageBoxIcon.Warning)
            End If

            ' The bonus check fails only with a positive total. With no bonuses it passes even if
            ' finances are zero or negative. Example: finances 6,000,000 and bonuses 6,000,000
            ' fail.
            If lngBonus >= udtTeam(intTeamSelect).lngFinance And lngBonus > 0 Then
                UpdateOffer = False
                MsgE("You don’t have enough money to pay all the bonus (" & lngBonus.ToString("C", LocalFormat) & ") you’re offering!", MessageBoxIcon.Warning)
            Else
                ' This is a warning only and does not change the result. Example: finances
                ' 6,000,000 and bonuses 2,000,000 pass, but 4,000,000 left is below 5,000,000, so
                ' the warning shows.
                If udtTeam(intTeamSelect).lngFinance - lngBonus < 5000000 Then
                    MsgE("Your team finance will be below " & 5000000.ToString("C", LocalFormat) & " if you sign all the players.", MessageBoxIcon.Warning)
                End If
            End If

        Catch ex As Exception
            CatchError(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Copies each in-use stored offer, indexes 0 to 100, into working slots starting at intCount +
    ''' 1. On the first load that means slots 1 to n, packed with no gaps. Reordering is harmless
    ''' because ShowStats finds offers by player number.
    ''' </summary>
    Private Sub LoadOffer()
        Try
            Dim intInt As Short

            For intInt = 0 To 100
                If udtTeam(intTeamSelect).udtFreeAgents(intInt).booUse = True Then
                    intCount += 1
                    udtFreeAgents(intCount).booUse = True
                    udtFreeAgents(intCount).intDuration = udtTeam(intTeamSelect).udtFreeAgents(intInt).intDuration
                    udtFreeAgents(intCount).lngOffer = udtTeam(intTeamSelect).udtFreeAgents(intInt).lngOffer
                    udtFreeAgents(intCount).intTeam = udtTeam(intTeamSelect).udtFreeAgents(intInt).intTeam
                    udtFreeAgents(intCount).lngBonus = udtTeam(intTeamSelect).udtFreeAgents(intInt).lngBonus
                    udtFreeAgents(intCount).strComment = udtTeam(intTeamSelect).udtFreeAgents(intInt).strComment
                    udtFreeAgents(intCount).intPlayerNumber = udtTeam(intTeamSelect).udtFreeAgents(intInt).intPlayerNumber
                    udtFreeAgents(intCount).booCanPlayFarm = udtTeam(intTeamSelect).udtFreeAgents(intInt).booCanPlayFarm
                    udtFreeAgents(intCount).booCanPlayPro = udtTeam(intTeamSelect).udtFreeAgents(intInt).booCanPlayPro
                    udtFreeAgents(intCount).booNoTrade = udtTeam(intTeamSelect).udtFreeAgents(intInt).booNoTrade
                    udtFreeAgents(intCount).booProSalaryinFarm = udtTeam(intTeamSelect).udtFreeAgents(intInt).booProSalaryinFarm
                End If
            Next
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the selected entry's number, which is offset by 10000 for goalies, and passes it to
    ''' ResignPlayerAutomatic. This handler has no Try block of its own.
    ''' </summary>
    Private Sub cmdPlayerSalaryRequest_Click(sender As Object, e As EventArgs) Handles cmdPlayerSalaryRequest.Click
        Dim ToAdd As New VelleRio.ListBoxClass
        If lstPlayers.SelectedItem Is Nothing Then Exit Sub
        'Convert the items to classes
        ToAdd = CType(lstPlayers.SelectedItem, VelleRio.ListBoxClass)
        intPlayerSelect = ToAdd.intNumber
        ToAdd = Nothing
        ResignPlayerAutomatic(intPlayerSelect, 0, True, False, False)
    End Sub
    Sub ShowStats()
        Try
            ' Shows the picked player's ratings, age and status, then points intNumber at his
            ' offer: the slot LoadOffer brought in for him, or the next one opened for this team.
            Dim lblStat() As Label = getControlArray(Me, "lblStat", "")
            Dim lblStatLabel() As Label = getControlArray(Me, "lblStatLabel", "")
            Dim intStat As Short
            Dim intLast As Short
            Dim intRow As Short = 1
            Dim intAge As Short
            Dim intTeam As Short
            ' booFullRating switches the stat captions to row 0 of the caption tables; otherwise
            ' row 1 is used.
            If udtLeague.booFullRating = True Then intRow = 0

            ' All 18 labels are hidden first, so labels left over from a skater are not shown when
            ' a goalie with fewer ratings is picked, or the reverse.
            For intStat = 1 To 18
                lblStat(intStat).Visible = False
                lblStatLabel(intStat).Visible = False
            Next
            ' Numbers 1 to 10000 are skaters and 10001 to 11000 are goalies, read back with the
            ' 10000 offset removed. Any other value raises GeneralError and leaves the controls as
            ' they were.
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                intLast = ConIntPlayerStat
                For intStat = 1 To intLast
                    lblStatLabel(intStat).Text = strPlayerStat(intRow, intStat)
                    lblStat(intStat).Text = CInt(udtPlayer(intPlayerSelect).intStats(intStat))
                Next
                ' Only the caption of the slot after the last rating is set here; its value comes
                ' from Overall just below.
                lblStatLabel(intLast + 1).Text = strPlayerStat(intRow, intLast + 1)
                intAge = AgeFromDate(udtPlayer(intPlayerSelect).intAgeDate)
                intTeam = udtPlayer(intPlayerSelect).intTeam
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                intLast = ConIntGoalerStat
                For intStat = 1 To intLast
                    lblStatLabel(intStat).Text = strGoalerStat(intRow, intStat)
                    lblStat(intStat).Text = CInt(udtGoaler(intPlayerSelect - 10000).intStats(intStat))
                Next
                lblStatLabel(intLast + 1).Text = strGoalerStat(intRow, intLast + 1)
                intAge = AgeFromDate(udtGoaler(intPlayerSelect - 10000).intAgeDate)
                intTeam = udtGoaler(intPlayerSelect - 10000).intTeam
            Else
                GeneralError()
                Exit Sub
            End If
            ' The last label after the ratings is the overall, shown only when the league allows it.
            lblStat(intLast + 1).Text = Overall(intPlayerSelect)
            ' The visible range grows by one only when the overall may be shown. Otherwise the
            ' overall label keeps its text but stays hidden.
            If udtLeague.booShowOverall = True Then intLast = intLast + 1
            For intStat = 1 To intLast
                lblStat(intStat).Visible = True
                lblStatLabel(intStat).Visible = True
            Next

            lblAge.Text = "Age : " & intAge
            ' The same ELC, RFA and UFA rule as the player list: a player without a team is UFA.
            If intTeam <> 0 And intAge < udtLeague.intRFAAge Then
                lblStatus.Text = "Status : ELC"
            ElseIf intTeam <> 0 And intAge < udtLeague.intUFAAge Then
                lblStatus.Text = "Status : RFA"
            Else
                lblStatus.Text = "Status : UFA"
            End If

            ' Only slots 1 to intCount are searched, and a slot must be in use and match the
            ' player number. Slots cleared by Reset no longer match.
            intNumber = 0
            For intStat = 1 To intCount
                If udtFreeAgents(intStat).booUse = True And udtFreeAgents(intStat).intPlayerNumber = intPlayerSelect Then
                    intNumber = intStat
                    Exit For
                End If
            Next
            If intNumber = 0 Then
                ' A new offer starts from the player's current settings.
                intCount += 1
                intNumber = intCount
                udtFreeAgents(intNumber).booUse = True
                udtFreeAgents(intNumber).intPlayerNumber = intPlayerSelect
                udtFreeAgents(intNumber).intTeam = intTeamSelect
                ' Numbers up to 10000 take their defaults from the skater record; higher numbers
                ' use the goalie record with the offset removed.
                If intPlayerSelect <= 10000 Then
                    udtFreeAgents(intNumber).booCanPlayPro = udtPlayer(intPlayerSelect).booCanPlayPro
                    udtFreeAgents(intNumber).booCanPlayFarm = udtPlayer(intPlayerSelect).booCanPlayFarm
                    udtFreeAgents(intNumber).booNoTrade = udtPlayer(intPlayerSelect).booNoTrade
                    udtFreeAgents(intNumber).booProSalaryinFarm = udtPlayer(intPlayerSelect).booProSalaryinFarm
                Else
                    udtFreeAgents(intNumber).booCanPlayPro = udtGoaler(intPlayerSelect - 10000).booCanPlayPro
                    udtFreeAgents(intNumber).booCanPlayFarm = udtGoaler(intPlayerSelect - 10000).booCanPlayFarm
                    udtFreeAgents(intNumber).booNoTrade = udtGoaler(intPlayerSelect - 10000).booNoTrade
                    udtFreeAgents(intNumber).booProSalaryinFarm = udtGoaler(intPlayerSelect - 10000).booProSalaryinFarm
                End If
            End If

            ' Setting Text and Checked in code raises neither Leave nor Click, so filling the
            ' controls does not write back into the slot. Every control is then enabled because a
            ' valid slot now exists.
            txtOffer.Text = udtFreeAgents(intNumber).lngOffer
            txtDuration.Text = udtFreeAgents(intNumber).intDuration
            txtBonus.Text = udtFreeAgents(intNumber).lngBonus
            txtComment.Text = udtFreeAgents(intNumber).strComment
            chkCanPlayPro.Checked = udtFreeAgents(intNumber).booCanPlayPro
            chkCanPlayFarm.Checked = udtFreeAgents(intNumber).booCanPlayFarm
            chkNoTrade.Checked = udtFreeAgents(intNumber).booNoTrade
            chkProSalaryInFarm.Checked = udtFreeAgents(intNumber).booProSalaryinFarm
            txtOffer.Enabled = True
            txtDuration.Enabled = True
            txtBonus.Enabled = True
            txtComment.Enabled = True
            chkCanPlayPro.Enabled = True
            chkCanPlayFarm.Enabled = True
            chkNoTrade.Enabled = True
            chkProSalaryInFarm.Enabled = True
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
End Class
