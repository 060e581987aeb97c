' Leave and focus handlers write each edit from the player editing form back into the shared
' league arrays as soon as the user leaves a box. Every handler decodes the module-level selection
' intPlayerSelect the same way: 1 to 10000 indexes udtPlayer directly, 10001 to 11000 indexes
' udtGoaler after subtracting 10000, and any other value goes to GeneralError. While booNewPlayer
' or booNewGoaler is set, most handlers skip the write so a record being created is not touched.
' The numbered stat and salary boxes pass their work to shared helpers, which return a sentinel
' value (0 for stats, -1 for salaries) that tells the handler to put focus back. booLoad is raised
' around changes made in code so that the age date TextChanged handler ignores them.
#Region "Imports"
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Color
#End Region

Partial Public Class frmEditPlayers
    Inherits System.Windows.Forms.Form
#Region "Controls"
    ''' <summary>
    ''' Checks and stores the number of games suspended for the selected skater or goalie. Only the
    ''' change from no suspension to some suspension also changes status, takes the player off team
    ''' lines and logs a transaction.
    ''' </summary>
    Private Sub txtSuspension_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuspension.Leave
        '****************************************************************************
        'PURPOSE : To Edit Players Suspension
        '****************************************************************************
        Try
            ' Nothing is written while a new skater or goalie is being created, and the box is
            ' left as typed.
            If booNewPlayer Or booNewGoaler Then Exit Sub
            ' An emptied box is not stored as zero; the handler calls ShowPlayer and stops without
            ' writing.
            If Len(txtSuspension.Text) = 0 Then
                ShowPlayer()
                Exit Sub
            End If
            ' Non-numeric text keeps focus in the box so the user must correct it, and nothing is
            ' stored.
            If Not CheckInput(txtSuspension.Text, InputType.NumberOnly) Then
                txtSuspension.Focus()
                Exit Sub
            End If
            Dim SuspentionInput As Short
            Dim intW As Short

            ' Scans all 500 waiver slots. For an in-use slot holding the selected player, the box
            ' text is put back to the stored suspension. Because SuspentionInput is read from the
            ' box after this loop, a player on waivers keeps the stored value: stored 0, typed 5
            ' and on waivers gives 0 again, so no status change or transaction follows.
            For intW = 1 To 500
                If udtLeague.udtWaiver(intW).booUse Then
                    If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                        If udtLeague.udtWaiver(intW).intPlayer = intPlayerSelect Then
                            MsgE("Player Suspension can’t be edited when player is on waivers.", MessageBoxIcon.Exclamation)
                            txtSuspension.Text = udtPlayer(intPlayerSelect).intSuspension
                        End If
                    ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                        If udtLeague.udtWaiver(intW).intPlayer = intPlayerSelect Then
                            MsgE("Player Suspension can’t be edited when player is on waivers.", MessageBoxIcon.Exclamation)
                            txtSuspension.Text = udtGoaler(intPlayerSelect - 10000).intSuspension
                        End If
                    Else
                        GeneralError()
                    End If
                End If
            Next
            ' CShort runs only after CheckInput has accepted the text. The value is then clamped
            ' to 0..99, so typing 150 stores 99 and the box shows 99.
            SuspentionInput = CShort(txtSuspension.Text)
            txtInjury.Enabled = False
            If SuspentionInput > 99 Then SuspentionInput = 99
            If SuspentionInput < 0 Then SuspentionInput = 0
            txtSuspension.Text = SuspentionInput
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                ' The status, line and transaction steps run only when the stored value is 0 and
                ' the new one is not, for example 0 to 3. Going from 3 to 5, or back to 0, just
                ' overwrites the count below without changing status or logging anything.
                If udtPlayer(intPlayerSelect).intSuspension = 0 Then
                    If SuspentionInput <> 0 Then
                        ' The status passed to PlayerStatus depends on the current first status
                        ' slot: at or above StatusOption.Active it passes Active, otherwise Red,
                        ' each with Suspension as the reason.
                        If udtPlayer(intPlayerSelect).intStatus(1) >= StatusOption.Active Then PlayerStatus(intPlayerSelect, StatusOption.Active, StatusType.Suspension) Else PlayerStatus(intPlayerSelect, StatusOption.Red, StatusType.Suspension)
                        ' The player is passed to WipePlayerFromTeamLines for his own team, with
                        ' Suspension as the reason and the Both option.
                        WipePlayerFromTeamLines(udtPlayer(intPlayerSelect).intTeam, intPlayerSelect, StatusType.Suspension, False, WipePlayerFromTeamLinesType.Both)
                        ' The logged count is read again from the box, which already holds the
                        ' clamped value written above.
                        Transaction(udtPlayer(intPlayerSelect).strName & " from " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName & " suspended for " & CShort(txtSuspension.Text) & " game(s)", TransactionType.Suspension)
                    End If
                End If
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                ' This follows the same flow as the skater branch, with the goalie index shifted
                ' down by 10000 for udtGoaler.
                If udtGoaler(intPlayerSelect - 10000).intSuspension = 0 Then
                    If SuspentionInput <> 0 Then
                        If udtGoaler(intPlayerSelect - 10000).intStatus(1) >= StatusOption.Active Then PlayerStatus(intPlayerSelect, StatusOption.Active, StatusType.Suspension) Else PlayerStatus(intPlayerSelect, StatusOption.Red, StatusType.Suspension)
                        WipePlayerFromTeamLines(udtGoaler(intPlayerSelect - 10000).intTeam, intPlayerSelect, StatusType.Suspension, False, WipePlayerFromTeamLinesType.Both)
                        Transaction(udtGoaler(intPlayerSelect - 10000).strName & " from " & udtTeam(udtGoaler(intPlayerSelect - 10000).intTeam).strName & " suspended for " & CShort(txtSuspension.Text) & " game(s)", TransactionType.Suspension)
                    End If
                End If
            Else
                GeneralError()
                If SuspentionInput <> 0 Then GeneralError()
            End If
            ' The count is stored last, after the zero check above has compared against the old
            ' value. Storing it first would hide the change from 0 to a nonzero count.
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                udtPlayer(intPlayerSelect).intSuspension = SuspentionInput
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).intSuspension = SuspentionInput
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each numbered stat box passes its text and its own index to UpdateStat. A return of 0 means
    ''' the input was rejected, so focus goes back to the box. Any other value is the clamped
    ''' number, written back so that 0 shows as 1 and 120 as 99.
    ''' </summary>
    Private Sub txtStats1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats1.Leave
        Dim intStat As Short
        intStat = UpdateStat(1, txtStats1.Text)
        If intStat = 0 Then txtStats1.Focus() Else txtStats1.Text = CStr(intStat)
    End Sub
    Private Sub txtStats2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats2.Leave
        Dim intStat As Short
        intStat = UpdateStat(2, txtStats2.Text)
        If intStat = 0 Then txtStats2.Focus() Else txtStats2.Text = CStr(intStat)
    End Sub
    Private Sub txtStats3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats3.Leave
        Dim intStat As Short
        intStat = UpdateStat(3, txtStats3.Text)
        If intStat = 0 Then txtStats3.Focus() Else txtStats3.Text = CStr(intStat)
    End Sub
    Private Sub txtStats4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats4.Leave
        Dim intStat As Short
        intStat = UpdateStat(4, txtStats4.Text)
        If intStat = 0 Then txtStats4.Focus() Else txtStats4.Text = CStr(intStat)
    End Sub
    Private Sub txtStats5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats5.Leave
        Dim intStat As Short
        intStat = UpdateStat(5, txtStats5.Text)
        If intStat = 0 Then txtStats5.Focus() Else txtStats5.Text = CStr(intStat)
    End Sub
    Private Sub txtStats6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats6.Leave
        Dim intStat As Short
        intStat = UpdateStat(6, txtStats6.Text)
        If intStat = 0 Then txtStats6.Focus() Else txtStats6.Text = CStr(intStat)
    End Sub
    Private Sub txtStats7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats7.Leave
        Dim intStat As Short
        intStat = UpdateStat(7, txtStats7.Text)
        If intStat = 0 Then txtStats7.Focus() Else txtStats7.Text = CStr(intStat)
    End Sub
    Private Sub txtStats8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats8.Leave
        Dim intStat As Short
        intStat = UpdateStat(8, txtStats8.Text)
        If intStat = 0 Then txtStats8.Focus() Else txtStats8.Text = CStr(intStat)
    End Sub
    Private Sub txtStats9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats9.Leave
        Dim intStat As Short
        intStat = UpdateStat(9, txtStats9.Text)
        If intStat = 0 Then txtStats9.Focus() Else txtStats9.Text = CStr(intStat)
    End Sub
    Private Sub txtStats10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats10.Leave
        Dim intStat As Short
        intStat = UpdateStat(10, txtStats10.Text)
        If intStat = 0 Then txtStats10.Focus() Else txtStats10.Text = CStr(intStat)
    End Sub
    Private Sub txtStats11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats11.Leave
        Dim intStat As Short
        intStat = UpdateStat(11, txtStats11.Text)
        If intStat = 0 Then txtStats11.Focus() Else txtStats11.Text = CStr(intStat)
    End Sub
    Private Sub txtStats12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats12.Leave
        Dim intStat As Short
        intStat = UpdateStat(12, txtStats12.Text)
        If intStat = 0 Then txtStats12.Focus() Else txtStats12.Text = CStr(intStat)
    End Sub
    Private Sub txtStats13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats13.Leave
        Dim intStat As Short
        intStat = UpdateStat(13, txtStats13.Text)
        If intStat = 0 Then txtStats13.Focus() Else txtStats13.Text = CStr(intStat)
    End Sub
    Private Sub txtStats14_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats14.Leave
        Dim intStat As Short
        intStat = UpdateStat(14, txtStats14.Text)
        If intStat = 0 Then txtStats14.Focus() Else txtStats14.Text = CStr(intStat)
    End Sub
    Private Sub txtStats15_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats15.Leave
        Dim intStat As Short
        intStat = UpdateStat(15, txtStats15.Text)
        If intStat = 0 Then txtStats15.Focus() Else txtStats15.Text = CStr(intStat)
    End Sub
    ''' <summary>
    ''' For a goalie, UpdateStat stores nothing for indices above 15 and returns 1. So this box and
    ''' txtStats17 only take effect for skaters, and txtStats16 is where a goalie's overall is
    ''' shown.
    ''' </summary>
    Private Sub txtStats16_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats16.Leave
        Dim intStat As Short
        intStat = UpdateStat(16, txtStats16.Text)
        If intStat = 0 Then txtStats16.Focus() Else txtStats16.Text = CStr(intStat)
    End Sub
    Private Sub txtStats17_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStats17.Leave
        Dim intStat As Short
        intStat = UpdateStat(17, txtStats17.Text)
        If intStat = 0 Then txtStats17.Focus() Else txtStats17.Text = CStr(intStat)
    End Sub
    ''' <summary>
    ''' Shared checker and writer for the stat boxes; it returns the value to display, or 0 to ask
    ''' the caller to refocus. The clamp to 1..99 means a successful result is never 0, which is
    ''' what lets 0 act as the failure signal.
    ''' </summary>
    Private Function UpdateStat(ByVal intStatNumber As Short, ByVal strValue As String) As Short
        Try
            ' Empty text counts as a failure, not as a reset to some default.
            If Len(strValue) = 0 Then
                UpdateStat = 0
                Exit Function
            End If
            ' For a record being created, the text is converted without CheckInput or clamping,
            ' and nothing is stored here. Non-numeric text makes CShort throw, and the Catch then
            ' returns 0.
            If booNewPlayer Or booNewGoaler Then
                UpdateStat = CShort(strValue)
                Exit Function
            End If
            If Not CheckInput(strValue, InputType.NumberOnly) Then
                UpdateStat = 0
                Exit Function
            End If
            ' Values are clamped through Val before any write: "0" becomes 1 and "150" becomes 99.
            ' The string itself is replaced, so the assignments below convert it back to a number.
            If Val(strValue) < 1 Then strValue = CShort(1)
            If Val(strValue) > 99 Then strValue = CShort(99)
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                ' Skaters have 17 stats, and box 18 shows the overall. An index above 17 is not
                ' stored and returns 1.
                If intStatNumber > 17 Then
                    UpdateStat = 1
                    Exit Function
                End If
                udtPlayer(intPlayerSelect).intStats(intStatNumber) = strValue
                ' During the season the edit is also copied into the season rerate and season
                ' start arrays, so all three copies hold the new value.
                If udtLeague.booOffSeason = False Then
                    udtPlayer(intPlayerSelect).intStatsSeasonRerate(intStatNumber) = strValue
                    udtPlayer(intPlayerSelect).intStatsSeasonStart(intStatNumber) = strValue
                End If
                ' When overall display is on, the skater's overall is recomputed after the write
                ' so that it reflects the new stat.
                If udtLeague.booShowOverall Then txtStats18.Text = CStr(Overall(intPlayerSelect))
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                ' Goalies have 15 stats and show their overall in txtStats16, so boxes 16 and 17
                ' return 1 here without storing anything.
                If intStatNumber > 15 Then
                    UpdateStat = 1
                    Exit Function
                End If
                udtGoaler(intPlayerSelect - 10000).intStats(intStatNumber) = strValue
                If udtLeague.booOffSeason = False Then
                    udtGoaler(intPlayerSelect - 10000).intStatsSeasonRerate(intStatNumber) = strValue
                    udtGoaler(intPlayerSelect - 10000).intStatsSeasonStart(intStatNumber) = strValue
                End If
                If udtLeague.booShowOverall Then txtStats16.Text = CStr(Overall(intPlayerSelect))
            Else
                GeneralError()
            End If
            UpdateStat = CShort(strValue)
        Catch ex As Exception
            ' Any exception, including a failed conversion, is reported and turned into the 0
            ' sentinel so the caller refocuses the box.
            CatchError(ex)
            UpdateStat = 0
        End Try
    End Function
    Private Sub cmdNewGoaler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewGoaler.Click
        NewGoaler()
    End Sub
    Private Sub cmdNewPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewPlayer.Click
        NewPlayer()
    End Sub
    ''' <summary>
    ''' Erases the selected skater or goalie after confirmation, then removes its entry from
    ''' lstPlayer and selects a neighbour. The list index is saved first because RemoveAt changes
    ''' the list before the new selection is worked out.
    ''' </summary>
    Private Sub cmdErase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdErase.Click
        Dim intTempNum As Integer
        Try
            intTempNum = lstPlayer.SelectedIndex
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then

                intMsgBox = MsgQ("Are you sure you want to erase " & udtPlayer(intPlayerSelect).strName & "?", MessageBoxIcon.Asterisk)
                If intMsgBox = MsgBoxResult.Yes Then
                    intMsgBox = MsgBoxResult.No
                    ' A nonzero team number counts as True, so a player on any team needs a second
                    ' confirmation to be released. Any answer but Yes cancels the whole erase with
                    ' nothing changed. On Yes the release is logged both to the league
                    ' transactions and to the team's GM log before the erase.
                    If udtPlayer(intPlayerSelect).intTeam Then
                        intMsgBox = MsgQ(udtPlayer(intPlayerSelect).strName & " is hired by " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName & "! Do you want release the player?", MessageBoxIcon.Asterisk)
                        If intMsgBox <> MsgBoxResult.Yes Then
                            Exit Sub
                        Else
                            Transaction(udtPlayer(intPlayerSelect).strName & " was released by " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName, TransactionType.Players)
                            GMTeamTransaction(udtPlayer(intPlayerSelect).intTeam, udtPlayer(intPlayerSelect).strName & " was released by " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName)
                        End If
                    End If
                Else
                    Exit Sub
                End If
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                intMsgBox = MsgQ("Are you sure you want to erase " & udtGoaler(intPlayerSelect - 10000).strName & "?", MessageBoxIcon.Asterisk)
                If intMsgBox = MsgBoxResult.Yes Then
                    intMsgBox = MsgBoxResult.No
                    If udtGoaler(intPlayerSelect - 10000).intTeam Then
                        intMsgBox = MsgQ(udtGoaler(intPlayerSelect - 10000).strName & " is hired by " & udtTeam(udtGoaler(intPlayerSelect - 10000).intTeam).strName & "! Do you want release the goalie?", MessageBoxIcon.Asterisk)
                        If intMsgBox <> MsgBoxResult.Yes Then
                            Exit Sub
                        Else
                            Transaction(udtGoaler(intPlayerSelect - 10000).strName & " was released by " & udtTeam(udtGoaler(intPlayerSelect - 10000).intTeam).strName, TransactionType.Players)
                            GMTeamTransaction(udtGoaler(intPlayerSelect - 10000).intTeam, udtGoaler(intPlayerSelect - 10000).strName & " was released by " & udtTeam(udtGoaler(intPlayerSelect - 10000).intTeam).strName)
                        End If
                    End If
                Else
                    Exit Sub
                End If
            Else
                ' An unknown selection erases nothing.
                GeneralError()
                Exit Sub
            End If

            ErasePlayer(intPlayerSelect)
            lstPlayer.Items.RemoveAt(lstPlayer.SelectedIndex)
            ' The selection stays at the same position unless the removed item was the last one.
            ' With 5 items and index 4 removed, the count is 4, so index 3 is selected. With index
            ' 2 removed, index 2 now holds the next entry. Removing the only item gives 0 = 0 and
            ' selects -1, which clears the selection.
            If intTempNum = lstPlayer.Items.Count Then lstPlayer.SelectedIndex = intTempNum - 1 Else lstPlayer.SelectedIndex = intTempNum
            ' must show new player after delete or else player stays on the other boxes
            ShowPlayer()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the birth date when the picker loses focus and refreshes the age box from it.
    ''' </summary>
    Private Sub AgeDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AgeDate.LostFocus
        Try
            If booNewPlayer Or booNewGoaler Then Exit Sub
            ' A future date is pulled back to today. booLoad is raised around the assignment so
            ' that AgeDate_TextChanged does not react to this change made in code.
            If AgeDate.Value > Date.Now Then
                booLoad = True
                AgeDate.Value = Date.Now
                booLoad = False
            End If
            ' When intFormOpening is 3, only the displayed age is updated and no record is
            ' written.
            If intFormOpening = 3 Then txtAge.Text = CStr(AgeFromDate(AgeDate.Value)) : Exit Sub
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                udtPlayer(intPlayerSelect).intAgeDate = AgeDate.Value
                txtAge.Text = CStr(AgeFromDate(udtPlayer(intPlayerSelect).intAgeDate))
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).intAgeDate = AgeDate.Value
                txtAge.Text = CStr(AgeFromDate(udtGoaler(intPlayerSelect - 10000).intAgeDate))
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the age box in step with the picker while the user changes it, without storing
    ''' anything; the date is stored only on LostFocus. Changes made in code while booLoad is set
    ''' are ignored.
    ''' </summary>
    Private Sub AgeDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AgeDate.TextChanged
        Try
            If booLoad Then Exit Sub
            txtAge.Text = CStr(AgeFromDate(AgeDate.Value))
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each salary box, numbered 0 to 10, is skipped while disabled. Otherwise UpdateSalary returns
    ''' either -1, which rejects the input and refocuses the box, or the value to show, which is
    ''' written back into the box.
    ''' </summary>
    Private Sub txtSalary0_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary0.Leave
        If txtSalary0.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(0, txtSalary0.Text)
        If intTempSalary = -1 Then txtSalary0.Focus() Else txtSalary0.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary1.Leave
        If txtSalary1.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(1, txtSalary1.Text)
        If intTempSalary = -1 Then txtSalary1.Focus() Else txtSalary1.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary2.Leave
        If txtSalary2.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(2, txtSalary2.Text)
        If intTempSalary = -1 Then txtSalary2.Focus() Else txtSalary2.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary3.Leave
        If txtSalary3.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(3, txtSalary3.Text)
        If intTempSalary = -1 Then txtSalary3.Focus() Else txtSalary3.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary4.Leave
        If txtSalary4.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(4, txtSalary4.Text)
        If intTempSalary = -1 Then txtSalary4.Focus() Else txtSalary4.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary5.Leave
        If txtSalary5.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(5, txtSalary5.Text)
        If intTempSalary = -1 Then txtSalary5.Focus() Else txtSalary5.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary6.Leave
        If txtSalary6.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(6, txtSalary6.Text)
        If intTempSalary = -1 Then txtSalary6.Focus() Else txtSalary6.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary7.Leave
        If txtSalary7.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(7, txtSalary7.Text)
        If intTempSalary = -1 Then txtSalary7.Focus() Else txtSalary7.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary8.Leave
        If txtSalary8.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(8, txtSalary8.Text)
        If intTempSalary = -1 Then txtSalary8.Focus() Else txtSalary8.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary9.Leave
        If txtSalary9.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(9, txtSalary9.Text)
        If intTempSalary = -1 Then txtSalary9.Focus() Else txtSalary9.Text = CStr(intTempSalary)
    End Sub
    Private Sub txtSalary10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalary10.Leave
        If txtSalary10.Enabled = False Then Exit Sub
        Dim intTempSalary As Integer
        intTempSalary = UpdateSalary(10, txtSalary10.Text)
        If intTempSalary = -1 Then txtSalary10.Focus() Else txtSalary10.Text = CStr(intTempSalary)
    End Sub
    ''' <summary>
    ''' Stores the link text as typed, with no format check.
    ''' </summary>
    Private Sub txtURLLink_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURLLink.Leave
        Try
            If booNewPlayer Or booNewGoaler Then Exit Sub

            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                udtPlayer(intPlayerSelect).strURLLink = txtURLLink.Text
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).strURLLink = txtURLLink.Text
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The draft year must pass the numeric check. On failure, booLoad is raised around Focus so
    ''' that handlers checking booLoad ignore the refocus, and nothing is stored.
    ''' </summary>
    Private Sub txtDraftYear_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDraftYear.Leave
        Try
            If booNewPlayer Or booNewGoaler Then Exit Sub
            If Not CheckInput(txtDraftYear.Text, InputType.NumberOnly) Then
                booLoad = True
                txtDraftYear.Focus()
                booLoad = False
                Exit Sub
            End If
            ' A negative value is replaced with 0 in the box, and the record is then written from
            ' the box text through Val.
            If CShort(Val(txtDraftYear.Text)) < 0 Then txtDraftYear.Text = CStr(0)
            If CShort(Val(txtDraftYear.Text)) > 32767 Then txtDraftYear.Text = CStr(32767)
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                udtPlayer(intPlayerSelect).intDraftYear = Val(txtDraftYear.Text)
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).intDraftYear = Val(txtDraftYear.Text)
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The draft overall pick goes through the same check, clamp and store steps as the draft year.
    ''' </summary>
    Private Sub txtDraftOverallPick_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDraftOverallPick.Leave
        Try
            If booNewPlayer Or booNewGoaler Then Exit Sub
            If Not CheckInput(txtDraftOverallPick.Text, InputType.NumberOnly) Then
                booLoad = True
                txtDraftOverallPick.Focus()
                booLoad = False
                Exit Sub
            End If
            If CShort(Val(txtDraftOverallPick.Text)) < 0 Then txtDraftOverallPick.Text = CStr(0)
            If CShort(Val(txtDraftOverallPick.Text)) > 32767 Then txtDraftOverallPick.Text = CStr(32767)
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                udtPlayer(intPlayerSelect).intDraftOverallPick = Val(txtDraftOverallPick.Text)
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).intDraftOverallPick = Val(txtDraftOverallPick.Text)
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The external ID is stored as free text without CheckInput, unlike the numeric draft fields.
    ''' </summary>
    Private Sub txtNHLID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNHLID.Leave
        Try
            If booNewPlayer Or booNewGoaler Then Exit Sub
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                udtPlayer(intPlayerSelect).strNHLID = txtNHLID.Text
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).strNHLID = txtNHLID.Text
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

#End Region

End Class
