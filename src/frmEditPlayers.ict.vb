Partial Public Class frmEditPlayers
    Inherits System.Windows.Forms.Form

    Private Sub txtStarPower_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStarPower.Leave
        Try
            ' While a new skater or goalie is being entered, leaving this box stores nothing.
            If booNewPlayer = True Or booNewGoaler = True Then Exit Sub
            ' An empty box is not stored; ShowPlayer redisplays the selected player's values
            ' instead.
            If Len(txtStarPower.Text) = 0 Then
                ShowPlayer()
                Exit Sub
            End If

            ' On invalid input, focus goes back to the box and nothing is stored.
            If Not CheckInput(txtStarPower.Text, InputType.NumberOnly, False, False) Then
                txtStarPower.Focus()
            Else
                ' Star power is clamped to the 0 to 2 range in the text itself before storing, so
                ' the box shows the value actually kept, e.g. 5 becomes 2.
                If CShort(txtStarPower.Text) > 2 Then txtStarPower.Text = CStr(2)
                If CShort(txtStarPower.Text) < 0 Then txtStarPower.Text = CStr(0)
                ' intPlayerSelect 1 to 10000 indexes udtPlayer directly, and 10001 to 11000
                ' indexes udtGoaler after subtracting 10000, so 10005 is udtGoaler(5). Any other
                ' value reaches GeneralError.
                If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                    udtPlayer(intPlayerSelect).intStarPower = CShort(txtStarPower.Text)
                ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                    udtGoaler(intPlayerSelect - 10000).intStarPower = CShort(txtStarPower.Text)
                Else
                    GeneralError()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdCalculateCap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculateCap.Click
        ' The salary is recalculated first, so the box below shows the new salary at index 0.
        CalculatePlayerAverageSalary(intPlayerSelect)

        If intPlayerSelect <= 10000 Then
            txtSalary0.Text = CStr(udtPlayer(intPlayerSelect).lngSalary(0))
        ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
            txtSalary0.Text = CStr(udtGoaler(intPlayerSelect - 10000).lngSalary(0))
        Else
            GeneralError()
        End If
    End Sub

    Private Sub cmdNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNotes.Click
        strHF = "P"
        Me.Hide()
        frmHeaderFooter.Show()
    End Sub

    ''' <summary>
    ''' Retires the selected skater or goalie, or ends retirement if already retired. Declining any
    ''' prompt exits with nothing changed.
    ''' </summary>
    Private Sub cmdRetire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRetire.Click
        Dim strPlayer As String
        Dim intPlayer As Integer
        Dim booRetired As Boolean

        Try
            strPlayer = ""
            intPlayer = lstPlayer.SelectedIndex

            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                If udtPlayer(intPlayerSelect).booRetire = False Then
                    ' During the season or playoffs, retiring deletes this year's stats, so the
                    ' user must confirm that first.
                    If udtLeague.booOffSeason = False Then
                        intMsgBox = MsgQ("If you retire a player during the season or playoff, his stats for the current year will be deleted. Do you want to continue?", MessageBoxIcon.Information)
                        If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    End If

                    intMsgBox = MsgQ("Are you sure you want to retire " & udtPlayer(intPlayerSelect).strName & "?", MessageBoxIcon.Information)
                    If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    intMsgBox = MsgBoxResult.No
                    If udtPlayer(intPlayerSelect).intTeam <> 0 Then
                        intMsgBox = MsgQ(udtPlayer(intPlayerSelect).strName & " is assigned to " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName & "! Do you want retire the player?", MessageBoxIcon.Information)
                        If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                        ' Both log entries get the team name through intTeam, so they are written
                        ' before the player is reset and removed from the team.
                        Transaction(udtPlayer(intPlayerSelect).strName & " retired from " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName, TransactionType.Players)
                        GMTeamTransaction(udtPlayer(intPlayerSelect).intTeam, udtPlayer(intPlayerSelect).strName & " retired from " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName)
                        ResetPlayerStat(intPlayerSelect)
                        RemovePlayerFromTeam(intPlayerSelect)
                        udtPlayer(intPlayerSelect).booRetire = True
                    Else
                        ResetPlayerStat(intPlayerSelect)
                        Transaction(udtPlayer(intPlayerSelect).strName & " retired", TransactionType.Players)
                        udtPlayer(intPlayerSelect).booRetire = True
                    End If
                    ' With retired players hidden, the list is reloaded so the retired entry
                    ' disappears.
                    If chkHideRetiredPlayers.CheckState = CheckState.Checked Then LoadPlayers()
                Else
                    intMsgBox = MsgQ("Are you sure you end " & udtPlayer(intPlayerSelect).strName & " retirement? The players rating need to be recreated. They are currently all at 0.", MessageBoxIcon.Information)
                    If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    udtPlayer(intPlayerSelect).booRetire = False
                    intMsgBox = MsgBoxResult.No
                    Transaction(udtPlayer(intPlayerSelect).strName & " ended is retirement.", TransactionType.Players)
                    strPlayer = udtPlayer(intPlayerSelect).strName
                    ' booRetired is set only when a retirement is ended. It stays False after a
                    ' new retirement, which the block below relies on.
                    booRetired = True
                End If
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                If udtGoaler(intPlayerSelect - 10000).booRetire = False Then
                    If udtLeague.booOffSeason = False Then
                        intMsgBox = MsgQ("If you retire a player during the season or playoff, his stats for the current year will be deleted. Do you want to continue?", MessageBoxIcon.Information)
                        If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    End If

                    intMsgBox = MsgQ("Are you sure you want to retire " & udtGoaler(intPlayerSelect - 10000).strName & "?", MessageBoxIcon.Information)
                    If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    intMsgBox = MsgBoxResult.No
                    If udtGoaler(intPlayerSelect - 10000).intTeam <> 0 Then
                        intMsgBox = MsgQ(udtGoaler(intPlayerSelect - 10000).strName & " is assigned to " & udtTeam(udtGoaler(intPlayerSelect - 10000).intTeam).strName & "! Do you want retire the goalie?", MessageBoxIcon.Information)
                        If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                        Transaction(udtGoaler(intPlayerSelect - 10000).strName & " retired from " & udtTeam(udtGoaler(intPlayerSelect - 10000).intTeam).strName, TransactionType.Players)
                        GMTeamTransaction(udtGoaler(intPlayerSelect - 10000).intTeam, udtGoaler(intPlayerSelect - 10000).strName & " retired from " & udtTeam(udtGoaler(intPlayerSelect - 10000).intTeam).strName)
                        ResetPlayerStat(intPlayerSelect)
                        RemovePlayerFromTeam(intPlayerSelect)

                        udtGoaler(intPlayerSelect - 10000).booRetire = True
                    Else
                        ResetPlayerStat(intPlayerSelect)
                        Transaction(udtGoaler(intPlayerSelect - 10000).strName & " retired", TransactionType.Players)
                        udtGoaler(intPlayerSelect - 10000).booRetire = True
                    End If
                    If chkHideRetiredPlayers.CheckState = CheckState.Checked Then LoadPlayers()
                Else
                    intMsgBox = MsgQ("Are you sure you end " & udtGoaler(intPlayerSelect - 10000).strName & " retirement? The players rating need to be recreated. They are currently all at 0.", MessageBoxIcon.Information)
                    If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    udtGoaler(intPlayerSelect - 10000).booRetire = False
                    intMsgBox = MsgBoxResult.No
                    Transaction(udtGoaler(intPlayerSelect - 10000).strName & " ended is retirement.", TransactionType.Players)
                    strPlayer = udtGoaler(intPlayerSelect - 10000).strName
                    booRetired = True
                End If
            Else
                ' An out-of-range selection exits before the list entry is touched.
                GeneralError()
                Exit Sub
            End If

            ' After a new retirement, RetirePlayer runs and the selected entry is marked "
            ' (Retired)". After ending a retirement, the entry takes back the plain name.
            If booRetired = False Then
                RetirePlayer(intPlayerSelect)
                Dim udtListbox As New ListBoxClass

                ' The list may have just been reloaded, leaving no selection, so the entry update
                ' is skipped.
                If lstPlayer.SelectedItem Is Nothing Then Exit Sub
                udtListbox = lstPlayer.SelectedItem
                udtListbox.strName = udtListbox.strName & " (Retired)"
                lstPlayer.DisplayMember = udtListbox.strName
                udtListbox = Nothing
            Else
                Dim udtListbox As New ListBoxClass

                If lstPlayer.SelectedItem Is Nothing Then Exit Sub
                udtListbox = lstPlayer.SelectedItem
                udtListbox.strName = strPlayer
                lstPlayer.DisplayMember = udtListbox.strName
                udtListbox = Nothing
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Sub ShowPlayer()
    End Sub
    Public Sub NewPlayer()
    End Sub
    Public Sub NewGoaler()
    End Sub
    Function UpdateSalary(intYear As Short, strValue As String) As Integer
        UpdateSalary = -1
    End Function
    Sub PlayerPositionVerification(intPlayer As Short)
    End Sub
End Class
