' Lists, edits, creates, erases and hires coaches held in the shared udtCoach array. The global
' intFormOpening, set before the form opens, decides how it behaves: 0 is the admin editor, 1 and
' 2 hire onto the team intTeamSelect or its farm, and 3 is a list with no editing. Load fills
' lstCoach with ListBoxClass items whose intNumber is the coach's slot in udtCoach. Selecting an
' item runs ShowCoach, which stores that slot in intCoachSelect and copies the record into the
' text boxes. Each Leave handler checks its box and writes the value straight back to
' udtCoach(intCoachSelect), except while booNewCoach is set, when the second click of cmdNew
' writes the whole record at once. Hiring sets both the coach's intTeam and the team's coach ID so
' the two links agree, then logs the change and closes the form.
Option Strict Off
Option Explicit On

Partial Public Class frmCoach
    Inherits System.Windows.Forms.Form
    '---------------------------------------------------------------------------------------
    ' Module    : frmCoach
    ' Date      : 8/7/2013
    ' Purpose   : Modify coaches data
    '---------------------------------------------------------------------------------------

    Private booNewCoach As Boolean
    ''' <summary>
    ''' Slot of the coach shown in the boxes. Only ShowCoach sets it, when a row is selected, and
    ''' every Leave handler and cmdHireCoach_Click read it.
    ''' </summary>
    Private intCoachSelect As Short
    ''' <summary>
    ''' Slot that the first click of cmdNew_Click reserves for the new coach and the second click
    ''' fills; it is kept between the two clicks.
    ''' </summary>
    Private intNewCoachNumber As Short

    '---------------------------------------------------------------------------------------
    ' Procedure : cmdErase_Click
    ' Created   : 8/29/2013
    ' Purpose   : Called when player click erase coach button
    '             erase selected coach
    '---------------------------------------------------------------------------------------
    Private Sub cmdErase_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdErase.Click
        Try
            Dim intCoach As Integer
            Dim intListIndex As Integer
            Dim strName As String
            Dim clsList As New ListBoxClass

            ' With nothing selected there is no coach to erase, so the click is ignored.
            If lstCoach.SelectedItem Is Nothing Then Exit Sub
            clsList = lstCoach.SelectedItem
            ' intNumber is the index into udtCoach, not the row position, because the list skips
            ' unused slots.
            intCoach = clsList.intNumber
            clsList = Nothing

            ' Only free coaches (intTeam = 0) can be erased; for a hired coach, his team's name is
            ' looked up for the refusal message.
            If udtCoach(intCoach).intTeam <> 0 Then
                MsgE(udtCoach(intCoach).strName _
                     & " is hired by " & udtTeam(udtCoach(intCoach).intTeam).strName & "." _
                     & System.Environment.NewLine _
                     & "You can’t erase a coach once he's been hired by a team.", MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'confirm with user before erase
            intMsgBox = MsgQ("Are you sure you want to erase coach " _
                             & udtCoach(intCoach).strName & "?", MessageBoxIcon.Information)
            ' Any answer other than Yes cancels and leaves everything unchanged.
            If intMsgBox <> MsgBoxResult.Yes Then Exit Sub

            'erase the coach
            intListIndex = lstCoach.SelectedIndex
            ' The log entry and the saved name are taken before EraseCoach(intCoach) is called, so
            ' the messages do not depend on what that call leaves in the record.
            Call Transaction(udtCoach(intCoach).strName & " was erased.", TransactionType.Players)
            strName = udtCoach(intCoach).strName
            Call EraseCoach(intCoach)

            'remove from coach list
            lstCoach.Items.RemoveAt(lstCoach.SelectedIndex)

            Call MsgI(strName & " was erased successfully!", MessageBoxIcon.Information)

            'for good effect
            If intListIndex = lstCoach.Items.Count Then
                ' Reselects the row that moved into the erased position, or the new last row if
                ' the last one was erased. With five rows, erasing index 4 leaves a count of 4 and
                ' selects index 3, while erasing index 2 selects index 2. Erasing the only row
                ' selects -1.
                lstCoach.SelectedIndex = intListIndex - 1
            Else
                lstCoach.SelectedIndex = intListIndex
            End If

            ' ShowCoach is also called directly, so the boxes and buttons are refreshed here even
            ' if no selection event fires.
            Call ShowCoach()

        Catch ex As Exception
            Call CatchError(ex)
        End Try

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : cmdSearch_Click
    ' Date      : 9/4/2013
    ' Purpose   : Called when cmdSearch is clicked.
    '             Search for coaches by name
    '---------------------------------------------------------------------------------------
    Private Sub cmdSearch_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles cmdSearch.Click

        ' Declared outside the Try and kept across loop passes, so after the loop it holds the
        ' last InStr result: 0 when no row matched, including when the list is empty.
        Dim intRow As Integer
        Dim intSearch As Integer
        Try
            Dim strSearch As String

            ' InputBox returns an empty string both on Cancel and on an empty entry, so either one
            ' ends the search.
            strSearch = InputBox("Complete or Part of the Coaches's Name?", "Coaches Search")
            If strSearch = "" Then Exit Sub

            intRow = 0
            ' Rows are scanned from the top and the first match wins, so repeating a search with
            ' the same text always lands on the same row.
            Do Until intRow = lstCoach.Items.Count
                Dim clsList As New ListBoxClass
                clsList = lstCoach.Items(intRow)
                ' CompareMethod.Text makes the match ignore case, and InStr finds the text
                ' anywhere in the shown name; for example "smi" matches "Smith-Available" at
                ' position 1. The shown name includes the team or "-Available" suffix, so a team
                ' name can match too.
                intSearch = InStr(1, clsList.strName, strSearch, CompareMethod.Text)
                If intSearch <> 0 Then
                    ' Selecting the row raises SelectedIndexChanged, which shows the found coach
                    ' through ShowCoach.
                    lstCoach.SelectedIndex = intRow
                    Exit Do
                End If
                clsList = Nothing
                intRow = intRow + 1
            Loop

            If intSearch = 0 Then
                Call MsgE("Coaches not found!", MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            Call CatchError(ex)
        End Try

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : cmdNew_Click
    ' Purpose   : Called when cmdNew is clicked.
    '             First click clears the boxes for a new coach, second click saves him
    '---------------------------------------------------------------------------------------
    Private Sub cmdNew_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles cmdNew.Click

        Try
            ' Looks up the txtStats controls by name; positions 1 to 7 are used, matching the
            ' intStats indexes.
            Dim txtStats() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
            Dim intStatsIndex As Short
            Dim lngSalary As UInteger
            Dim intContract As Short

            ' booNewCoach picks which half runs: False starts entry of a new coach, True saves
            ' him.
            If Not booNewCoach Then
                'the new coach takes the first free slot
                For intNewCoachNumber = 1 To 500
                    ' Stops at the lowest unused slot, so erased slots are reused before higher
                    ' ones.
                    If Not udtCoach(intNewCoachNumber).booUse Then Exit For
                Next

                ' Clearing the selection runs ShowCoach first, so the state set below stays.
                lstCoach.SelectedIndex = -1
                booNewCoach = True
                ' The button label shows the mode: the next click saves.
                cmdNew.Text = "Save Coach"
                ' Erase and hire act on intCoachSelect, which still holds the coach shown before,
                ' so both are disabled during entry.
                cmdErase.Enabled = False
                cmdHireCoach.Enabled = False

                ' Blank boxes are saved as 0 by Val if the user leaves them empty.
                txtName.Text = ""
                txtCountry.Text = ""
                txtAge.Text = ""
                txtSalary.Text = ""
                txtContract.Text = ""
                txtName.Enabled = True
                txtCountry.Enabled = True
                txtAge.Enabled = True
                txtSalary.Enabled = True
                txtContract.Enabled = True
                For intStatsIndex = 1 To 7 '7 = number of attributes
                    txtStats(intStatsIndex).Text = ""
                    txtStats(intStatsIndex).Enabled = True
                Next
                txtName.Focus()
            Else
                ' Salary and contract are capped as txtSalary_Leave and txtContract_Leave cap them.
                lngSalary = Val(txtSalary.Text)
                ' With a league cap of 900000, an entry of 1200000 is saved as 900000.
                If lngSalary > udtLeague.lngMaxSalary Then
                    lngSalary = udtLeague.lngMaxSalary
                End If
                intContract = Val(txtContract.Text)
                If intContract > udtLeague.intMaxContractDuration Then
                    intContract = udtLeague.intMaxContractDuration
                End If

                ' The record is filled here in one step, because the Leave handlers returned early
                ' during entry and stored nothing.
                With udtCoach(intNewCoachNumber)
                    .booUse = True
                    ' intNumber repeats the slot index; cmdHireCoach_Click copies it into the
                    ' team's coach ID.
                    .intNumber = intNewCoachNumber
                    .strName = txtName.Text
                    .strCountry = txtCountry.Text
                    .intAge = Val(txtAge.Text)
                    .lngSalary = lngSalary
                    .intContract = intContract
                    For intStatsIndex = 1 To 7 '7 = number of attributes
                        .intStats(intStatsIndex) = Val(txtStats(intStatsIndex).Text)
                    Next
                End With

                Dim clsList As New ListBoxClass
                clsList.intNumber = intNewCoachNumber
                ' A new coach has no team, so he gets the "-Available" suffix that Load gives free
                ' coaches.
                clsList.strName = udtCoach(intNewCoachNumber).strName & "-Available"
                lstCoach.Items.Add(clsList)
                ' Selecting him runs ShowCoach, which ends the new coach entry.
                lstCoach.SelectedIndex = lstCoach.Items.IndexOf(clsList)
                clsList = Nothing
            End If

        Catch ex As Exception
            Call CatchError(ex)
        End Try

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : frmCoach_Load
    ' Created   : 8/7/2013
    ' Purpose   : Coach form load
    '---------------------------------------------------------------------------------------
    Private Sub frmCoach_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles MyBase.Load

        Try
            ' Center Form
            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            ' Centers the form on the primary monitor. Option Strict Off converts the Double
            ' results of "/" to Integer; for example, a 1920-wide screen and an 800-wide form give
            ' Left = 560.
            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2

            Me.Text = strFormTitle & " - Coaches"
            ' Every opening starts outside new-coach entry.
            booNewCoach = False

            Dim intCoach As Short
            Dim intTeam As Short
            Dim booHaveCoach As Boolean = False
            Dim booHaveThisCoach As Boolean

            ' intFormOpening picks which coaches are listed and which buttons are shown; any value
            ' other than 0 to 3 goes to GeneralError.
            If intFormOpening = 0 Then 'coming from admin menu
                'pony up list of coach
                Me.Text = strFormTitle & " - Coach"
                ' Slots 1 to 500 are scanned; slot 0 is never listed.
                For intCoach = 1 To 500

                    If udtCoach(intCoach).booUse Then
                        Dim clsList As New ListBoxClass
                        clsList.intNumber = intCoach
                        ' A hired coach shows his team name after a dash and a free one shows
                        ' "-Available", the same text txtName_Leave rebuilds.
                        If udtCoach(intCoach).intTeam <> 0 Then
                            clsList.strName = udtCoach(intCoach).strName _
                                              & "-" & udtTeam(udtCoach(intCoach).intTeam).strName
                        Else
                            clsList.strName = udtCoach(intCoach).strName & "-Available"
                        End If
                        lstCoach.Items.Add(clsList)
                        clsList = Nothing
                    End If
                Next
                ' Mode 0 leaves the flag False, so the hire button starts disabled.
                booHaveCoach = False
            ElseIf intFormOpening = 1 Then 'coming from free agent for team
                'pony up list of available coach
                Me.Text = strFormTitle & " - " _
                          & udtTeam(intTeamSelect).strName & " - Coach"
                For intCoach = 1 To 500
                    ' Mode 1 lists free coaches; these do not raise booHaveCoach.
                    If udtCoach(intCoach).booUse And udtCoach(intCoach).intTeam = 0 Then
                        Dim clsList As New ListBoxClass
                        clsList.intNumber = intCoach
                        clsList.strName = udtCoach(intCoach).strName & "-Available"
                        lstCoach.Items.Add(clsList)
                        clsList = Nothing
                    ElseIf udtCoach(intCoach).booUse And udtCoach(intCoach).intTeam <> 0 And FullSTHS Then 'gp mode
                        ' When FullSTHS is set, a hired coach is also listed unless a used team in
                        ' slots 1 to 100 has him as its intCoachID. That leaves coaches linked
                        ' only through their own intTeam, such as a farm coach.
                        booHaveThisCoach = False
                        For intTeam = 1 To 100
                            If udtTeam(intTeam).booUse Then
                                If udtTeam(intTeam).intCoachID = udtCoach(intCoach).intNumber Then
                                    booHaveThisCoach = True
                                    Exit For
                                End If
                            End If
                        Next
                        If Not booHaveThisCoach Then
                            Dim clsList As New ListBoxClass
                            clsList.intNumber = intCoach
                            clsList.strName = udtCoach(intCoach).strName _
                                     & "-" & udtTeam(udtCoach(intCoach).intTeam).strName
                            lstCoach.Items.Add(clsList)
                            clsList = Nothing
                            ' In mode 1 only this branch sets booHaveCoach.
                            booHaveCoach = True
                        End If
                    End If
                Next
            ElseIf intFormOpening = 2 Then 'coming from free agent for team farm
                'pony up list of available coach
                Me.Text = strFormTitle & " - " _
                          & udtTeam(intTeamSelect).udtFarm.strName & " - Coach"
                For intCoach = 1 To 500
                    ' Mode 2 lists only free coaches, and each one raises booHaveCoach.
                    If udtCoach(intCoach).booUse And udtCoach(intCoach).intTeam = 0 Then
                        Dim clsList As New ListBoxClass
                        clsList.intNumber = intCoach
                        clsList.strName = udtCoach(intCoach).strName & "-Available"
                        lstCoach.Items.Add(clsList)
                        clsList = Nothing
                        booHaveCoach = True
                    End If
                Next
            ElseIf intFormOpening = 3 Then
                'pony up list of coach
                Me.Text = strFormTitle & " - Coach"
                For intCoach = 1 To 500

                    If udtCoach(intCoach).booUse Then
                        Dim clsList As New ListBoxClass
                        clsList.intNumber = intCoach
                        ' Mode 3 lists every used coach by plain name, without a suffix.
                        clsList.strName = udtCoach(intCoach).strName
                        lstCoach.Items.Add(clsList)
                        clsList = Nothing
                        booHaveCoach = True
                    End If
                Next
                ' Salary and contract start locked in mode 3; ShowCoach locks them again on each
                ' selection.
                txtSalary.Enabled = False
                txtContract.Enabled = False
            Else
                ' GeneralError reports an unexpected intFormOpening, and the list stays empty.
                Call GeneralError()
            End If

            'set the label correctly
            If intFormOpening = 1 Then
                ' Modes 1 to 3 hide erase and new and show the hire button; mode 0 keeps the
                ' buttons as the designer set them.
                lblCoach.Text = "Available Coach for " & udtTeam(intTeamSelect).strName
                cmdErase.Visible = False
                cmdNew.Visible = False
                cmdHireCoach.Visible = True
            ElseIf intFormOpening = 2 Then
                lblCoach.Text = "Available Coach for " & udtTeam(intTeamSelect).udtFarm.strName
                cmdErase.Visible = False
                cmdNew.Visible = False
                cmdHireCoach.Visible = True
            ElseIf intFormOpening = 3 Then
                lblCoach.Text = "Available Coach"
                cmdErase.Visible = False
                cmdNew.Visible = False
                cmdHireCoach.Visible = True
            End If

            ' If no listed coach raised the flag, the hire button starts disabled; ShowCoach
            ' enables it again once a row is selected.
            If Not booHaveCoach Then
                cmdHireCoach.Enabled = False
            End If


        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : frmCoach_FormClosed
    ' Created   : 8/7/2013
    ' Purpose   : Coach form close
    '---------------------------------------------------------------------------------------
    Private Sub frmCoach_FormClosed(ByVal eventSender As Object, _
                                    ByVal eventArgs As FormClosedEventArgs) _
                                    Handles Me.FormClosed

        Try
            ' Hides the form and returns control to the form that opened it: frmMain for the admin
            ' list, frmTeam for team or farm hiring, and no other form for mode 3.
            If intFormOpening = 0 Then
                Me.Hide()
                frmMain.Show()
                frmMain.BringToFront()
            ElseIf intFormOpening = 1 Or intFormOpening = 2 Then
                Me.Hide()
                frmTeam.Show()
                frmTeam.BringToFront()
            ElseIf intFormOpening = 3 Then
                Me.Hide()
            Else
                Call GeneralError()
            End If

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : cmdExit_Click
    ' Created   : 8/7/2013
    ' Purpose   : Close frmCoach
    '---------------------------------------------------------------------------------------
    Private Sub cmdExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
            Handles cmdExit.Click

        ' Closing raises FormClosed, which hands control back to the opening form.
        Me.Close()

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : lstCoach_SelectedIndexChanged
    ' Created   : 8/7/2013
    ' Purpose   : Show coach info
    '---------------------------------------------------------------------------------------
    Private Sub lstCoach_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
                Handles lstCoach.SelectedIndexChanged
        ' Every selection change, including to -1, refreshes the boxes through ShowCoach.
        Call ShowCoach()
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : ShowCoach
    ' Created   : 8/7/2013
    ' Purpose   : Show coach info
    '---------------------------------------------------------------------------------------
    Private Sub ShowCoach()

        Try
            Dim txtStats() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")

            lstCoach.Focus()
            ' Because of this reset, selecting any row during entry drops the unsaved new coach
            ' without writing him.
            booNewCoach = False
            cmdNew.Text = "New Coach"
            cmdErase.Enabled = True
            cmdHireCoach.Enabled = True 'has to put true because ShowCoach is before clicking cmdHireCoach. check in cmdNew

            Dim intStatsIndex As Short
            Dim clsList As New ListBoxClass
            ' With no selection, intCoachSelect and the boxes keep their last values; only the
            ' mode and buttons are reset.
            If lstCoach.SelectedItem Is Nothing Then Exit Sub
            clsList = lstCoach.SelectedItem
            ' This is the only place intCoachSelect changes, so the Leave handlers always write to
            ' the coach shown last.
            intCoachSelect = clsList.intNumber
            clsList = Nothing

            txtName.Text = udtCoach(intCoachSelect).strName
            ' Option Strict Off converts the numbers to text implicitly.
            txtAge.Text = udtCoach(intCoachSelect).intAge
            txtCountry.Text = udtCoach(intCoachSelect).strCountry
            txtSalary.Text = udtCoach(intCoachSelect).lngSalary
            txtContract.Text = udtCoach(intCoachSelect).intContract

            For intStatsIndex = 1 To 7 'number of attributes
                txtStats(intStatsIndex).Text = udtCoach(intCoachSelect).intStats(intStatsIndex)
            Next

            ' Mode 0 makes every field editable; the other modes lock them.
            If intFormOpening = 0 Then
                txtName.Enabled = True
                txtCountry.Enabled = True
                txtAge.Enabled = True
                txtContract.Enabled = True
                txtSalary.Enabled = True
                For intStatsIndex = 1 To 7 '7 = number of attributes
                    txtStats(intStatsIndex).Enabled = True
                Next
                cmdErase.Enabled = True
            Else
                txtName.Enabled = False
                txtCountry.Enabled = False
                txtAge.Enabled = False
                txtContract.Enabled = False
                txtSalary.Enabled = False
                If intFormOpening = 1 Or intFormOpening = 2 Then
                    ' Under FullSTHS, modes 1 and 2 unlock salary and contract so the terms can be
                    ' set before hiring; the Leave handlers write them straight to the coach
                    ' record.
                    If FullSTHS Then 'gp mode
                        txtContract.Enabled = True
                        txtSalary.Enabled = True
                    End If
                End If
                For intStatsIndex = 1 To 7 '7 = number of attributes
                    txtStats(intStatsIndex).Enabled = False
                Next
                ' Erase is allowed only in mode 0.
                cmdErase.Enabled = False
            End If

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : txtContract_Leave
    ' Created   : 8/7/2013
    ' Purpose   : check the txtContract input is valid
    '---------------------------------------------------------------------------------------
    Private Sub txtContract_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
                Handles txtContract.Leave

        Try
            Dim strInput As String
            Dim enuValueType As InputType
            Dim booExpected As Boolean
            Dim booUnExpected As Boolean
            Dim intContract As Short

            ' An empty box is ignored, so clearing it keeps the stored contract.
            If Len(txtContract.Text) = 0 Then Exit Sub

            booExpected = False
            booUnExpected = False

            'only accept positive integer
            enuValueType = InputType.NumberOnly
            ' CheckInput with NumberOnly rejects other characters. On failure, focus returns to
            ' the box and nothing is stored.
            strInput = txtContract.Text
            If Not CheckInput(strInput, enuValueType, booExpected, booUnExpected) Then
                txtContract.Focus()
                Exit Sub
            End If

            ' During new-coach entry intCoachSelect still points at the coach shown before, so
            ' writing here would change him; cmdNew_Click stores the value instead.
            If booNewCoach Then Exit Sub
            If Len(txtContract.Text) = 0 Then Exit Sub

            ' Implicit conversion from String to Short; text outside the Short range raises an
            ' exception that goes to CatchError with nothing stored.
            intContract = txtContract.Text

            ' With a league maximum of 5, entering 8 stores 5 and shows 5 in the box.
            If intContract > udtLeague.intMaxContractDuration Then
                intContract = udtLeague.intMaxContractDuration
            End If
            ' Values below 1 become 0, which cmdHireCoach_Click treats as no valid contract.
            If intContract < 1 Then
                intContract = 0
            End If
            ' The box is rewritten so it shows the capped value.
            txtContract.Text = intContract
            udtCoach(intCoachSelect).intContract = intContract

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : txtName_Leave
    ' Created   : 8/7/2013
    ' Purpose   : check the txtName input is valid
    '---------------------------------------------------------------------------------------
    Private Sub txtName_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
                Handles txtName.Leave

        Try
            Dim strInput As String
            Dim enuValueType As InputType
            Dim booExpected As Boolean
            Dim booUnExpected As Boolean


            If Len(txtName.Text) = 0 Then Exit Sub

            booExpected = False
            booUnExpected = False

            'string only
            enuValueType = InputType.LetterNumberOnly
            ' LetterNumberOnly limits the name to the letters and digits CheckInput accepts.
            strInput = txtName.Text
            If Not CheckInput(strInput, enuValueType, booExpected, booUnExpected) Then
                txtName.Focus()
                Exit Sub
            End If

            If booNewCoach Then Exit Sub

            ' The new name is stored before the list text is rebuilt from it.
            udtCoach(intCoachSelect).strName = txtName.Text

            Dim clsList As New ListBoxClass
            If lstCoach.SelectedItem Is Nothing Then Exit Sub
            clsList = lstCoach.SelectedItem
            ' Rebuilds the row text with the same suffix rule as Load, so the row matches the new
            ' name.
            If udtCoach(intCoachSelect).intTeam <> 0 Then
                clsList.strName = udtCoach(intCoachSelect).strName _
                     & "-" & udtTeam(udtCoach(intCoachSelect).intTeam).strName
            Else
                clsList.strName = udtCoach(intCoachSelect).strName & "-Available"
            End If
            lstCoach.DisplayMember = clsList.strName
            clsList = Nothing

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : txtAge_Leave
    ' Created   : 8/7/2013
    ' Purpose   : check the txtAge input is valid
    '---------------------------------------------------------------------------------------
    Private Sub txtAge_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
                Handles txtAge.Leave

        Try
            Dim strInput As String
            Dim enuValueType As InputType
            Dim booExpected As Boolean
            Dim booUnExpected As Boolean

            If Len(txtAge.Text) = 0 Then Exit Sub

            booExpected = False
            booUnExpected = False

            'positive integer, 0 = integer
            enuValueType = InputType.NumberOnly
            strInput = txtAge.Text
            If Not CheckInput(strInput, enuValueType, booExpected, booUnExpected) Then
                txtAge.Focus()
                Exit Sub
            End If

            If booNewCoach Then Exit Sub
            If Len(txtAge.Text) = 0 Then Exit Sub

            ' CShort raises an exception for values outside the Short range, which goes to
            ' CatchError with nothing stored; no other upper limit applies.
            udtCoach(intCoachSelect).intAge = CShort(txtAge.Text)

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : txtCountry_Leave
    ' Created   : 8/7/2013
    ' Purpose   : check the txtCountry input is valid
    '---------------------------------------------------------------------------------------
    Private Sub txtCountry_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
                Handles txtCountry.Leave

        Try
            Dim strInput As String
            Dim enuValueType As InputType
            Dim booExpected As Boolean
            Dim booUnExpected As Boolean


            If Len(txtCountry.Text) = 0 Then Exit Sub

            booExpected = False
            booUnExpected = False

            'string only
            enuValueType = InputType.LetterOnly
            ' LetterOnly rejects digits and other characters.
            strInput = txtCountry.Text
            If Not CheckInput(strInput, enuValueType, booExpected, booUnExpected) Then
                txtCountry.Focus()
                Exit Sub
            End If

            If booNewCoach Then Exit Sub
            If Len(txtCountry.Text) = 0 Then Exit Sub

            ' Only the first three characters are stored; for example "Canada" becomes "Can",
            ' while the box keeps the full text until ShowCoach reloads it.
            udtCoach(intCoachSelect).strCountry = Strings.Left(txtCountry.Text, 3)

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : txtSalary_Leave
    ' Created   : 8/7/2013
    ' Purpose   : check the txtSalary input is valid
    '---------------------------------------------------------------------------------------
    Private Sub txtSalary_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
                Handles txtSalary.Leave

        Try
            Dim strInput As String
            Dim enuValueType As InputType
            Dim booExpected As Boolean
            Dim booUnExpected As Boolean
            Dim lngSalary As UInteger

            If Len(txtSalary.Text) = 0 Then Exit Sub

            booExpected = False
            booUnExpected = False

            'only accept positive integer
            enuValueType = InputType.NumberOnly
            strInput = txtSalary.Text
            If Not CheckInput(strInput, enuValueType, booExpected, booUnExpected) Then
                txtSalary.Focus()
                Exit Sub
            End If

            If booNewCoach Then Exit Sub
            If Len(txtSalary.Text) = 0 Then Exit Sub

            ' Implicit conversion to UInteger; text outside that range raises an exception that
            ' goes to CatchError with nothing stored.
            lngSalary = txtSalary.Text

            If lngSalary > udtLeague.lngMaxSalary Then
                ' With a league cap of 900000, an entry of 1200000 is stored and shown as 900000.
                lngSalary = udtLeague.lngMaxSalary
            End If
            If lngSalary < 0 Then
                lngSalary = 0
            End If
            ' The box is rewritten so it shows the capped value.
            txtSalary.Text = lngSalary
            udtCoach(intCoachSelect).lngSalary = lngSalary

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : txtStats_Leave
    ' Purpose   : check the txtStats1 to txtStats7 input is valid
    '---------------------------------------------------------------------------------------
    Private Sub txtStats_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
                Handles txtStats1.Leave, txtStats2.Leave, txtStats3.Leave, txtStats4.Leave, _
                        txtStats5.Leave, txtStats6.Leave, txtStats7.Leave

        Try
            Dim txtStats() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
            ' All seven boxes share this handler. The sender's position in the control array is
            ' used directly as the intStats index, matching the 1-to-7 loops elsewhere.
            Dim intStatsIndex As Short = Array.IndexOf(txtStats, eventSender)

            If Len(txtStats(intStatsIndex).Text) = 0 Then Exit Sub

            'positive integer
            If Not CheckInput(txtStats(intStatsIndex).Text, InputType.NumberOnly, False, False) Then
                ' On failure, focus returns to that stat box and nothing is stored.
                txtStats(intStatsIndex).Focus()
                Exit Sub
            End If

            ' Same guard as the other Leave handlers: during entry cmdNew_Click saves the stats.
            If booNewCoach Then Exit Sub

            ' MaxLength 2 keeps the stat between 0 and 99; intStats stores at least 1.
            udtCoach(intCoachSelect).intStats(intStatsIndex) = CShort(txtStats(intStatsIndex).Text)

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : cmdHireCoach_Click
    ' Created   : 8/7/2013
    ' Purpose   : hire coach for team or team farm
    '             hire free agent for team or team farm
    '---------------------------------------------------------------------------------------
    Private Sub cmdHireCoach_Click(ByVal sender As Object, ByVal e As EventArgs) _
                  Handles cmdHireCoach.Click

        Try
            ' A contract of 0, which txtContract_Leave produces for values below 1, blocks hiring
            ' in every mode before any question is asked.
            If udtCoach(intCoachSelect).intContract = 0 Then
                Call MsgE(udtCoach(intCoachSelect).strName & " does not have a valid contract.",
                          MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Mode 1 hires for the team intTeamSelect and mode 2 for its farm; mode 3 only closes
            ' the form.
            If intFormOpening = 1 Then

                intMsgBox = MsgQ(udtTeam(intTeamSelect).strName _
                    & " wants to hire " _
                    & udtCoach(intCoachSelect).strName & " for " _
                    & udtCoach(intCoachSelect).lngSalary.ToString("C", LocalFormat) & " for " _
                    & udtCoach(intCoachSelect).intContract & " year(s)?", MessageBoxIcon.Information)

                If intMsgBox <> MsgBoxResult.Yes Then Exit Sub

                ' If the coach is already linked to a team numbered 1 to 100, that team's farm
                ' coach ID is cleared first, after a second confirmation, and the firing is
                ' written to both logs.
                If udtCoach(intCoachSelect).intTeam > 0 And udtCoach(intCoachSelect).intTeam <= 100 Then
                    intMsgBox = MsgQ(udtCoach(intCoachSelect).strName & " is hired by " _
                        & udtTeam(udtCoach(intCoachSelect).intTeam).strName _
                        & " Farm! Are you sure you want to hired this coach?", MessageBoxIcon.Information)
                    If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    udtTeam(udtCoach(intCoachSelect).intTeam).udtFarm.intCoachID = 0
                    Call Transaction(udtTeam(udtCoach(intCoachSelect).intTeam).udtFarm.strName _
                                & " fired " _
                                & udtCoach(intCoachSelect).strName & ".", _
                          TransactionType.Team)
                    Call GMTeamTransaction(udtCoach(intCoachSelect).intTeam, udtTeam(udtCoach(intCoachSelect).intTeam).udtFarm.strName _
                                & " fired " _
                                & udtCoach(intCoachSelect).strName & ".")
                End If

                ' The team's current coach is released by setting his intTeam to 0, after logging
                ' the firing; this uses the old intCoachID before it is overwritten below.
                If udtTeam(intTeamSelect).intCoachID <> 0 Then
                    Call Transaction(udtTeam(intTeamSelect).strName _
                                & " fired " _
                                & udtCoach(udtTeam(intTeamSelect).intCoachID).strName & ".", _
                          TransactionType.Team)
                    Call GMTeamTransaction(intTeamSelect, udtTeam(intTeamSelect).strName _
                                & " fired " _
                                & udtCoach(udtTeam(intTeamSelect).intCoachID).strName & ".")

                    udtCoach(udtTeam(intTeamSelect).intCoachID).intTeam = 0
                End If

                ' Both links are set together, coach to team and team to coach, so Load and
                ' ShowCoach see the same pairing.
                udtCoach(intCoachSelect).intTeam = intTeamSelect
                udtTeam(intTeamSelect).intCoachID = udtCoach(intCoachSelect).intNumber

                Call MsgI(udtTeam(intTeamSelect).strName _
                    & " successfully hires " _
                    & udtCoach(intCoachSelect).strName & ".", MessageBoxIcon.Information)
                ' Each event is written twice: to the general transaction log and, through
                ' GMTeamTransaction, to the team's own list.
                Call Transaction(udtTeam(intTeamSelect).strName _
                    & " hired " _
                    & udtCoach(intCoachSelect).strName & " for " _
                    & udtCoach(intCoachSelect).lngSalary.ToString("C", LocalFormat) & " for " _
                    & udtCoach(intCoachSelect).intContract & " year(s).", TransactionType.Team)
                Call GMTeamTransaction(intTeamSelect, udtTeam(intTeamSelect).strName _
                    & " hired " _
                    & udtCoach(intCoachSelect).strName & " for " _
                    & udtCoach(intCoachSelect).lngSalary.ToString("C", LocalFormat) & " for " _
                    & udtCoach(intCoachSelect).intContract & " year(s).")

                'MoraleImpact
                Call CoachMoraleImpact(intTeamSelect, True) 'True because main team

                ' frmTeam, shown again when this form closes, gets the new coach's name and an
                ' enabled fire button without reloading.
                frmTeam.lblCoach.Text = udtCoach(intCoachSelect).strName
                frmTeam.cmdFirePro.Enabled = True
            ElseIf intFormOpening = 2 Then

                intMsgBox = MsgQ(udtTeam(intTeamSelect).udtFarm.strName _
                    & " wants to hire " _
                    & udtCoach(intCoachSelect).strName & " for " _
                    & udtCoach(intCoachSelect).lngSalary.ToString("C", LocalFormat) & " for " _
                    & udtCoach(intCoachSelect).intContract & " year(s)?", MessageBoxIcon.Information)

                If intMsgBox <> MsgBoxResult.Yes Then Exit Sub

                ' The farm's previous coach is released first. His intTeam is cleared before the
                ' log text is built, but the name lookup uses the farm's old coach ID, which is
                ' still set.
                If udtTeam(intTeamSelect).udtFarm.intCoachID <> 0 Then
                    udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).intTeam = 0
                    Call Transaction(udtTeam(intTeamSelect).udtFarm.strName _
                                     & " fired " _
                                     & udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).strName & ".", _
                                     TransactionType.Team)
                    Call GMTeamTransaction(intTeamSelect, udtTeam(intTeamSelect).udtFarm.strName _
                                     & " fired " _
                                     & udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).strName & ".")
                End If

                ' Same two-way link as for the main team, but stored in the farm's coach ID.
                udtCoach(intCoachSelect).intTeam = intTeamSelect
                udtTeam(intTeamSelect).udtFarm.intCoachID = udtCoach(intCoachSelect).intNumber

                Call MsgI(udtTeam(intTeamSelect).udtFarm.strName _
                    & " successfully hires " _
                    & udtCoach(intCoachSelect).strName & ".", MessageBoxIcon.Information)
                Call Transaction(udtTeam(intTeamSelect).udtFarm.strName _
                    & " hired " _
                    & udtCoach(intCoachSelect).strName & " for " _
                    & udtCoach(intCoachSelect).lngSalary.ToString("C", LocalFormat) & " for " _
                    & udtCoach(intCoachSelect).intContract & " year(s).", TransactionType.Team)
                Call GMTeamTransaction(intTeamSelect, udtTeam(intTeamSelect).udtFarm.strName _
                    & " hired " _
                    & udtCoach(intCoachSelect).strName & " for " _
                    & udtCoach(intCoachSelect).lngSalary.ToString("C", LocalFormat) & " for " _
                    & udtCoach(intCoachSelect).intContract & " year(s).")

                'MoraleImpact
                Call CoachMoraleImpact(intTeamSelect, False) 'False because not main team

                ' Updates the farm coach label and fire button on frmTeam.
                frmTeam.lblFarmCoach.Text = udtCoach(intCoachSelect).strName
                frmTeam.cmdFireFarm.Enabled = True
            ElseIf intFormOpening = 3 Then
            Else
                ' An unexpected mode is reported and the form stays open.
                Call GeneralError()
                Exit Sub
            End If

            ' Closing runs FormClosed, which returns to frmTeam in modes 1 and 2.
            Me.Close()

        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
End Class
