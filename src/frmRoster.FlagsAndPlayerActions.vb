' Handles a roster form that edits one selected skater or goalie at a time. Selecting in the
' player lists sets intPlayerSelect and intCurrentSelection, and most other handlers read both.
' intPlayerSelect is an id: 1 to 10000 indexes udtPlayer, and 10001 to 11000 indexes udtGoaler
' after subtracting 10000. intCurrentSelection is the list number, with 0 and 1 on the farm side
' and 2 and 3 on the pro side. Checkboxes copy flags into the chosen record, and cmdRelease
' charges the team and removes the player. The move buttons go through MoveFromTo, using intDay
' from the day scrollbar.
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a change in list 1, the second farm-side list; cmdToFarm sends players into it, so
    ''' that button is disabled here. booLoad guards against re-entry. Clearing the other three
    ''' lists below raises their own SelectedIndexChanged events, and those handlers find booLoad
    ''' True and return, as lstPlayer0's handler does, instead of clearing this list in turn.
    ''' </summary>
    Private Sub lstPlayer1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPlayer1.SelectedIndexChanged
        Try
            If booLoad = True Then
                Exit Sub
            End If
            booLoad = True

            ' Only one list keeps a selection, so MoveFromTo, which reads only the list named by
            ' intCurrentSelection, works on the items the user sees selected.
            lstPlayer0.SelectedIndex = -1
            lstPlayer2.SelectedIndex = -1
            lstPlayer3.SelectedIndex = -1

            ' The list allows several selected items, and X counts them. Stats are shown only for
            ' exactly one item. With zero or with two or more, Clean() runs and intPlayerSelect
            ' keeps whatever value it had before.
            Dim X As Integer = 0
            For I As Integer = 0 To lstPlayer1.Items.Count - 1
                If lstPlayer1.GetSelected(I) = True Then X += 1
            Next

            If X <> 1 Then
                Clean()
            Else
                Dim objBox As New ListBoxClass
                If lstPlayer1.SelectedItem Is Nothing Then
                    Exit Sub
                End If
                ' The item is a ListBoxClass whose intNumber is the id used by the other handlers;
                ' for example a goalie stored as 10005 maps to udtGoaler(5).
                objBox = lstPlayer1.SelectedItem
                intPlayerSelect = objBox.intNumber
                objBox = Nothing
                ShowStats()
            End If

            ' Button states are set even when several items are selected, because the move buttons
            ' act on every selected item in the list.
            cmdToFarmScratches.Enabled = True
            cmdToFarm.Enabled = False
            cmdToProScratch.Enabled = True
            cmdToPro.Enabled = True
            intCurrentSelection = 1

            booLoad = False
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the list 1 handler, but for list 0; here cmdToFarmScratches is disabled
    ''' because list 0 is its destination.
    ''' </summary>
    Private Sub lstPlayer0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPlayer0.SelectedIndexChanged
        Try
            If booLoad = True Then
                Exit Sub
            End If
            booLoad = True

            lstPlayer1.SelectedIndex = -1
            lstPlayer2.SelectedIndex = -1
            lstPlayer3.SelectedIndex = -1

            Dim X As Integer = 0
            For I As Integer = 0 To lstPlayer0.Items.Count - 1
                If lstPlayer0.GetSelected(I) = True Then X += 1
            Next

            If X <> 1 Then
                Clean()
            Else
                Dim objBox As New ListBoxClass
                If lstPlayer0.SelectedItem Is Nothing Then
                    Exit Sub
                End If
                objBox = lstPlayer0.SelectedItem
                intPlayerSelect = objBox.intNumber
                objBox = Nothing
                ShowStats()
            End If

            cmdToFarmScratches.Enabled = False
            cmdToFarm.Enabled = True
            cmdToProScratch.Enabled = True
            cmdToPro.Enabled = True
            intCurrentSelection = 0

            booLoad = False
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' All five position boxes share one handler that only redraws through ShowPlayer(False);
    ''' nothing is written to a player record here.
    ''' </summary>
    Private Sub chkPosition_Click(sender As Object, e As EventArgs) Handles chkPosition4.Click, chkPosition3.Click, chkPosition2.Click, chkPosition1.Click, chkPosition5.Click
        ShowPlayer(False)
    End Sub

    ''' <summary>
    ''' Checking no-trade also clears available-for-trade and locks that box, so a player can't
    ''' carry both flags. Unchecking unlocks the box but leaves booAvailableforTrade False, so the
    ''' user must tick it again. An id of 0 or one above 11000 goes to GeneralError, with the
    ''' checkbox left in its new state.
    ''' </summary>
    Private Sub chkNoTrade_Click(sender As Object, e As EventArgs) Handles chkNoTrade.Click
        Try
            If chkNoTrade.CheckState = CheckState.Checked Then
                chkAvailableforTrade.Enabled = False
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booAvailableforTrade = False
                    chkAvailableforTrade.Checked = False
                    udtPlayer(intPlayerSelect).booNoTrade = True
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booAvailableforTrade = False
                    chkAvailableforTrade.Checked = False
                    udtGoaler(intPlayerSelect - 10000).booNoTrade = True
                Else
                    GeneralError()
                End If
            Else
                chkAvailableforTrade.Enabled = True
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booNoTrade = False
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booNoTrade = False
                Else
                    GeneralError()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores booNoApplyRerate straight from the box, using the same id split as the other flag
    ''' handlers.
    ''' </summary>
    Private Sub chkNoApplyRerate_Click(sender As Object, e As EventArgs) Handles chkNoApplyRerate.Click
        Try
            If chkNoApplyRerate.CheckState = CheckState.Checked Then
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booNoApplyRerate = True
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booNoApplyRerate = True
                Else
                    GeneralError()
                End If
            Else
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booNoApplyRerate = False
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booNoApplyRerate = False
                Else
                    GeneralError()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes booAvailableforTrade as shown in the box. chkNoTrade_Click disables this box while
    ''' no-trade is checked, so in that case it is that handler that clears the flag.
    ''' </summary>
    Private Sub chkAvailableforTrade_Click(sender As Object, e As EventArgs) Handles chkAvailableforTrade.Click
        Try
            If chkAvailableforTrade.CheckState = CheckState.Checked Then
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booAvailableforTrade = True
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booAvailableforTrade = True
                Else
                    GeneralError()
                End If
            Else
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booAvailableforTrade = False
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booAvailableforTrade = False
                Else
                    GeneralError()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps udtTeam.intExpansionNumberProtect as the selected team's protected count, capped at
    ''' the league's intMaxProtectPlayerPerTeamForExpansion. Example with a cap of 3: at a count of
    ''' 2, a check raises it to 3 and flags the player. At a count of 3, the check is refused and
    ''' the box is reverted.
    ''' </summary>
    Private Sub chkProtected_Click(sender As Object, e As EventArgs) Handles chkProtected.Click
        Try
            If chkProtected.CheckState = CheckState.Checked Then
                If udtTeam(intTeamSelect).intExpansionNumberProtect < udtLeague.intMaxProtectPlayerPerTeamForExpansion Then
                    udtTeam(intTeamSelect).intExpansionNumberProtect += 1
                    If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                        udtPlayer(intPlayerSelect).booProtected = True
                    ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                        udtGoaler(intPlayerSelect - 10000).booProtected = True
                    Else
                        GeneralError()
                    End If
                Else
                    MsgE("Maximum Number of Protected Players Reached!", MessageBoxIcon.Exclamation)
                    ' Setting CheckState in code does not raise Click, so this handler is not run
                    ' again for the revert and the count stays as it was.
                    chkProtected.CheckState = CheckState.Unchecked
                End If
            Else
                ' Unchecking lowers the count, clamped at 0 so the total never goes negative.
                udtTeam(intTeamSelect).intExpansionNumberProtect -= 1
                If udtTeam(intTeamSelect).intExpansionNumberProtect < 0 Then
                    udtTeam(intTeamSelect).intExpansionNumberProtect = 0
                End If
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booProtected = False
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booProtected = False
                Else
                    GeneralError()
                End If
            End If
            ' The label is refreshed on every path, including a refused check, so it always shows
            ' the stored count.
            lblProtectedTotal.Text = " Total Protected Players: " & udtTeam(intTeamSelect).intExpansionNumberProtect
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the league lets auto functions move players; otherwise the box may change on
    ''' screen but nothing is stored. At least one of pro and farm must stay allowed. Clearing this
    ''' box while farm is already clear re-checks it and stores nothing.
    ''' </summary>
    Private Sub chkAutoRosterCanPlayPro_Click(sender As Object, e As EventArgs) Handles chkAutoRosterCanPlayPro.Click
        Try
            If udtLeague.booFeaturesAutoFunctionCanMovePlayer = False Then
                Exit Sub
            End If

            If chkAutoRosterCanPlayPro.CheckState = CheckState.Unchecked And chkAutoRosterCanPlayFarm.CheckState = CheckState.Unchecked Then
                MsgE("Player must be allowed to be sent to Pro Or Farm.", MessageBoxIcon.Exclamation)
                chkAutoRosterCanPlayPro.CheckState = CheckState.Checked
                Exit Sub
            End If

            If chkAutoRosterCanPlayPro.CheckState = CheckState.Checked Then
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booAutoRosterCanPlayPro = True
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booAutoRosterCanPlayPro = True
                Else
                    GeneralError()
                End If
            Else
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booAutoRosterCanPlayPro = False
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booAutoRosterCanPlayPro = False
                Else
                    GeneralError()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of chkAutoRosterCanPlayPro_Click for the farm flag, with the same rule that pro and
    ''' farm cannot both be disallowed.
    ''' </summary>
    Private Sub chkAutoRosterCanPlayFarm_Click(sender As Object, e As EventArgs) Handles chkAutoRosterCanPlayFarm.Click
        Try
            If udtLeague.booFeaturesAutoFunctionCanMovePlayer = False Then
                Exit Sub
            End If

            ' Both boxes are read after the click has toggled this one, so both unchecked means
            ' the user just cleared the last allowed side.
            If chkAutoRosterCanPlayPro.CheckState = CheckState.Unchecked And chkAutoRosterCanPlayFarm.CheckState = CheckState.Unchecked Then
                MsgE("Player must be allowed to be sent to Pro Or Farm.", MessageBoxIcon.Exclamation)
                chkAutoRosterCanPlayFarm.CheckState = CheckState.Checked
                Exit Sub
            End If

            If chkAutoRosterCanPlayFarm.CheckState = CheckState.Checked Then
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booAutoRosterCanPlayFarm = True
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booAutoRosterCanPlayFarm = True
                Else
                    GeneralError()
                End If
            Else
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).booAutoRosterCanPlayFarm = False
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).booAutoRosterCanPlayFarm = False
                Else
                    GeneralError()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Releases the selected skater or goalie for a buyout cost the user sets as a percentage of
    ''' the salary still owed. The cost is charged to the team's lngFinance and logged for the
    ''' league and for the team's GM. The player is then removed from the team and the lists are
    ''' redrawn. The skater and goalie branches follow the same steps on udtPlayer or udtGoaler.
    ''' </summary>
    Private Sub cmdRelease_Click(sender As Object, e As EventArgs) Handles cmdRelease.Click
        Dim booAskSpecialSalaryCap As Boolean = False
        Try
            Dim intensuingcost As Integer
            Dim sinPercentage As Short
            Dim sinSpecialPercentage As Short
            Dim strMsg As String = ""
            Dim strMsg2 As String = ""
            Dim intReleasingAmount As Integer
            Dim sinYear As Short

            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                If udtPlayer(intPlayerSelect).intContract > 0 Then
                    ' Val reads the leading number of the answer and gives 0 for text or a
                    ' cancelled box. The result is clamped to 0 through 1000, so a team may pay up
                    ' to ten times the remaining salary. A value beyond the Short range fails the
                    ' conversion and lands in CatchError. With no contract, the percentage is 0
                    ' and so is the cost.
                    sinPercentage = Val(InputBox("How much % does the team paid the player for the rest of is contract?", My.Application.Info.ProductName, "0"))
                    If sinPercentage < 0 Then
                        sinPercentage = 0
                    End If
                    If sinPercentage > 1000 Then
                        sinPercentage = 1000
                    End If
                Else
                    sinPercentage = 0
                End If

                ' In season, only the rest of year 1 is owed: salary × (total days − next day + 1)
                ' / total days. With 82 days, next day 42 and a salary of 1,000,000, that is
                ' 1,000,000 × 41/82 = 500,000. In preseason, or with a total of 0, the whole
                ' year-1 salary counts, and the check on the total avoids a division by zero.
                ' intReleasingAmount starts at 0, so += here acts as =.
                If udtLeague.intProScheduleTotalDay > 0 And udtLeague.booPreSeason = False Then
                    intReleasingAmount = udtPlayer(intPlayerSelect).lngSalary(1) * ((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1) / udtLeague.intProScheduleTotalDay)
                Else
                    intReleasingAmount += udtPlayer(intPlayerSelect).lngSalary(1)
                End If
                ' Contract years 2 through 25 are added in full; zero or negative entries are
                ' skipped.
                For I As Short = 2 To 25
                    If udtPlayer(intPlayerSelect).lngSalary(I) > 0 Then intReleasingAmount += udtPlayer(intPlayerSelect).lngSalary(I)
                Next

                ' The percentage scales the whole total, and the Double result is rounded back to
                ' Integer. Example: 500,000 + 2,000,000 at 50% gives 1,250,000.
                intReleasingAmount *= (sinPercentage / 100)

                sinSpecialPercentage = 0
                If udtLeague.booBonusinPayroll = True Then
                    If booAskSpecialSalaryCap = True Then
                        If udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 5 Or udtLeague.intSalaryCap = 6 Then
                            sinSpecialPercentage = Val(InputBox("How much of the players’ salary get apply to the team salary cap special value? " & "This option takes the player’s real salary and not the salary average.", My.Application.Info.ProductName, "0"))
                        Else
                            sinSpecialPercentage = Val(InputBox("How much of the players’ salary get apply to the team salary cap special value?", My.Application.Info.ProductName, "0"))
                        End If
                        If sinSpecialPercentage < 0 Then
                            sinSpecialPercentage = 0
                        End If
                        If sinSpecialPercentage > 100 Then
                            sinSpecialPercentage = 100
                        End If
                    End If
                End If
                ' Nothing is changed before this confirmation; any answer but Yes leaves the team
                ' and player as they were.
                intMsgBox = MsgQ("Are you sure you want to release " & udtPlayer(intPlayerSelect).strName & " for a cost of " & intReleasingAmount.ToString("C", LocalFormat) & " of the rest of is contract?", MessageBoxIcon.Information)
                If intMsgBox = MsgBoxResult.Yes Then
                    If sinSpecialPercentage > 0 Then
                        For sinYear = 1 To udtPlayer(intPlayerSelect).intContract
                            If udtPlayer(intPlayerSelect).lngSalary(sinYear) > 0 Then
                                If sinYear = 1 And udtLeague.intProScheduleTotalDay > 0 Then
                                    intensuingcost = udtPlayer(intPlayerSelect).lngSalary(sinYear) * ((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1) / udtLeague.intProScheduleTotalDay) * (sinSpecialPercentage / 100)
                                Else
                                    intensuingcost = udtPlayer(intPlayerSelect).lngSalary(sinYear) * (sinSpecialPercentage / 100)
                                End If
                                udtTeam(intTeamSelect).lngSpecialSalaryCap(sinYear) += intensuingcost
                                strMsg2 = strMsg2 & Environment.NewLine & udtTeam(intTeamSelect).strName & " Year " & sinYear & " Special Salary Cap Value Increase by " & intensuingcost.ToString("C", LocalFormat) & "."
                            End If
                        Next
                    End If
                    udtTeam(intTeamSelect).lngFinance -= intReleasingAmount

                    ' The message is built while the player is still on the team. The same text
                    ' goes to the league transaction log, to the team's GM log and to the
                    ' confirmation box.
                    strMsg = udtTeam(intTeamSelect).strName & " paid " & intReleasingAmount.ToString("C", LocalFormat) & " to release " & udtPlayer(intPlayerSelect).strName & "."
                    If sinSpecialPercentage > 0 Then strMsg = strMsg & strMsg2
                    Transaction(strMsg, TransactionType.Players)
                    GMTeamTransaction(intTeamSelect, strMsg)
                    ' Removal comes only after both logs are written, and ShowPlayer(False) then
                    ' redraws the lists.
                    RemovePlayerFromTeam(intPlayerSelect)
                    MsgI(strMsg, MessageBoxIcon.Information)
                    ShowPlayer(False)
                End If
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                If udtGoaler(intPlayerSelect - 10000).intContract > 0 Then
                    sinPercentage = Val(InputBox("How much % does the team paid the goalie for the rest of is contract?", My.Application.Info.ProductName, "0"))
                    If sinPercentage < 0 Then
                        sinPercentage = 0
                    End If
                    If sinPercentage > 1000 Then
                        sinPercentage = 1000
                    End If
                Else
                    sinPercentage = 0
                End If

                If udtLeague.intProScheduleTotalDay > 0 And udtLeague.booPreSeason = False Then
                    intReleasingAmount = udtGoaler(intPlayerSelect - 10000)(1) * ((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1) / udtLeague.intProScheduleTotalDay)
                Else
                    intReleasingAmount += udtGoaler(intPlayerSelect - 10000)(1)
                End If
                For I As Short = 2 To 25
                    If udtGoaler(intPlayerSelect - 10000)(I) > 0 Then intReleasingAmount += udtGoaler(intPlayerSelect - 10000)(I)
                Next

                intReleasingAmount *= (sinPercentage / 100)

                sinSpecialPercentage = 0
                If udtLeague.booBonusinPayroll = True Then
                    If booAskSpecialSalaryCap = True Then
                        If udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 5 Or udtLeague.intSalaryCap = 6 Then
                            sinSpecialPercentage = Val(InputBox("How much of the goalies’ salary get apply to the team salary cap special value? " & "This option takes the player’s real salary and not the salary average.", My.Application.Info.ProductName, "0"))
                        Else
                            sinSpecialPercentage = Val(InputBox("How much of the goalies’ salary get apply to the team salary cap special value?", My.Application.Info.ProductName, "0"))
                        End If
                        If sinSpecialPercentage < 0 Then
                            sinSpecialPercentage = 0
                        End If
                        If sinSpecialPercentage > 100 Then
                            sinSpecialPercentage = 100
                        End If
                    End If
                End If
                intMsgBox = MsgQ("Are you sure you want to release " & udtGoaler(intPlayerSelect - 10000).strName & " for a cost of " & intReleasingAmount.ToString("C", LocalFormat) & " of the rest of is contract?", MessageBoxIcon.Information)
                If intMsgBox = MsgBoxResult.Yes Then
                    If sinSpecialPercentage > 0 Then
                        For sinYear = 1 To udtGoaler(intPlayerSelect - 10000).intContract
                            If udtGoaler(intPlayerSelect - 10000)(sinYear) > 0 Then
                                If sinYear = 1 And udtLeague.intProScheduleTotalDay > 0 Then
                                    intensuingcost = udtGoaler(intPlayerSelect - 10000)(sinYear) * ((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1) / udtLeague.intProScheduleTotalDay) * (sinSpecialPercentage / 100)
                                Else
                                    intensuingcost = udtGoaler(intPlayerSelect - 10000)(sinYear) * (sinSpecialPercentage / 100)
                                End If
                                udtTeam(intTeamSelect).lngSpecialSalaryCap(sinYear) += intensuingcost
                                strMsg2 = strMsg2 & Environment.NewLine & udtTeam(intTeamSelect).strName & " Year " & sinYear & " Special Salary Cap Value Increase by " & intensuingcost.ToString("C", LocalFormat) & "."
                            End If
                        Next
                    End If
                    udtTeam(intTeamSelect).lngFinance -= intReleasingAmount

                    strMsg = udtTeam(intTeamSelect).strName & " paid " & intReleasingAmount.ToString("C", LocalFormat) & " to release " & udtGoaler(intPlayerSelect - 10000).strName & "."
                    If sinSpecialPercentage > 0 Then strMsg = strMsg & strMsg2
                    Transaction(strMsg, TransactionType.Players)
                    GMTeamTransaction(intTeamSelect, strMsg)
                    RemovePlayerFromTeam(intPlayerSelect)
                    MsgI(strMsg, MessageBoxIcon.Information)
                    ShowPlayer(False)
                End If
            Else
                ' Reached when the id is in neither range, for example 0 when nothing is selected.
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' No id check is made here; SendToWaiver receives intPlayerSelect as it stands, together with
    ''' the selected team.
    ''' </summary>
    Private Sub cmdSendToWaiver_Click(sender As Object, e As EventArgs) Handles cmdSendToWaiver.Click
        Try
            SendToWaiver(intTeamSelect, intPlayerSelect, True)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Names the selected skater captain of the side he dresses for: pro when the selection is in
    ''' list 2 or 3, farm when it is in list 0 or 1. He leaves that side's assistant slots. Goalies
    ''' are never named.
    ''' </summary>
    Private Sub cmdCaptain_Click(sender As Object, e As EventArgs) Handles cmdCaptain.Click
        ' Ids outside 1 to 10000 return without a message or a redraw.
        Try
            If intPlayerSelect < 1 Or intPlayerSelect > 10000 Then Exit Sub
            ' The side comes from intCurrentSelection, the list the player was last clicked in, so
            ' clicking him in a pro list names him pro captain.
            If intCurrentSelection >= 2 Then
                udtTeam(intTeamSelect).intCaptain = intPlayerSelect
                If udtTeam(intTeamSelect)(1) = intPlayerSelect Then udtTeam(intTeamSelect)(1) = 0
                If udtTeam(intTeamSelect)(2) = intPlayerSelect Then udtTeam(intTeamSelect)(2) = 0
            Else
                udtTeam(intTeamSelect).udtFarm.intCaptain = intPlayerSelect
                If udtTeam(intTeamSelect).udtFarm(1) = intPlayerSelect Then udtTeam(intTeamSelect).udtFarm(1) = 0
                If udtTeam(intTeamSelect).udtFarm(2) = intPlayerSelect Then udtTeam(intTeamSelect).udtFarm(2) = 0
            End If
            ShowPlayer(False)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Names the selected skater to a free assistant slot (1, else 2) of the side he dresses for,
    ''' and he leaves that side's captaincy. A skater already in a slot keeps it.
    ''' </summary>
    Private Sub cmdAssistant_Click(sender As Object, e As EventArgs) Handles cmdAssistant.Click
        ' Slot 1 is filled before slot 2. If both slots are held by other players, the user is
        ' told and the handler returns before the captaincy is cleared or the lists redrawn.
        ' Example: with assistants 0 and 57, selecting skater 12 puts him in slot 1.
        Try
            If intPlayerSelect < 1 Or intPlayerSelect > 10000 Then Exit Sub
            If intCurrentSelection >= 2 Then
                With udtTeam(intTeamSelect)
                    ' A player already in either slot is not added twice, but the captaincy check
                    ' below still runs for him.
                    If .intAssistant(1) <> intPlayerSelect And .intAssistant(2) <> intPlayerSelect Then
                        If .intAssistant(1) = 0 Then
                            .intAssistant(1) = intPlayerSelect
                        ElseIf .intAssistant(2) = 0 Then
                            .intAssistant(2) = intPlayerSelect
                        Else
                            MsgE(.strName & " already has two assistants.", MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If
                    If .intCaptain = intPlayerSelect Then .intCaptain = 0
                End With
            Else
                ' The farm side applies the same rules to the udtFarm sub-record, and its message
                ' uses the farm record's own strName.
                With udtTeam(intTeamSelect).udtFarm
                    If .intAssistant(1) <> intPlayerSelect And .intAssistant(2) <> intPlayerSelect Then
                        If .intAssistant(1) = 0 Then
                            .intAssistant(1) = intPlayerSelect
                        ElseIf .intAssistant(2) = 0 Then
                            .intAssistant(2) = intPlayerSelect
                        Else
                            MsgE(.strName & " already has two assistants.", MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If
                    If .intCaptain = intPlayerSelect Then .intCaptain = 0
                End With
            End If
            ShowPlayer(False)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each move button passes the current list and its own target to MoveFromTo: 3 for pro, 2 for
    ''' pro scratches, 1 for farm and 0 for farm scratches. A negative intCurrentSelection would
    ''' index outside the list array, so the button then does nothing.
    ''' </summary>
    Private Sub cmdToPro_Click(sender As Object, e As EventArgs) Handles cmdToPro.Click
        If intCurrentSelection < 0 Then
            Exit Sub
        End If
        MoveFromTo(intCurrentSelection, 3)
    End Sub

    Private Sub cmdToProScratch_Click(sender As Object, e As EventArgs) Handles cmdToProScratch.Click
        If intCurrentSelection < 0 Then
            Exit Sub
        End If
        MoveFromTo(intCurrentSelection, 2)
    End Sub

    Private Sub cmdToFarm_Click(sender As Object, e As EventArgs) Handles cmdToFarm.Click
        If intCurrentSelection < 0 Then
            Exit Sub
        End If
        MoveFromTo(intCurrentSelection, 1)
    End Sub

    Private Sub cmdToFarmScratches_Click(sender As Object, e As EventArgs) Handles cmdToFarmScratches.Click
        If intCurrentSelection < 0 Then
            Exit Sub
        End If
        MoveFromTo(intCurrentSelection, 0)
    End Sub

    ''' <summary>
    ''' Moves every selected item of list intFrom into list intTo. For each item, MovePlayer is
    ''' asked to move that id on day intDay. Only when it returns True is the item removed from the
    ''' source list and added to the target, so a refused move leaves the item where it was. Check()
    ''' runs once after the walk.
    ''' </summary>
    Private Sub MoveFromTo(intFrom As Short, intTo As Short)
        Dim booMessage As Boolean
        Dim I As Integer
        Try
            ' The array is indexed here by the 0 to 3 list numbers the move buttons pass.
            Dim lstPlayers As ListBox() = getControlArray(Me, "lstPlayer", "")

            ' The list is walked from its last item back, because RemoveAt shifts every later item
            ' into the slot before it while Mono's list box leaves their selection marks on the old
            ' slots, so a walk forward would move players who were never selected.
            I = lstPlayers(intFrom).Items.Count - 1
            Do While I >= 0
                If lstPlayers(intFrom).GetSelected(I) = True Then
                    Dim objBox As New ListBoxClass
                    ' If the list reports no selection, the walk stops at once and Check() is not
                    ' called.
                    If lstPlayers(intFrom).SelectedItem Is Nothing Then
                        Exit Sub
                    End If
                    objBox = lstPlayers(intFrom).Items.Item(I)

                    If objBox.intNumber > 0 And objBox.intNumber <= 11000 Then
                        booMessage = MovePlayer(objBox.intNumber, intTo, intDay, False)
                        If booMessage = True Then
                            ' The label is rebuilt only when a move crosses between the farm lists
                            ' (0, 1) and the pro lists (2, 3); a move from 1 to 3 rebuilds it, one
                            ' from 0 to 1 keeps it. The new label starts from the stored skater
                            ' name. (C) and (A) markers are then appended from both the pro and
                            ' the farm slots. Goalie labels are left as they are.
                            If intFrom <= 1 And intTo >= 2 Or intFrom >= 2 And intTo <= 1 Then
                                If objBox.intNumber > 0 And objBox.intNumber <= 10000 Then
                                    objBox.strName = udtPlayer(objBox.intNumber).strName
                                    If udtTeam(intTeamSelect).intCaptain = objBox.intNumber Then
                                        objBox.strName = objBox.strName & " (C)"
                                    End If
                                    If udtTeam(intTeamSelect)(1) = objBox.intNumber Or udtTeam(intTeamSelect)(2) = objBox.intNumber Then
                                        objBox.strName = objBox.strName & " (A)"
                                    End If
                                    If udtTeam(intTeamSelect).udtFarm.intCaptain = objBox.intNumber Then
                                        objBox.strName = objBox.strName & " (C)"
                                    End If
                                    If udtTeam(intTeamSelect).udtFarm(1) = objBox.intNumber Or udtTeam(intTeamSelect).udtFarm(2) = objBox.intNumber Then
                                        objBox.strName = objBox.strName & " (A)"
                                    End If
                                End If
                            End If
                            lstPlayers(intFrom).Items.RemoveAt(I)
                            lstPlayers(intTo).Items.Add(objBox)
                        End If
                        I -= 1

                    Else
                        GeneralError()
                    End If

                    objBox = Nothing
                Else
                    I -= 1
                End If
            Loop
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The scrollbar chooses which day's roster is edited. intDay feeds the label, MovePlayer in
    ''' MoveFromTo and the auto-roster calls, and the lists are then redrawn.
    ''' </summary>
    Private Sub vscDay_Scroll(sender As Object, e As ScrollEventArgs) Handles vscDay.Scroll
        Try
            intDay = vscDay.Value
            lblGame.Text = "Roster " & intDay & " - " & NextGameWording(intTeamSelect, booCurrentRoster, intDay)
            ShowPlayer(False)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The three auto-roster buttons pass the selected team and intDay to the auto-roster routines
    ''' and then redraw. This one and cmdAutoRosterPartial_Click differ only in the last argument
    ''' passed to AutoRoster.
    ''' </summary>
    Private Sub cmdAutoRoster_Click(sender As Object, e As EventArgs) Handles cmdAutoRoster.Click
        Try
            AutoRoster(intTeamSelect, intDay, True, False)
            ShowPlayer(False)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdAutoRosterPartial_Click(sender As Object, e As EventArgs) Handles cmdAutoRosterPartial.Click
        Try
            AutoRoster(intTeamSelect, intDay, True, True)
            ShowPlayer(False)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The farm-only button calls the separate AutoRosterFarmOnly routine with the same team and
    ''' day.
    ''' </summary>
    Private Sub cmdAutoRosterFarmOnly_Click(sender As Object, e As EventArgs) Handles cmdAutoRosterFarmOnly.Click
        Try
            AutoRosterFarmOnly(intTeamSelect, intDay, True)
            ShowPlayer(False)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

End Class
