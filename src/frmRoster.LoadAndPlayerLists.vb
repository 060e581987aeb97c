' Drives the roster screen for the team in intTeamSelect. On load it centres the form, checks the
' team index, sizes the day scrollbar from the counts of remaining games and shows or hides
' controls by league flags, then fills the roster lists. ShowPlayer scans the shared udtPlayer and
' udtGoaler tables and puts each of the team's players into one of four list boxes, chosen by that
' player's status on day intDay; goalies are numbered with an offset of 10000. A selection handler
' shows stats when exactly one entry is selected, otherwise resets the panel through Clean, and
' stores in intCurrentSelection which list is active so the move buttons match it. A double-click
' stores the entry's number in intPlayerSelect and hands over to frmEditPlayers, and closing the
' form returns to frmTeam.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields hold the form's controls; WithEvents is what lets Handles clauses such as those
    ''' on lstPlayer0 to lstPlayer3 bind to their events.
    ''' </summary>
    Public WithEvents lblStat14 As System.Windows.Forms.Label
    Public WithEvents lblStat18 As System.Windows.Forms.Label
    Public WithEvents lblStat17 As System.Windows.Forms.Label
    Public WithEvents chkAvailableforTrade As System.Windows.Forms.CheckBox
    Public WithEvents vscDay As System.Windows.Forms.HScrollBar
    Public WithEvents cmdComplete As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowPlayer fetches the roster lists as an array by the "lstPlayer" name prefix and indexes
    ''' it with each player's day status, so only a status from 0 to 3 can be placed.
    ''' </summary>
    Public WithEvents lstPlayer0 As System.Windows.Forms.ListBox
    Public WithEvents lblPlayer0 As System.Windows.Forms.Label
    Public WithEvents cmdToFarmScratches As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents cmdCopyAll As System.Windows.Forms.Button
    Public WithEvents cmdCopy As System.Windows.Forms.Button
    Public WithEvents lblCondition As System.Windows.Forms.Label
    Public WithEvents lblConditionLabel As System.Windows.Forms.Label
    Public WithEvents lblJersey As System.Windows.Forms.Label
    Public WithEvents lblPosition As System.Windows.Forms.Label
    Public WithEvents lblLabelPosition As System.Windows.Forms.Label
    Public WithEvents chkAutoRosterCanPlayPro As System.Windows.Forms.CheckBox
    Public WithEvents chkAutoRosterCanPlayFarm As System.Windows.Forms.CheckBox
    Public WithEvents lblPlayerSalaryHit As System.Windows.Forms.Label
    Public WithEvents lblPlayerSalaryHitLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs once when the form opens; the team index is checked before udtTeam is read, because
    ''' every later step reads that team.
    ''' </summary>
    Private Sub frmRoster_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            'bug 3314
            Left = (SystemInformation.PrimaryMonitorSize.Width - Width) / 2
            ' Together with Left, this centres the form on the full size of the primary monitor;
            ' e.g. a 1920-wide screen and an 800-wide form give Left = (1920 - 800) / 2 = 560.
            Top = (SystemInformation.PrimaryMonitorSize.Height - Height) / 2

            ' Or evaluates both comparisons; any value below 1 or above 100 shows the general
            ' error and closes the form, and Return skips the rest of the setup.
            If intTeamSelect < 1 Or intTeamSelect > 100 Then
                GeneralError()
                Close()
                Return
            End If

            Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName & " - Roster"

            lblTeamName.Text = "Roster for " & udtTeam(intTeamSelect).strName

            ' Every load starts on day 1 to match the scrollbar value, so ShowPlayer first reads
            ' status index 1.
            intDay = 1
            vscDay.Value = 1

            Dim shtCondition As Short
            Dim shtConditionAll As Short
            Dim shtConditionMaxSInRow As Short

            ' The flag argument picks one of two counts from HowManyGameLeft; both are compared
            ' below, and zero for both means no later day can be shown.
            shtCondition = HowManyGameLeft(intTeamSelect, True)
            shtConditionAll = HowManyGameLeft(intTeamSelect, False)

            ' Copying between days and scrolling days are turned off when the league disables
            ' day-in-row editing, or when both counts are zero.
            If udtLeague.booDisableDayinRow = True Or (shtCondition = 0 And shtConditionAll = 0) Then
                cmdCopy.Enabled = False
                cmdCopyAll.Enabled = False
                vscDay.Enabled = False
            End If

            If shtCondition = 0 And shtConditionAll = 0 Then
                vscDay.Maximum = 1
                vscDay.Enabled = False
                lblGame.Text = "Next Day Information Unavailable"
            Else
                ' The scrollbar maximum is the larger count, capped at 10; e.g. counts of 3 and 12
                ' give 12, which is capped to 10. A True count smaller than the False count sets
                ' booCurrentRoster False, so it is False in that example; equal counts set it
                ' True.
                shtConditionMaxSInRow = 0
                If shtCondition > shtConditionMaxSInRow Then
                    shtConditionMaxSInRow = shtCondition
                End If
                If shtConditionAll > shtConditionMaxSInRow Then
                    shtConditionMaxSInRow = shtConditionAll
                End If
                If shtConditionMaxSInRow > 10 Then
                    shtConditionMaxSInRow = 10
                End If
                vscDay.Maximum = shtConditionMaxSInRow
                If shtCondition < shtConditionAll Then
                    booCurrentRoster = False
                Else
                    booCurrentRoster = True
                End If
                ' The label joins the day number with the game wording that NextGameWording builds
                ' from the team, the roster flag and the day.
                lblGame.Text = "Roster " & intDay & " - " & NextGameWording(intTeamSelect, booCurrentRoster, intDay)
            End If

            '/* - SeaSon Protect
            If udtLeague.booOffSeason = True Then
                ' The protect checkbox and protected total are made visible only in the
                ' off-season; at other times their visibility is left as it is.
                chkProtected.Visible = True
                lblProtectedTotal.Visible = True
            End If
            ' - SeaSon Protect -/

            ShowPlayer()

            ' When FullOBLARA is False, the release, no-rerate and no-trade controls are hidden.
            ' The auto-roster buttons are also disabled if the league blocks them for a GM.
            If FullSTHS = False Then
                'bug 1948
                cmdRelease.Visible = False
                chkNoApplyRerate.Visible = False
                chkNoTrade.Visible = False
                If udtLeague.booBlockAutoRosterFunctionForGM = True Then
                    cmdAutoRoster.Enabled = False
                    cmdAutoRosterPartial.Enabled = False
                    cmdAutoRosterFarmOnly.Enabled = False
                End If

                ' Slot 0 of udtPlayer is read here, a slot that ShowPlayer's scan from 1 never
                ' lists; either condition hides both auto-roster checkboxes.
                If udtPlayer(0).booAutoRosterCanPlayPro = False Or udtLeague.booFeaturesAutoFunctionCanMovePlayer = False Then
                    chkAutoRosterCanPlayFarm.Visible = False
                    chkAutoRosterCanPlayPro.Visible = False
                End If
            Else
                ' When FullSTHS is True, release stays visible but is disabled once the playoffs
                ' have started.
                If udtLeague.booPlayOffStarted = True Then
                    cmdRelease.Enabled = False
                End If
            End If

            ' This applies whatever FullOBLARA is, so the auto-roster checkboxes are always
            ' hidden and disabled when the league forbids auto moves.
            If udtLeague.booFeaturesAutoFunctionCanMovePlayer = False Then
                chkAutoRosterCanPlayFarm.Visible = False
                chkAutoRosterCanPlayPro.Visible = False
                chkAutoRosterCanPlayFarm.Enabled = False
                chkAutoRosterCanPlayPro.Enabled = False

            End If

            If CheckRosterFull(intTeamSelect, intDay, True, True, False) = True Then

            End If


        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closing hides this form and brings frmTeam to the front, so leaving the roster screen lands
    ''' on the team screen.
    ''' </summary>
    Private Sub frmRoster_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        frmTeam.Show()
        frmTeam.BringToFront()
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Close()
    End Sub


    ''' <summary>
    ''' Rebuilds the four roster lists from scratch for the selected team and day. Passing True for
    ''' booSkipCheck skips the Check call at the end.
    ''' </summary>
    Public Sub ShowPlayer(Optional booSkipCheck As Boolean = False)
        Try
            Dim shtLoop As Short
            Dim booPositionMatch As Boolean
            Dim lNew As ListBoxClass
            Dim lstPlayer() As ListBox
            lstPlayer = getControlArray((Me), "lstPlayer", "")


            'Shows the player
            For shtLoop = 0 To 3
                ' Clearing first means repeated calls never duplicate entries.
                lstPlayer(shtLoop).Items.Clear()
            Next shtLoop

            '/* - SeaSon Protect
            udtTeam(intTeamSelect).intExpansionNumberProtect = 0
            '/* - SeaSon Protect -/

            For shtLoop = 1 To 10000
                ' The protected count, reset to zero just above, is rebuilt by this scan and the
                ' goalie scan. It counts every used player of the team that has a valid status,
                ' including those hidden by the position filters. Slots 1 to 10000 are scanned.
                If udtPlayer(shtLoop).booUse And udtPlayer(shtLoop).intTeam = intTeamSelect Then
                    ' A status outside 0 to 3 has no list to go into, so the player is reported by
                    ' message and not added.
                    If udtPlayer(shtLoop).intStatus(intDay) >= 0 And udtPlayer(shtLoop).intStatus(intDay) <= 3 Then
                        With udtPlayer(shtLoop)
                            ' A player in status 1 whose overall exceeds intMaxFarmOv is passed to
                            ' PlayerStatus with 2 and 100. So is one whose first salary exceeds
                            ' lngFarmMaxSalary, but only when that cap is above zero. Both tests
                            ' can fire, giving two calls.
                            If .intStatus(intDay) = 1 Then
                                If Overall(shtLoop) > udtLeague.intMaxFarmOv Then
                                    PlayerStatus(shtLoop, 2, 100)
                                End If
                                ' Bug 3503
                                If .lngSalary(1) > udtLeague.lngFarmMaxSalary And udtLeague.lngFarmMaxSalary > 0 Then
                                    PlayerStatus(shtLoop, 2, 100)
                                End If
                            End If

                            ' A skater is listed when any of its four position flags matches a
                            ' ticked position checkbox; e.g. a player with booPos(2) and booPos(3)
                            ' set is listed if either chkPosition2 or chkPosition3 is ticked.
                            booPositionMatch = False

                            If .booPos(1) = True Then
                                If chkPosition1.Checked Then
                                    booPositionMatch = True
                                End If
                            End If
                            If .booPos(2) = True Then
                                If chkPosition2.Checked Then
                                    booPositionMatch = True
                                End If
                            End If
                            If .booPos(3) = True Then
                                If chkPosition3.Checked Then
                                    booPositionMatch = True
                                End If
                            End If
                            If .booPos(4) = True Then
                                If chkPosition4.Checked Then
                                    booPositionMatch = True
                                End If
                            End If

                            If booPositionMatch = True Then

                                ' Each entry keeps the player's slot number in intNumber so the
                                ' selection handlers can find the player again.
                                lNew = New VelleRio.ListBoxClass
                                lNew.intNumber = shtLoop
                                lNew.strName = .strName
                                ' Captain is tested first, so a player stored as both captain and
                                ' assistant shows only "(C)"; pro and farm roles get the same
                                ' suffix.
                                If udtTeam(intTeamSelect).intCaptain = shtLoop _
                                    Or udtTeam(intTeamSelect).udtFarm.intCaptain = shtLoop Then
                                    lNew.strName = lNew.strName & " (C)"
                                ElseIf udtTeam(intTeamSelect).intAssistant(1) = shtLoop _
                                    Or udtTeam(intTeamSelect).intAssistant(2) = shtLoop _
                                    Or udtTeam(intTeamSelect).udtFarm.intAssistant(1) = shtLoop _
                                    Or udtTeam(intTeamSelect).udtFarm.intAssistant(2) = shtLoop Then
                                    lNew.strName = lNew.strName & " (A)"
                                End If
                                ' The target list comes from the status read at this point, after
                                ' any PlayerStatus call above.
                                lstPlayer(.intStatus(intDay)).Items.Add(lNew)
                                lNew = Nothing

                            End If

                            If .booProtected = True Then
                                udtTeam(intTeamSelect).intExpansionNumberProtect = udtTeam(intTeamSelect).intExpansionNumberProtect + 1
                            End If

                        End With
                    Else
                        Msg(udtPlayer(shtLoop).strName & " has no status!", MessageBoxIcon.Hand)
                    End If
                End If
            Next shtLoop
            ' Goalies come from a separate table of 1000 slots and are numbered slot + 10000 on
            ' this form; e.g. slot 5 becomes 10005. Overall, PlayerStatus and intNumber use that
            ' number, which keeps goalies apart from skaters.
            For shtLoop = 1 To 1000
                If udtGoaler(shtLoop).booUse And udtGoaler(shtLoop).intTeam = intTeamSelect Then
                    If udtGoaler(shtLoop).intStatus(intDay) >= 0 And udtGoaler(shtLoop).intStatus(intDay) <= 3 Then
                        With udtGoaler(shtLoop)
                            If .intStatus(intDay) = 1 Then
                                ' These are the same status-1 checks as for skaters, but the
                                ' overall is compared with intMaxFarmOvGoaler; the salary cap is
                                ' shared.
                                If Overall(shtLoop + 10000) > udtLeague.intMaxFarmOvGoaler Then
                                    PlayerStatus(shtLoop + 10000, 2, 100)
                                End If
                                ' Bug 3503
                                If .lngSalary(1) > udtLeague.lngFarmMaxSalary And udtLeague.lngFarmMaxSalary > 0 Then
                                    PlayerStatus(shtLoop + 10000, 2, 100)
                                End If
                            End If

                            ' Goalies have no position flags, so chkPosition5 alone decides
                            ' whether they are listed.
                            If chkPosition5.Checked Then
                                lNew = New VelleRio.ListBoxClass
                                lNew.intNumber = shtLoop + 10000
                                lNew.strName = .strName
                                lstPlayer(.intStatus(intDay)).Items.Add(lNew)
                                lNew = Nothing
                            End If

                            If .booProtected = True Then
                                udtTeam(intTeamSelect).intExpansionNumberProtect = udtTeam(intTeamSelect).intExpansionNumberProtect + 1
                            End If

                        End With
                    Else
                        Msg(udtGoaler(shtLoop).strName & " has no status!", MessageBoxIcon.Hand)
                    End If
                End If
            Next shtLoop

            ' Clean runs after the refill because the old selection is gone. The protected total
            ' is then shown, with a warning only when it is above the league's per-team expansion
            ' maximum; a total equal to it passes.
            Clean()
            lblProtectedTotal.Text = " Total Protected Players: " & udtTeam(intTeamSelect).intExpansionNumberProtect
            If udtTeam(intTeamSelect).intExpansionNumberProtect > udtLeague.intMaxProtectPlayerPerTeamForExpansion Then
                MsgI("Too Many Protected Players!", MessageBoxIcon.Asterisk)
            End If

            If booSkipCheck = False Then
                Check()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try


    End Sub
    ''' <summary>
    ''' Returns the panel to its no-selection state. Move and role buttons are disabled,
    ''' intCurrentSelection is set to -1, and the protect, rerate, trade and trade-availability
    ''' boxes are unchecked. The two auto-roster boxes are checked but disabled. The stat,
    ''' condition, jersey, position and salary-hit displays are hidden.
    ''' </summary>
    Private Sub Clean()
        Try
            Dim shtLoop As Short
            Dim lblStat() As Label
            Dim lblStatLabel() As Label
            lblStat = getControlArray((Me), "lblStat", "")
            lblStatLabel = getControlArray((Me), "lblStatLabel", "")

            cmdToFarmScratches.Enabled = False
            cmdToFarm.Enabled = False
            cmdToProScratch.Enabled = False
            cmdToPro.Enabled = False
            intCurrentSelection = -1
            'Just activated
            cmdCaptain.Enabled = False
            cmdAssistant.Enabled = False
            cmdRelease.Enabled = False
            cmdSendToWaiver.Enabled = False
            chkProtected.Enabled = False
            chkNoApplyRerate.Enabled = False
            chkNoTrade.Enabled = False
            chkAvailableforTrade.Enabled = False
            chkAutoRosterCanPlayFarm.Enabled = False
            chkAutoRosterCanPlayPro.Enabled = False
            chkProtected.CheckState = System.Windows.Forms.CheckState.Unchecked   ' - SeaSon Protect
            chkNoApplyRerate.CheckState = System.Windows.Forms.CheckState.Unchecked   ' - SeaSon Protect
            chkNoTrade.CheckState = System.Windows.Forms.CheckState.Unchecked   ' - SeaSon Protect
            chkAvailableforTrade.CheckState = System.Windows.Forms.CheckState.Unchecked  ' - SeaSon Protect 
            chkAutoRosterCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Checked   ' - Moving Players 
            chkAutoRosterCanPlayPro.CheckState = System.Windows.Forms.CheckState.Checked ' - Moving Players 
            ' Indexes 1 to 18 are used, so each label array needs at least 19 entries; a shorter
            ' one throws and CatchError handles it.
            For shtLoop = 1 To 18
                lblStat(shtLoop).Visible = False
                lblStatLabel(shtLoop).Visible = False
            Next shtLoop
            lblConditionLabel.Visible = False
            lblCondition.Visible = False
            txtJersey.Visible = False
            lblJersey.Visible = False

            lblLabelPosition.Visible = False
            lblPosition.Visible = False

            ' Only the salary-hit value is hidden; its caption lblPlayerSalaryHitLabel keeps its
            ' current visibility.
            lblPlayerSalaryHit.Visible = False


        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the editor for the clicked entry. Its intNumber, which for goalies already carries the
    ''' 10000 offset, goes into intPlayerSelect, and intFormOpening is set to 1. This form is hidden
    ''' rather than closed, so FormClosed does not run and frmTeam is not shown.
    ''' </summary>
    Private Sub lstPlayer3_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPlayer3.DoubleClick
        Try
            ' The other lists are cleared so that only the clicked list keeps a selection.
            lstPlayer0.SelectedIndex = -1
            lstPlayer1.SelectedIndex = -1
            lstPlayer2.SelectedIndex = -1
            Dim l As New ListBoxClass
            If lstPlayer3.SelectedItem Is Nothing Then
                Exit Sub
            End If
            l = lstPlayer3.SelectedItem
            intPlayerSelect = l.intNumber
            l = Nothing
            intFormOpening = 1
            frmEditPlayers.Show()
            Me.Hide()

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same sequence as the lstPlayer3 handler, applied to list 2.
    ''' </summary>
    Private Sub lstPlayer2_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPlayer2.DoubleClick
        Try

            lstPlayer0.SelectedIndex = -1
            lstPlayer1.SelectedIndex = -1
            lstPlayer3.SelectedIndex = -1
            Dim l As New ListBoxClass
            If lstPlayer2.SelectedItem Is Nothing Then
                Exit Sub
            End If
            l = lstPlayer2.SelectedItem
            intPlayerSelect = l.intNumber
            l = Nothing
            intFormOpening = 1
            frmEditPlayers.Show()
            Me.Hide()

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same sequence as the lstPlayer3 handler, applied to list 1.
    ''' </summary>
    Private Sub lstPlayer1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPlayer1.DoubleClick
        Try
            lstPlayer0.SelectedIndex = -1
            lstPlayer2.SelectedIndex = -1
            lstPlayer3.SelectedIndex = -1
            Dim l As New ListBoxClass
            If lstPlayer1.SelectedItem Is Nothing Then
                Exit Sub
            End If
            l = lstPlayer1.SelectedItem
            intPlayerSelect = l.intNumber
            l = Nothing
            intFormOpening = 1
            frmEditPlayers.Show()
            Me.Hide()

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same sequence as the lstPlayer3 handler, applied to list 0.
    ''' </summary>
    Private Sub lstPlayer0_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPlayer0.DoubleClick
        Try
            lstPlayer1.SelectedIndex = -1
            lstPlayer2.SelectedIndex = -1
            lstPlayer3.SelectedIndex = -1
            Dim l As New ListBoxClass
            If lstPlayer0.SelectedItem Is Nothing Then
                Exit Sub
            End If
            l = lstPlayer0.SelectedItem
            intPlayerSelect = l.intNumber
            l = Nothing
            intFormOpening = 1
            frmEditPlayers.Show()
            Me.Hide()

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' booLoad blocks re-entry. Clearing the other lists below raises their SelectedIndexChanged
    ''' events, and their handlers return at once while booLoad is True.
    ''' </summary>
    Private Sub lstPlayer3_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPlayer3.SelectedIndexChanged

        Try
            If booLoad = True Then Exit Sub
            booLoad = True

            lstPlayer0.SelectedIndex = -1
            lstPlayer1.SelectedIndex = -1
            lstPlayer2.SelectedIndex = -1

            ' The list can hold several selections, so selected items are counted first. Exactly
            ' one shows that player through ShowStats, while zero or several reset the panel with
            ' Clean. E.g. with two players selected Clean runs, yet the move buttons below are
            ' still enabled, so the group can be moved.
            Dim shtMake As Integer
            Dim shtLoop As Integer
            Dim lNew As ListBoxClass
            shtLoop = 0
            For shtMake = 0 To lstPlayer3.Items.Count - 1
                If lstPlayer3.GetSelected(shtMake) = True Then
                    shtLoop = shtLoop + 1
                End If
            Next


            If shtLoop = 1 Then
                lNew = New VelleRio.ListBoxClass
                If lstPlayer3.SelectedItem Is Nothing Then
                    Exit Sub
                End If
                lNew = lstPlayer3.SelectedItem
                intPlayerSelect = lNew.intNumber
                lNew = Nothing
                ShowStats()
            Else
                Clean()
            End If

            ' After either branch the move buttons are set for list 3, overriding Clean's
            ' disabling and its intCurrentSelection of -1. Only cmdToPro stays disabled, and
            ' intCurrentSelection records 3.
            cmdToFarmScratches.Enabled = True
            cmdToFarm.Enabled = True
            cmdToProScratch.Enabled = True
            cmdToPro.Enabled = False
            intCurrentSelection = 3

            booLoad = False
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as the lstPlayer3 handler and guarded by the same booLoad flag.
    ''' </summary>
    Private Sub lstPlayer2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPlayer2.SelectedIndexChanged
        Try
            If booLoad = True Then Exit Sub
            booLoad = True

            lstPlayer0.SelectedIndex = -1
            lstPlayer1.SelectedIndex = -1
            lstPlayer3.SelectedIndex = -1

            Dim shtLoop As Integer
            Dim shtMake As Integer
            Dim lNew As ListBoxClass

            shtLoop = 0
            For shtMake = 0 To lstPlayer2.Items.Count - 1
                If lstPlayer2.GetSelected(shtMake) = True Then
                    shtLoop = shtLoop + 1
                End If
            Next

            If shtLoop = 1 Then
                lNew = New VelleRio.ListBoxClass
                If lstPlayer2.SelectedItem Is Nothing Then
                    Exit Sub
                End If
                lNew = lstPlayer2.SelectedItem
                intPlayerSelect = lNew.intNumber
                lNew = Nothing
                ShowStats()
            Else
                Clean()
            End If

            ' For list 2, cmdToFarmScratches, cmdToFarm and cmdToPro are enabled and
            ' cmdToProScratch is disabled; intCurrentSelection becomes 2.
            cmdToFarmScratches.Enabled = True
            cmdToFarm.Enabled = True
            cmdToProScratch.Enabled = False
            cmdToPro.Enabled = True
            intCurrentSelection = 2

            booLoad = False
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

End Class
