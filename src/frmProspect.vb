' Lets the user view and edit prospect records held in the shared udtProspect array, either
' league-wide when intFormOpening is 1 or for the team udtTeam(intTeamSelect) when it is 0. Load
' fills the list with ListBoxClass entries whose intNumber is the prospect's array index.
' Selecting an entry copies that index into intProspectSelect and shows the record, and each text
' box's Leave handler writes its edit back to that same index. Add, erase and activate change both
' the array and the list, and in team mode the header label is recounted afterwards. Closing
' returns to frmMain or frmTeam according to intFormOpening.
Partial Public Class frmProspect
	
    ''' <summary>
    ''' Array index of the prospect shown in the text boxes, set only by the list's selection
    ''' handler; every Leave handler writes to this index, so it must be set before any field is
    ''' edited.
    ''' </summary>
    Dim intProspectSelect As Short
	
    ''' <summary>
    ''' Hides this form and shows the caller again: mode 1 goes back to frmMain, mode 0 to frmTeam,
    ''' and any other mode value is reported through GeneralError.
    ''' </summary>
    Private Sub frmProspect_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed


        Me.Hide()

        If intFormOpening = 1 Then

            frmMain.Show()

            frmMain.BringToFront()

        ElseIf intFormOpening = 0 Then

            frmTeam.Show()

            frmTeam.BringToFront()

        Else

            GeneralError()

        End If


	End Sub
	
    ''' <summary>
    ''' Centres the form on the primary monitor, then fills the list according to the mode: every
    ''' prospect in use for mode 1, or only those whose intTeam equals intTeamSelect for mode 0.
    ''' </summary>
    Private Sub frmProspect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2

            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2

            ' Erase stays disabled until a list entry is selected, because it acts on the selected
            ' item.
            If intFormOpening = 1 Then

                Me.Text = strFormTitle & " - Prospects"

                lblTeamName.Text = "Edit Prospects"

                lstProspect.Items.Clear()

                cmdErase.Enabled = False

                Dim intCounter As Short

                ' Scans array slots 1 through 10000; each slot with booUse set becomes one list
                ' entry that carries its index, so later handlers can find the record again.
                For intCounter = 1 To 10000

                    If udtProspect(intCounter).booUse Then

                        Dim clsList As New ListBoxClass

                        clsList.intNumber = intCounter
                        clsList.strName = udtProspect(intCounter).strName

                        lstProspect.Items.Add((clsList))

                        clsList = Nothing

                    End If

                Next intCounter

            ElseIf intFormOpening = 0 Then

                Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName & " - Prospects"

                lblTeamName.Text = udtTeam(intTeamSelect).strName & " Prospects"

                lstProspect.Items.Clear()

                cmdErase.Enabled = False

                Dim intCounter As Short

                For intCounter = 1 To 10000

                    ' A prospect is listed only if its slot is in use and it belongs to the
                    ' selected team.
                    If udtProspect(intCounter).booUse And udtProspect(intCounter).intTeam = intTeamSelect Then

                        Dim clsList As New ListBoxClass

                        clsList.intNumber = intCounter
                        clsList.strName = udtProspect(intCounter).strName

                        lstProspect.Items.Add((clsList))

                        clsList = Nothing

                    End If

                Next intCounter

                cmdAdd.Enabled = True

                If intFormOpening = 0 Then

                    ShowProspectCount()

                End If

            Else

                GeneralError()

            End If

            ' Without FullSTHS every editing control is disabled, whatever the mode chosen above.
            If FullSTHS = False Then

                cmdAdd.Enabled = False

                cmdActivate.Enabled = False

                cmdErase.Enabled = False

                txtName.Enabled = False

                txtDraftYear.Enabled = False

                txtOverallPick.Enabled = False

                txtInformation.Enabled = False

                txtURLLink.Enabled = False

            End If

            ' Search is turned off for an empty list; cmdAdd turns it back on once an entry
            ' exists.
            If lstProspect.Items.Count() = 0 Then

                cmdSearch.Enabled = False

            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first list entry whose name contains the typed text. InStr with
    ''' CompareMethod.Text ignores case, so "mac" matches "MacKinnon"; entries are checked in list
    ''' order and the loop stops at the first hit.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Dim intRowCount As Integer
        Dim intTextLocate As Integer
        Try
            Dim strSearch As String

            strSearch = InputBox("Complete or Part of the Prospect's Name?", "Prospect Search")

            ' InputBox returns an empty string both for Cancel and for a blank entry, so both do
            ' nothing.
            If strSearch = "" Then

                ' Cancel

            Else

                intRowCount = 0

                Do While intRowCount <> lstProspect.Items.Count()
                    Dim clsList As New ListBoxClass
                    clsList = lstProspect.Items((intRowCount))

                    intTextLocate = InStr(1, clsList.strName, strSearch, CompareMethod.Text)

                    If intTextLocate = 0 Then

                        ' Cannot Find This One

                    Else

                        lstProspect.SelectedIndex = intRowCount

                        Exit Do

                    End If

                    clsList = Nothing

                    intRowCount = intRowCount + 1
                Loop

                ' intTextLocate keeps its value from the last entry checked, so it is still 0 only
                ' when no entry matched.
                If intTextLocate = 0 Then

                    MsgE("Prospect not found!", MessageBoxIcon.Exclamation)

                End If

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a new prospect to the selected team; only team mode allows this, so mode 1 reports
    ''' GeneralError.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Try
            Dim strNewProspectName As String
            Dim intProspect As Short

            If intFormOpening = 1 Then

                GeneralError()

                Exit Sub

            Else

                strNewProspectName = InputBox("Prospect Name?", My.Application.Info.ProductName)

                If strNewProspectName = "" Then

                    Exit Sub

                End If

                intProspect = 0

                If CheckInput(strNewProspectName, InputType.LetterNumberOnly, False, False) = True Then

                    ' AddProspectToTeam returns the new record's array index, and 0 means nothing
                    ' was added, so the handler stops there without logging or listing anything.
                    intProspect = AddProspectToTeam(strNewProspectName, intTeamSelect, 0, 0)

                    If intProspect = 0 Then

                        Exit Sub

                    End If

                    ' The addition is written both to the general transaction log and to the
                    ' team's GM log, using the name as stored in the record.
                    Transaction(udtProspect(intProspect).strName & " has been added to " & udtTeam(intTeamSelect).strName & ".", TransactionType.Trade)

                    GMTeamTransaction(intTeamSelect, udtProspect(intProspect).strName & " has been added to " & udtTeam(intTeamSelect).strName & ".")

                    Dim clsList As New ListBoxClass

                    clsList.intNumber = intProspect
                    clsList.strName = strNewProspectName

                    lstProspect.Items.Add((clsList))

                    cmdSearch.Enabled = True

                    ' intProspect is reused here to hold the list position found by FindString,
                    ' which then becomes the selection.
                    intProspect = lstProspect.FindString(clsList.strName)
                    lstProspect.SelectedIndex = intProspect

                    clsList = Nothing

                    If intFormOpening = 0 Then

                        ShowProspectCount()

                    End If

                End If

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Erases the selected prospect after asking the user. The log messages are built before
    ''' EraseProspect runs, so they can still read the record's name and team.
    ''' </summary>
    Private Sub cmdErase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdErase.Click
        Try
            Dim intProspect As Short
            Dim clsList As New ListBoxClass

            If lstProspect.SelectedIndex = -1 Then

                Exit Sub

            End If

            If lstProspect.SelectedItem Is Nothing Then

                Exit Sub

            Else

                clsList = lstProspect.SelectedItem

                intProspect = clsList.intNumber

                clsList = Nothing

            End If

            intMsgBox = MsgQ("Are you sure you want to erase " & udtProspect(intProspect).strName & "?", MessageBoxIcon.Asterisk)

            If intMsgBox = MsgBoxResult.Yes Then

                Transaction(udtProspect(intProspect).strName & " has been deleted from " & udtTeam(udtProspect(intProspect).intTeam).strName & ".", TransactionType.Trade)

                GMTeamTransaction(udtProspect(intProspect).intTeam, udtProspect(intProspect).strName & " has been deleted from " & udtTeam(udtProspect(intProspect).intTeam).strName & ".")

                EraseProspect(intProspect)

                ' The record is already erased, so RemoveProspect is called with False and only
                ' drops the list entry and fixes the selection.
                RemoveProspect(False)

                Exit Sub

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        Me.Close()

    End Sub
	
    ''' <summary>
    ''' Loads the chosen prospect into the text boxes and enables the controls allowed by the mode.
    ''' The controls are enabled only if FullSTHS is set.
    ''' </summary>
    Private Sub lstProspect_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstProspect.SelectedIndexChanged
        Try
            Dim clsList As New ListBoxClass


            If lstProspect.SelectedItem Is Nothing Then

                Exit Sub

            Else

                clsList = lstProspect.SelectedItem

                intProspectSelect = clsList.intNumber

                clsList = Nothing

            End If

            txtName.Text = udtProspect(intProspectSelect).strName
            txtTeam.Text = udtTeam(udtProspect(intProspectSelect).intTeam).strName
            txtOriginalDraftTeam.Text = udtTeam(udtProspect(intProspectSelect).intOriginalTeam).strName

            ' A draft year or overall pick of 0 is shown as a blank box; the Leave handlers turn a
            ' blank box back into 0, so the value survives a round trip.
            If udtProspect(intProspectSelect).intYear <> 0 Then

                txtDraftYear.Text = udtProspect(intProspectSelect).intYear

            Else

                txtDraftYear.Text = ""

            End If

            If udtProspect(intProspectSelect).intOverallPick <> 0 Then

                txtOverallPick.Text = udtProspect(intProspectSelect).intOverallPick

            Else

                txtOverallPick.Text = ""

            End If

            txtInformation.Text = udtProspect(intProspectSelect).strInformation

            txtURLLink.Text = udtProspect(intProspectSelect).strURLLink

            If FullSTHS = True Then

                cmdErase.Enabled = True

                ' Activation belongs to team mode only. In that mode the Rookie box is checked
                ' again on every new selection, which discards any earlier change the user made to
                ' it.
                If intFormOpening = 1 Then

                    cmdActivate.Enabled = False

                    chkRookie.Enabled = False

                    chkResetContract.Enabled = False

                ElseIf intFormOpening = 0 Then

                    cmdActivate.Enabled = True

                    chkRookie.CheckState = CheckState.Checked

                    chkRookie.Enabled = True

                    chkResetContract.Enabled = True

                Else

                    GeneralError()

                End If

                txtName.Enabled = True

                txtDraftYear.Enabled = True

                txtOverallPick.Enabled = True

                txtInformation.Enabled = True

                txtURLLink.Enabled = True

            Else

                txtName.Enabled = False

                txtDraftYear.Enabled = False

                txtOverallPick.Enabled = False

                txtInformation.Enabled = False

                txtURLLink.Enabled = False

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
	
    ''' <summary>
    ''' Moves the selected prospect onto the team as a real player. It looks for an unassigned
    ''' (intTeam = 0) skater, then an unassigned goalie, whose name matches the prospect's name,
    ''' ignoring case.
    ''' </summary>
    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        ' Declared outside the Try, so as a Short it starts at 0, which means no match was found.
        Dim intProspect As Short
        Try
            Dim intPlayer As Short
            Dim booResult As Boolean
            Dim clsList As New ListBoxClass

            If intFormOpening = 1 Then

                GeneralError()

                Exit Sub

            Else

                If lstProspect.SelectedItem Is Nothing Then

                    Exit Sub

                Else

                    clsList = lstProspect.SelectedItem

                End If

                For intPlayer = 1 To 10000

                    If udtPlayer(intPlayer).booUse = True And udtPlayer(intPlayer).intTeam = 0 Then

                        If StrComp(udtPlayer(intPlayer).strName, udtProspect(clsList.intNumber).strName, CompareMethod.Text) = 0 Then

                            intProspect = intPlayer
                            Exit For

                        End If

                    End If

                Next intPlayer

                If intProspect = 0 Then

                    For intPlayer = 1 To 1000

                        If udtGoaler(intPlayer).booUse = True And udtGoaler(intPlayer).intTeam = 0 Then

                            If StrComp(udtGoaler(intPlayer).strName, udtProspect(clsList.intNumber).strName, CompareMethod.Text) = 0 Then

                                ' Goalies are told apart from skaters by adding 10000 to their
                                ' index, so goalie slot 7 is passed on as 10007.
                                intProspect = intPlayer + 10000
                                Exit For

                            End If

                        End If

                    Next intPlayer

                End If

                If intProspect <> 0 Then

                    ' clsList.intNumber, the prospect's array index, is passed as the last
                    ' argument.
                    booResult = AddPlayerToTeam(intProspect, intTeamSelect, chkRookie.Checked, chkResetContract.Checked, True, False, True, False, clsList.intNumber)

                    If booResult Then

                        ' The list entry is removed first, while it is still selected, and then
                        ' the record is erased through the index saved in clsList.
                        RemoveProspect(False)

                        EraseProspect(clsList.intNumber)

                    End If

                Else

                    intMsgBox = MsgQ("Player not found or already activated! Do you want to create a new player?", MessageBoxIcon.Asterisk)

                    If intMsgBox = MsgBoxResult.Yes Then

                        ' Yes means a goalie, No means a skater, and Cancel stops here.
                        intMsgBox = MsgQ("Do you want to create an goalie?", MessageBoxIcon.Asterisk)

                        If intMsgBox = MsgBoxResult.Cancel Then

                            Exit Sub

                        Else

                            ' Setting mode 3 before showing frmEditPlayers marks it as opened from
                            ' here. Because the mode is no longer 0, the prospect count below is
                            ' not refreshed on this path.
                            intFormOpening = 3

                            frmEditPlayers.Show()

                            If intMsgBox = MsgBoxResult.Yes Then

                                frmEditPlayers.NewGoaler()

                                frmEditPlayers.cmdNewPlayer.Visible = False

                            Else

                                frmEditPlayers.NewPlayer()

                                frmEditPlayers.cmdNewGoaler.Visible = False

                            End If

                            ' The new-player form is pre-filled from this prospect, and its
                            ' search, erase, retire and list controls are hidden so that only the
                            ' new record can be edited.
                            frmEditPlayers.txtName.Text = clsList.strName

                            frmEditPlayers.txtTeam.Text = udtTeam(intTeamSelect).strName

                            frmEditPlayers.txtDraftYear.Text = txtDraftYear.Text

                            frmEditPlayers.txtDraftOverallPick.Text = txtOverallPick.Text

                            frmEditPlayers.txtStarPower.Text = "0"

                            frmEditPlayers.chkEdit.Visible = False

                            frmEditPlayers.cmdSearch.Visible = False

                            frmEditPlayers.cmdErase.Visible = False

                            frmEditPlayers.cmdRetire.Visible = False

                            frmEditPlayers.lstPlayer.Enabled = False

                            Me.Hide()

                        End If

                    End If

                End If

                clsList = Nothing

                If intFormOpening = 0 Then

                    ShowProspectCount()

                End If

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected entry from the list and erases its record first if booErase is True.
    ''' The selected entry must exist.
    ''' </summary>
    Public Sub RemoveProspect(Optional ByVal booErase As Boolean = False)
        Try

            Dim intProspectHold As Short

            If booErase Then

                Dim clsList As New ListBoxClass

                If lstProspect.SelectedItem Is Nothing Then

                    Exit Sub

                Else

                    clsList = lstProspect.SelectedItem

                    EraseProspect(clsList.intNumber)

                    clsList = Nothing

                End If

            End If

            ' Picks the next selection after the removal. If the last entry goes, the entry before
            ' it is selected: with 3 entries and index 2 removed, the count becomes 2, which
            ' equals the held index, so index 1 is selected. If the only entry is removed, the
            ' index becomes -1 and nothing is selected.
            intProspectHold = lstProspect.SelectedIndex

            lstProspect.Items.RemoveAt(lstProspect.SelectedIndex)

            If intProspectHold = lstProspect.Items.Count Then

                lstProspect.SelectedIndex = intProspectHold - 1

            Else

                lstProspect.SelectedIndex = intProspectHold

            End If

            ' Once nothing is selected, Erase and Activate have no target, so both are disabled.
            If lstProspect.SelectedIndex = -1 Then

                cmdErase.Enabled = False
                cmdActivate.Enabled = False

            End If

            If intFormOpening = 0 Then

                ShowProspectCount()

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the focus in the box while CheckInput rejects the name. Otherwise it stores the name
    ''' and refreshes the list entry. The record gets the text untrimmed, while the list entry gets
    ''' the trimmed text.
    ''' </summary>
    Private Sub txtName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.Leave
        Try
            If CheckInput(txtName.Text, InputType.LetterNumberOnly, False, False) = False Then

                txtName.Focus()

            Else

                udtProspect(intProspectSelect).strName = txtName.Text
                Dim clsList As New ListBoxClass


                If lstProspect.SelectedItem Is Nothing Then

                    Exit Sub

                Else

                    clsList = lstProspect.SelectedItem

                    clsList.strName = Trim(txtName.Text)

                    ' Removing the same ListBoxClass object and adding it back makes the list show
                    ' the changed name, and selecting it again keeps the fields tied to it.
                    lstProspect.Items.RemoveAt(lstProspect.SelectedIndex)
                    lstProspect.Items.Add(clsList)
                    lstProspect.SelectedItem = clsList

                    clsList = Nothing

                End If

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A blank year is stored as 0. Otherwise CShort converts the text, and a value above 32767
    ''' raises an overflow that CatchError handles.
    ''' </summary>
    Private Sub txtDraftYear_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDraftYear.Leave
        Try
            If CheckInput(txtDraftYear.Text, InputType.NumberOnly, True, False) = False Then

                txtDraftYear.Focus()

            Else

                If Len(txtDraftYear.Text) = 0 Then

                    udtProspect(intProspectSelect).intYear = 0

                Else

                    udtProspect(intProspectSelect).intYear = CShort(txtDraftYear.Text)

                End If

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the draft year: blank becomes 0, and any other text is converted with
    ''' CShort.
    ''' </summary>
    Private Sub txtOverallPick_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOverallPick.Leave
        Try
            If CheckInput(txtOverallPick.Text, InputType.NumberOnly, True, False) = False Then

                txtOverallPick.Focus()

            Else

                If Len(txtOverallPick.Text) = 0 Then

                    udtProspect(intProspectSelect).intOverallPick = 0

                Else

                    udtProspect(intProspectSelect).intOverallPick = CShort(txtOverallPick.Text)

                End If

            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Free text is stored exactly as typed, without validation.
    ''' </summary>
    Private Sub txtInformation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInformation.Leave
        Try
            udtProspect(intProspectSelect).strInformation = txtInformation.Text
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtURLLink_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURLLink.Leave
        Try
            udtProspect(intProspectSelect).strURLLink = txtURLLink.Text
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the team name and the number of list entries, for example "Team - 3 Prospects". Only
    ''' team mode calls it, because it uses udtTeam(intTeamSelect).
    ''' </summary>
    Private Sub ShowProspectCount()
        Try
            lblTeamName.Text = udtTeam(intTeamSelect).strName & " - " & lstProspect.Items.Count & " Prospects"
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

End Class
