''' <summary>
''' Lets the selected team build an ordered draft list from the players still available and saves
''' that order back into the team's intDraftOrder array when the form closes. On load, ShowPlayer
''' fills lstPlayers with candidates for whichever draft is running, and ShowTeamSelection rebuilds
''' lstDraftList from the saved order. In the fantasy draft a list number of 1 to 10000 is a
''' udtPlayer index, and a goalie is stored as its udtGoaler index plus 10000. In the entry draft
''' the number is a slot in udtLeague.udtEntryDraft.strName. The form reads and writes the shared
''' intTeamSelect, intPlayerSelect and intFormOpening values.
''' </summary>
Public Class ClientFrmDraft

    Private Sub ClientFrmDraft_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim intOrder As Short
            Dim intTemp As Short
            ' Clears slots 0 to 250 before rewriting them, so entries removed from the list do not
            ' survive from the previous save.
            For intOrder = 0 To 250
                udtTeam(intTeamSelect).intDraftOrder(intOrder) = 0
            Next
            intTemp = lstDraftList.Items.Count
            ' The list is written back from slot 1 upward: the first list item goes to
            ' intDraftOrder(1), the second to intDraftOrder(2), and so on. Selecting each row in
            ' turn gives access to its ListBoxClass item.
            For intOrder = 1 To intTemp
                lstDraftList.SelectedIndex = intOrder - 1
                Dim udtTemp As New ListBoxClass
                ' A missing item ends the handler here, so the slots after it stay zero and the
                ' switch back to frmTeam is skipped.
                If lstDraftList.SelectedItem Is Nothing Then Exit Sub
                udtTemp = lstDraftList.SelectedItem
                udtTeam(intTeamSelect).intDraftOrder(intOrder) = udtTemp.intNumber
                udtTemp = Nothing
            Next
            Me.Hide()
            frmTeam.Show()
            frmTeam.BringToFront()
        Catch ex As Exception
            ' Cancelling the close on any error keeps this form open instead of leaving no form
            ' visible.
            e.Cancel = True
            Call CatchError(ex)
        End Try
    End Sub


    Private Sub ClientFrmDraft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Centers the form on the primary monitor; the division yields a Double that is
            ' converted to an integer on assignment. With a 1920-pixel screen and an 800-pixel
            ' form, Left becomes 560.
            Me.Left = (System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            Dim strType As String = ""
            If udtLeague.udtFantasyDraft.booStart = True Then
                strType = "Fantasy Draft"
            End If
            ' This check comes second, so when both drafts are flagged the title says Entry Draft.
            ' When neither is flagged, the title ends with an empty type.
            If udtLeague.udtEntryDraft.booStart = True And udtLeague.udtEntryDraft.booEnd = False Then
                strType = "Entry Draft"
            End If
            Me.Text = strFormTitle & " - " & strType & " Client"
            lblTeam.Text = "Draft List For : " & udtTeam(intTeamSelect).strName
            ' ShowPlayer must run first because ShowTeamSelection enables cmdChoose according to
            ' how many items lstPlayers holds.
            Call ShowPlayer()
            Call ShowTeamSelection()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub lstDraftList_DoubleClick(sender As Object, e As System.EventArgs) Handles lstDraftList.DoubleClick
        Try
            Dim udtTemp As New ListBoxClass
            If lstDraftList.SelectedItem Is Nothing Then Exit Sub
            udtTemp = lstDraftList.SelectedItem
            ' intPlayerSelect receives the list number unchanged: a goalie arrives with its 10000
            ' offset, and an entry-draft pick arrives as its slot number.
            intPlayerSelect = udtTemp.intNumber
            udtTemp = Nothing
            ' Sets the shared intFormOpening value to 5 before frmEditPlayers is shown.
            intFormOpening = 5
            frmEditPlayers.Show()
            Me.Hide()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub lstPlayers_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPlayers.DoubleClick
        Try
            Dim udtTemp As New ListBoxClass
            If lstPlayers.SelectedItem Is Nothing Then Exit Sub
            udtTemp = lstPlayers.SelectedItem
            ' Same hand-off as the draft-list double-click, but for the available-players list.
            intPlayerSelect = udtTemp.intNumber
            udtTemp = Nothing
            intFormOpening = 5
            frmEditPlayers.Show()
            Me.Hide()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Dim intTemp As Integer
        Dim intTemp1 As Integer
        Try
            Try
                Dim strName As String
                ' InputBox returns an empty string both on Cancel and on blank input, and both end
                ' the search here.
                strName = InputBox("Complete or Part of the Player's Name?", "Player Search")
                If strName = "" Then Exit Sub
                intTemp = 0
                Do Until intTemp = lstPlayers.Items.Count
                    Dim udtTemp As New ListBoxClass
                    udtTemp = lstPlayers.Items(intTemp)
                    ' The match is a case-insensitive substring test, so "mac" finds "MacDonald".
                    ' The first matching row is selected and the search stops.
                    intTemp1 = InStr(1, udtTemp.strName, strName, CompareMethod.Text)
                    If intTemp1 <> 0 Then
                        lstPlayers.SelectedIndex = intTemp
                        Exit Do
                    End If
                    udtTemp = Nothing
                    intTemp = intTemp + 1
                Loop
                ' If the list is empty the loop never runs, intTemp1 stays 0, and the not-found
                ' message is shown.
                If intTemp1 = 0 Then
                    Call MsgE("Players not found!", 48)
                    Exit Sub
                End If
            Catch ex As Exception
                Call CatchError(ex)
            End Try
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub ShowPlayer()
        Try
            Dim chkPosition() As CheckBox
            ' The control array is indexed from 1, so chkPosition(1) through chkPosition(4) line
            ' up with booPos(1) through booPos(4).
            chkPosition = getControlArray(Me, "chkPosition", "")

            Dim intTemp As Short
            lstPlayers.Items.Clear()
            ' Only unretired, in-use players with no team (intTeam = 0) are candidates.
            If udtLeague.udtFantasyDraft.booStart = True Then
                For intTemp = 1 To 10000
                    If udtPlayer(intTemp).booUse = True And udtPlayer(intTemp).intTeam = 0 And udtPlayer(intTemp).booRetire = False Then
                        For i As Short = 1 To 4
                            ' A skater is listed if any of its positions has a checked box. Exit
                            ' For stops a player with two checked positions from being added
                            ' twice.
                            If udtPlayer(intTemp).booPos(i) = True And chkPosition(i).CheckState = CheckState.Checked Then
                                Dim udtTemp As New ListBoxClass
                                udtTemp.intNumber = intTemp
                                udtTemp.strName = udtPlayer(intTemp).strName
                                lstPlayers.Items.Add(udtTemp)
                                udtTemp = Nothing
                                Exit For
                            End If
                        Next
                    End If
                Next
                For intTemp = 1 To 1000
                    If udtGoaler(intTemp).booUse = True And udtGoaler(intTemp).intTeam = 0 And udtGoaler(intTemp).booRetire = False Then
                        If chkPosition5.CheckState = CheckState.Checked Then
                            Dim udtTemp As New ListBoxClass
                            ' Goalies are shifted by 10000 so one number can name either table:
                            ' goalie 37 is listed as 10037.
                            udtTemp.intNumber = intTemp + 10000
                            udtTemp.strName = udtGoaler(intTemp).strName
                            lstPlayers.Items.Add(udtTemp)
                            udtTemp = Nothing
                        End If
                    End If
                Next
            End If
            If udtLeague.udtEntryDraft.booStart = True And udtLeague.udtEntryDraft.booEnd = False Then
                ' The position filters do not apply to the entry draft, so all five boxes are
                ' disabled.
                For intTemp = 1 To 5
                    chkPosition(intTemp).Enabled = False
                Next
                For intTemp = 1 To 750
                    ' Only non-blank names among slots 1 to 750 are listed, and each item's number
                    ' is its slot.
                    If FullTrim(udtLeague.udtEntryDraft.strName(intTemp)) <> "" Then
                        Dim udtTemp As New ListBoxClass
                        udtTemp.intNumber = intTemp
                        udtTemp.strName = udtLeague.udtEntryDraft.strName(intTemp)
                        lstPlayers.Items.Add(udtTemp)
                        udtTemp = Nothing
                    End If
                Next
            End If
            ' With no candidates, cmdChoose is disabled so nothing can be added.
            If lstPlayers.Items.Count = 0 Then
                cmdChoose.Enabled = False
            Else
                cmdChoose.Enabled = True
            End If
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub ShowTeamSelection()
        Try
            Dim intTemp As Short
            lstDraftList.Items.Clear()
            If udtLeague.udtFantasyDraft.booStart = True Then
                ' Fantasy slots are read from 0, and zero slots are skipped, so gaps in the saved
                ' order close up in the list.
                For intTemp = 0 To 250
                    If udtTeam(intTeamSelect).intDraftOrder(intTemp) <> 0 Then
                        ' Decodes the stored number: 1 to 10000 names a skater directly, and 10001
                        ' to 11000 names goalie n minus 10000 (10037 becomes goalie 37). Any other
                        ' nonzero value goes to GeneralError.
                        If udtTeam(intTeamSelect).intDraftOrder(intTemp) > 0 And udtTeam(intTeamSelect).intDraftOrder(intTemp) <= 10000 Then
                            Dim udtTemp As New ListBoxClass
                            udtTemp.intNumber = udtTeam(intTeamSelect).intDraftOrder(intTemp)
                            udtTemp.strName = udtPlayer(udtTeam(intTeamSelect).intDraftOrder(intTemp)).strName
                            lstDraftList.Items.Add(udtTemp)
                            udtTemp = Nothing
                        ElseIf udtTeam(intTeamSelect).intDraftOrder(intTemp) > 10000 And udtTeam(intTeamSelect).intDraftOrder(intTemp) <= 11000 Then
                            Dim udtTemp As New ListBoxClass
                            udtTemp.intNumber = udtTeam(intTeamSelect).intDraftOrder(intTemp)
                            udtTemp.strName = udtGoaler(udtTeam(intTeamSelect).intDraftOrder(intTemp) - 10000).strName
                            lstDraftList.Items.Add(udtTemp)
                            udtTemp = Nothing
                        Else
                            Call GeneralError()
                        End If
                    End If
                Next
            End If
            If udtLeague.udtEntryDraft.booStart = True And udtLeague.udtEntryDraft.booEnd = False Then
                ' Entry-draft slots are read from 1 to 250, and each stored number indexes the
                ' entry-draft name table directly.
                For intTemp = 1 To 250
                    If udtTeam(intTeamSelect).intDraftOrder(intTemp) <> 0 Then

                        Dim udtTemp As New ListBoxClass
                        udtTemp.intNumber = udtTeam(intTeamSelect).intDraftOrder(intTemp)
                        udtTemp.strName = udtLeague.udtEntryDraft.strName(udtTeam(intTeamSelect).intDraftOrder(intTemp))
                        lstDraftList.Items.Add(udtTemp)
                        udtTemp = Nothing
                    End If
                Next
            End If
            ' Repeats the cmdChoose rule from ShowPlayer, so the button follows the candidate
            ' list.
            If lstPlayers.Items.Count = 0 Then
                cmdChoose.Enabled = False
            Else
                cmdChoose.Enabled = True
            End If
            lblTotal.Text = lstDraftList.Items.Count & " Players List"
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub chkPosition1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPosition1.Click, _
chkPosition2.Click, _
chkPosition2.Click, _
chkPosition3.Click, _
chkPosition4.Click, _
chkPosition5.Click
        ' Every position box rebuilds the candidate list from scratch; the draft list is
        ' untouched.
        Call ShowPlayer()
    End Sub

    Private Sub cmdChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoose.Click
        Try
            ' The limit of 250 matches slots 1 to 250, which the closing handler fills.
            If lstDraftList.Items.Count >= 250 Then
                Call MsgE("Max Draft Order List Reach", 48)
                Exit Sub
            End If
            If lstPlayers.SelectedIndex < 0 Then
                Call MsgE("No Player Select!", 48)
                Exit Sub
            End If
            Dim udtTemp As New ListBoxClass
            If lstPlayers.SelectedItem Is Nothing Then Exit Sub
            udtTemp = lstPlayers.SelectedItem
            ' The selected object itself is added without being removed from lstPlayers. Choosing
            ' the same player again adds a second entry, because nothing here checks for one
            ' already in the list.
            lstDraftList.Items.Add(udtTemp)
            udtTemp = Nothing
            lblTotal.Text = lstDraftList.Items.Count & " Players List"
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Try
            Dim intTemp As Short
            If lstDraftList.SelectedIndex < 0 Then
                Call MsgE("No Player Select!", 48)
                Exit Sub
            End If
            intTemp = lstDraftList.SelectedIndex
            lstDraftList.Items.RemoveAt(lstDraftList.SelectedIndex)
            ' Keeps a nearby row selected. If the last row was removed, the previous row is
            ' selected: with 5 rows, removing index 4 leaves 4 rows and selects index 3. Removing
            ' the only row gives index -1, which clears the selection.
            If intTemp = lstDraftList.Items.Count Then
                lstDraftList.SelectedIndex = intTemp - 1
            Else
                lstDraftList.SelectedIndex = intTemp
            End If
            ' Called explicitly so the buttons are updated even when the selected index value does
            ' not change after the removal.
            Call Check()
            lblTotal.Text = lstDraftList.Items.Count & " Players List"
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
        Try
            If lstDraftList.SelectedIndex < 0 Then
                Call MsgE("No Player Select!", 48)
                Exit Sub
            End If
            ' The top row cannot move up, and Check already disables cmdUp for it.
            If lstDraftList.SelectedIndex = 0 Then
                Call MsgE("This player can be move!", 48)
                Exit Sub
            End If
            Dim udtTemp As New ListBoxClass
            Dim intTemp As Integer
            If lstDraftList.SelectedItem Is Nothing Then Exit Sub
            udtTemp = lstDraftList.SelectedItem
            intTemp = lstDraftList.SelectedIndex
            ' Moves the row by removing it and inserting it one place higher: a row at index 3
            ' ends at index 2. Reselecting it triggers Check through SelectedIndexChanged.
            lstDraftList.Items.RemoveAt(lstDraftList.SelectedIndex)
            lstDraftList.Items.Insert(intTemp - 1, udtTemp)
            lstDraftList.SelectedIndex = intTemp - 1
            udtTemp = Nothing
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        Try
            If lstDraftList.SelectedIndex < 0 Then
                Call MsgE("No Player Select!", 48)
                Exit Sub
            End If
            ' The last row cannot move down.
            If lstDraftList.SelectedIndex = lstDraftList.Items.Count - 1 Then
                Call MsgE("This player can be move!", 48)
                Exit Sub
            End If
            Dim udtTemp As New ListBoxClass
            Dim intTemp As Integer
            If lstDraftList.SelectedItem Is Nothing Then Exit Sub
            udtTemp = lstDraftList.SelectedItem
            intTemp = lstDraftList.SelectedIndex
            lstDraftList.Items.RemoveAt(lstDraftList.SelectedIndex)
            ' The mirror of cmdUp: a row at index 2 is reinserted at index 3 and stays selected.
            lstDraftList.Items.Insert(intTemp + 1, udtTemp)
            lstDraftList.SelectedIndex = intTemp + 1
            udtTemp = Nothing
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub lstDraftList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDraftList.SelectedIndexChanged
        Call Check()
    End Sub

    Private Sub Check()
        Try
            ' Up is disabled on the first row and Down on the last, so a single-row list disables
            ' both while Remove stays enabled. With no selection, all three buttons are disabled.
            If lstDraftList.SelectedIndex >= 0 Then
                If lstDraftList.SelectedIndex = 0 Then
                    cmdUp.Enabled = False
                Else
                    cmdUp.Enabled = True
                End If
                If lstDraftList.SelectedIndex = lstDraftList.Items.Count - 1 Then
                    cmdDown.Enabled = False
                Else
                    cmdDown.Enabled = True
                End If
                cmdRemove.Enabled = True
            Else
                cmdUp.Enabled = False
                cmdDown.Enabled = False
                cmdRemove.Enabled = False
            End If
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
End Class
