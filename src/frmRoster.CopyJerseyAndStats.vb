Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    '=========================================================================================
    ' Complete Roster Button -                                                               '
    '=========================================================================================
    Private Sub cmdComplete_Click(sender As Object, e As EventArgs) Handles cmdComplete.Click
        Try

            ' Same check as in Check, but with the last argument True.
            If CheckRosterFull(intTeamSelect, intDay, False, True, True) = True Then
                'lines good
            Else
                'lines bad
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    '=========================================================================================
    ' Check -                                                              '
    '=========================================================================================
    Private Sub Check()
        Try

            If CheckRosterFull(intTeamSelect, intDay, False, True, False) = True Then
                cmdComplete.Text = "Roster is Complete."
                ' The button is only clickable while the roster is incomplete.
                cmdComplete.Enabled = False
            Else
                cmdComplete.Text = "Roster is Incomplete. Why?"
                cmdComplete.Enabled = True
            End If

            ' The flag is cleared so it acts only once per setting.
            If intGlobalTemp = 1 Then
                intGlobalTemp = 0

                ' intCheck alternates: the first flagged call shows players, the next only resets
                ' the counter to 0, so ShowPlayer runs on every other flagged call.
                intCheck += 1

                If intCheck <= 1 Then
                    ShowPlayer(False)
                Else
                    intCheck = 0
                End If
            End If


            ' Set after the block above so the counts include any ShowPlayer call.
            lblPlayer3.Text = "Pro Players = " & CStr(lstPlayer3.Items.Count) 'vs moved players into other listbox
            lblPlayer2.Text = "Pro Players Scratched = " & CStr(lstPlayer2.Items.Count) 'vs moved players into other listbox
            lblPlayer1.Text = "Farm Players = " & CStr(lstPlayer1.Items.Count) 'vs moved players into other listbox
            lblPlayer0.Text = "Farm Players Scratched = " & CStr(lstPlayer0.Items.Count) 'vs moved players into other listbox

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    '=========================================================================================
    ' Copy Roster -                                                            '
    '=========================================================================================
    'Copying will copy the roster system to one day to another day. Note: Only Roster, not options.
    Private Sub cmdCopy_Click(sender As Object, e As EventArgs) Handles cmdCopy.Click
        Try
            Dim intLineInput As Short

            '*****************************
            intLineInput = CShort(Val(InputBox("Which day do you want to copy your roster to?", My.Application.Info.ProductName, "")))

            ' Val gives 0 for empty, cancelled or non-numeric input, so those fail the lower
            ' bound. A decimal is rounded by CShort, so "3.6" becomes day 4.
            If intLineInput <= 0 Or intLineInput > vscDay.Maximum Then 'Bad response, what should I display
                MsgE("Please enter a number between 1 and " & vscDay.Maximum & ".", MessageBoxIcon.Exclamation) 'Display an error message
                Return
            End If

            '*****************************
            intMsgBox = MsgQ("Are you sure you want to copy the roster from day " & intDay & " to day " & intLineInput & "?", MessageBoxIcon.Information) 'ask before copying
            ' The roster is copied only on Yes; any other answer leaves both days unchanged.
            If intMsgBox = MsgBoxResult.Yes Then 'copy the roster
                Call CopyRoster(intTeamSelect, intDay, intLineInput)

                MsgI("Roster " & intDay & " was successfully copied to Lines " & intLineInput & ".", MessageBoxIcon.Information) 'Display good
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    '=========================================================================================
    ' Copy Roster All -                                                            '
    '=========================================================================================
    'Copying will copy the roster system to one day to another day. Note: Only Roster, not options.
    Private Sub cmdCopyAll_Click(sender As Object, e As EventArgs) Handles cmdCopyAll.Click
        Try
            Dim intLoop As Short

            '*****************************
            intMsgBox = MsgQ("Are you sure you want to copy the roster from day " & intDay & " to day all the other days?", MessageBoxIcon.Information) 'ask before copying
            If intMsgBox = MsgBoxResult.Yes Then 'copy the roster
                ' Always days 1 to 10, whatever vscDay.Maximum is, skipping the source day.
                For intLoop = 1 To 10
                    If intLoop <> intDay Then
                        Call CopyRoster(intTeamSelect, intDay, intLoop)
                    End If
                Next intLoop
                MsgI("Lines " & intDay & " was successfully copy to day all the others day.", MessageBoxIcon.Information) 'Display good
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    '=========================================================================================
    ' Lost Focus -                                                            '
    '=========================================================================================
    Private Sub txtJersey_Leave(sender As Object, e As EventArgs) Handles txtJersey.Leave
        Try
            ' Nothing is stored on bad input, and focus is sent back to the box. A number outside
            ' the Short range makes CShort throw, which goes to CatchError without storing.
            If CheckInput(txtJersey.Text, InputType.NumberOnly, False, False) = False Then 'call sub procedure to check input - Personal code which helps with input.
                txtJersey.Focus()
                Return
            End If

            'Let it know, the change!!!
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                ' Runs only when the number actually changes, and before the new value is stored,
                ' so the comparison still sees the old jersey.
                If udtPlayer(intPlayerSelect).intJersey <> CShort(txtJersey.Text) Then
                    DoubleCheckJersey(intTeamSelect, CShort(txtJersey.Text))
                End If

                udtPlayer(intPlayerSelect).intJersey = CShort(txtJersey.Text)
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then

                ' Selections 10001 to 11000 are goalies, offset by 10000: selection 10005 reads
                ' and writes udtGoaler(5).
                If udtGoaler(intPlayerSelect - 10000).intJersey <> CShort(txtJersey.Text) Then 'they change their jersey number
                    DoubleCheckJersey(intTeamSelect, CShort(txtJersey.Text))
                End If

                udtGoaler(intPlayerSelect - 10000).intJersey = CShort(txtJersey.Text)
            Else 'bad code
                ' Zero, negative or above 11000 lands here, and no jersey is stored.
                GeneralError()
                Return
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected player's ratings, condition, jersey, positions and salary cap hit, sets
    ''' the flag boxes from him and enables the player buttons. Clean is its reverse.
    ''' </summary>
    Sub ShowStats()
        Try
            Dim shtLoop As Short
            Dim shtStatCount As Short
            Dim shtRow As Short
            Dim lblStat() As Label
            Dim lblStatLabel() As Label
            lblStat = getControlArray((Me), "lblStat", "")
            lblStatLabel = getControlArray((Me), "lblStatLabel", "")

            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                With udtPlayer(intPlayerSelect)
                    ' Skaters have the league's ConIntPlayerStat ratings, and the next box shows the overall.
                    shtStatCount = ConIntPlayerStat + 1
                    For shtLoop = 1 To ConIntPlayerStat
                        lblStat(shtLoop).Text = CStr(.intStats(shtLoop))
                    Next shtLoop
                    lblPosition.Text = ""
                    For shtLoop = 1 To 4
                        If .booPos(shtLoop) = True Then
                            If lblPosition.Text <> "" Then lblPosition.Text = lblPosition.Text & "/"
                            lblPosition.Text = lblPosition.Text & strPosition(shtLoop)
                        End If
                    Next shtLoop
                    lblCondition.Text = Format(.sngCondition, "0.00")
                    txtJersey.Text = CStr(.intJersey)
                    chkProtected.Checked = .booProtected
                    chkNoApplyRerate.Checked = .booNoApplyRerate
                    chkNoTrade.Checked = .booNoTrade
                    chkAvailableforTrade.Checked = .booAvailableforTrade
                    chkAutoRosterCanPlayPro.Checked = .booAutoRosterCanPlayPro
                    chkAutoRosterCanPlayFarm.Checked = .booAutoRosterCanPlayFarm
                End With
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                With udtGoaler(intPlayerSelect - 10000)
                    ' Goalies have ConIntGoalerStat ratings of their own, and the next box shows the overall.
                    shtStatCount = ConIntGoalerStat + 1
                    For shtLoop = 1 To ConIntGoalerStat
                        lblStat(shtLoop).Text = CStr(.intStats(shtLoop))
                    Next shtLoop
                    lblPosition.Text = strPosition(5)
                    lblCondition.Text = Format(.sngCondition, "0.00")
                    txtJersey.Text = CStr(.intJersey)
                    chkProtected.Checked = .booProtected
                    chkNoApplyRerate.Checked = .booNoApplyRerate
                    chkNoTrade.Checked = .booNoTrade
                    chkAvailableforTrade.Checked = .booAvailableforTrade
                    chkAutoRosterCanPlayPro.Checked = .booAutoRosterCanPlayPro
                    chkAutoRosterCanPlayFarm.Checked = .booAutoRosterCanPlayFarm
                End With
            Else
                GeneralError()
                Exit Sub
            End If

            lblStat(shtStatCount).Text = CStr(Overall(intPlayerSelect))
            ' Row 0 of the labels names the full ratings, row 1 the reduced ones.
            If udtLeague.booFullRating = False Then shtRow = 1
            For shtLoop = 1 To 18
                If intPlayerSelect > 10000 And shtLoop <= shtStatCount Then lblStatLabel(shtLoop).Text = strGoalerStat(shtRow, shtLoop) Else lblStatLabel(shtLoop).Text = strPlayerStat(shtRow, shtLoop)
                ' The boxes after the overall stay hidden. The league options hide every rating, or
                ' only the overall.
                lblStat(shtLoop).Visible = shtLoop <= shtStatCount And udtLeague.booNoRating = False And (shtLoop < shtStatCount Or udtLeague.booShowOverall)
                lblStatLabel(shtLoop).Visible = lblStat(shtLoop).Visible
            Next shtLoop
            lblPlayerSalaryHit.Text = PlayerSalaryCap(intPlayerSelect).ToString("C", LocalFormat)

            lblConditionLabel.Visible = True
            lblCondition.Visible = True
            txtJersey.Visible = True
            lblJersey.Visible = True
            lblLabelPosition.Visible = True
            lblPosition.Visible = True
            lblPlayerSalaryHitLabel.Visible = True
            lblPlayerSalaryHit.Visible = True

            ' Goalies are never captain or assistant. The release stays off once the playoffs have
            ' started, available-for-trade stays locked under no-trade, and the auto-roster boxes
            ' stay off when the league forbids auto moves, as frmRoster_Load and chkNoTrade_Click set.
            cmdCaptain.Enabled = intPlayerSelect <= 10000
            cmdAssistant.Enabled = intPlayerSelect <= 10000
            cmdRelease.Enabled = Not udtLeague.booPlayOffStarted
            cmdSendToWaiver.Enabled = True
            chkProtected.Enabled = True
            chkNoApplyRerate.Enabled = True
            chkNoTrade.Enabled = True
            chkAvailableforTrade.Enabled = Not chkNoTrade.Checked
            chkAutoRosterCanPlayFarm.Enabled = udtLeague.booFeaturesAutoFunctionCanMovePlayer
            chkAutoRosterCanPlayPro.Enabled = udtLeague.booFeaturesAutoFunctionCanMovePlayer

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
End Class
