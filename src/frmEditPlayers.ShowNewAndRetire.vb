' Shows, edits, creates and retires the skater and goalie records held in the shared udtPlayer and
' udtGoaler arrays. One number, intPlayerSelect, picks the record: 1 to 10000 index udtPlayer
' directly, 10001 to 11000 index udtGoaler after subtracting 10000, and list entries carry the
' same number. ShowPlayer copies the selected record into the boxes under booLoad, and the Leave
' and Click handlers write single fields back into the arrays as the user edits. A new record
' takes two clicks: NewPlayer or NewGoaler reserve a free slot in intNewNumber and open blank
' boxes through StartNewRecord, then a second click checks them with SaveNewRecord and stores the
' record; while booNewPlayer or booNewGoaler is set, the field handlers leave the arrays alone.
' Retirement asks for confirmation, logs transactions, flips booRetire and relabels the list
' entry.
Partial Public Class frmEditPlayers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the star power typed for the selected skater or goalie straight into its array record
    ''' when the box loses focus, held to 0..2, so 5 is shown and stored as 2. Nothing is written
    ''' while a new record is open, since that record is stored only by its Save button.
    ''' </summary>
    Private Sub txtStarPower_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStarPower.Leave
        Try
            If booNewPlayer = True Or booNewGoaler = True Then Exit Sub
            ' An empty box is not stored; ShowPlayer refills every box from the record, which
            ' brings back the previous value.
            If Len(txtStarPower.Text) = 0 Then
                ShowPlayer()
                Exit Sub
            End If

            ' A refused entry sends the focus back, so the user must correct it before leaving the
            ' box.
            If Not CheckInput(txtStarPower.Text, InputType.NumberOnly, False, False) Then
                txtStarPower.Focus()
            Else
                ' The box text itself is rewritten, so the clamped value is both what the user
                ' sees and what the store below converts. A number too large for a Short makes
                ' CShort throw, and the Catch reports it.
                If CShort(txtStarPower.Text) > 2 Then txtStarPower.Text = CStr(2)
                If CShort(txtStarPower.Text) < 0 Then txtStarPower.Text = CStr(0)
                ' The selection number picks the array, e.g. 10003 is goalie slot 3.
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

    ''' <summary>
    ''' Recomputes the selected record's average salary with CalculatePlayerAverageSalary and shows
    ''' the result, which is kept in salary year 0.
    ''' </summary>
    Private Sub cmdCalculateCap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculateCap.Click
        ' The range check comes first, so CalculatePlayerAverageSalary only receives a number that
        ' maps to a skater or goalie slot.
        If intPlayerSelect <= 0 Or intPlayerSelect > 11000 Then
            GeneralError()
            Exit Sub
        End If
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
        ' The form is hidden rather than closed, so the selection and its boxes are kept while
        ' frmHeaderFooter is shown.
        strHF = "P"
        Me.Hide()
        frmHeaderFooter.Show()
    End Sub

    ''' <summary>
    ''' Toggles retirement of the selected skater or goalie. Retiring takes up to three Yes/No
    ''' prompts (an in-season warning, a confirmation, and one more when the record is on a team),
    ''' and any answer other than Yes leaves everything unchanged; ending a retirement takes one
    ''' prompt. The selected list entry's name is then updated to match.
    ''' </summary>
    Private Sub cmdRetire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRetire.Click
        Dim strPlayer As String
        Dim intPlayer As Integer
        ' booRetired ends True only on the path that ends a retirement, and it picks the
        ' relabelling done at the end.
        Dim booRetired As Boolean

        Try
            strPlayer = ""
            intPlayer = lstPlayer.SelectedIndex

            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                If udtPlayer(intPlayerSelect).booRetire = False Then
                    ' The stats warning is asked only while the league is not in its off-season.
                    If udtLeague.booOffSeason = False Then
                        intMsgBox = MsgQ("If you retire a player during the season or playoff, his stats for the current year will be deleted. Do you want to continue?", MessageBoxIcon.Information)
                        If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    End If

                    intMsgBox = MsgQ("Are you sure you want to retire " & udtPlayer(intPlayerSelect).strName & "?", MessageBoxIcon.Information)
                    If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    ' intMsgBox is shared, so it is set back to No once the answer has been used.
                    intMsgBox = MsgBoxResult.No
                    ' intTeam 0 means the skater is on no team, so only the general transaction
                    ' log entry is written.
                    If udtPlayer(intPlayerSelect).intTeam <> 0 Then
                        intMsgBox = MsgQ(udtPlayer(intPlayerSelect).strName & " is assigned to " & udtTeam(udtPlayer(intPlayerSelect).intTeam).strName & "! Do you want retire the player?", MessageBoxIcon.Information)
                        If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                        ' Both log entries reach the team's name through intTeam, so they are
                        ' written before ResetPlayerStat and RemovePlayerFromTeam run on the
                        ' record.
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
                    ' With retired players hidden, the list is reloaded so the newly retired one
                    ' drops out of it.
                    If chkHideRetiredPlayers.CheckState = CheckState.Checked Then LoadPlayers()
                Else
                    ' Ending a retirement only clears booRetire and logs it; the record's name is
                    ' kept so the list entry can be relabelled without the suffix.
                    intMsgBox = MsgQ("Are you sure you end " & udtPlayer(intPlayerSelect).strName & " retirement? The players rating need to be recreated. They are currently all at 0.", MessageBoxIcon.Information)
                    If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
                    udtPlayer(intPlayerSelect).booRetire = False
                    intMsgBox = MsgBoxResult.No
                    Transaction(udtPlayer(intPlayerSelect).strName & " ended is retirement.", TransactionType.Players)
                    strPlayer = udtPlayer(intPlayerSelect).strName
                    booRetired = True
                End If
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                ' Same sequence as the skater branch, on goalie slot intPlayerSelect - 10000.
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
                GeneralError()
                Exit Sub
            End If

            ' After a retirement, RetirePlayer is called with the selection number and the
            ' selected entry gets " (Retired)" after its name, e.g. "Name" becomes "Name
            ' (Retired)".
            If booRetired = False Then
                RetirePlayer(intPlayerSelect)
                Dim udtListbox As New ListBoxClass

                ' With no selected entry there is nothing to relabel and the handler ends.
                If lstPlayer.SelectedItem Is Nothing Then Exit Sub
                udtListbox = lstPlayer.SelectedItem
                udtListbox.strName = udtListbox.strName & " (Retired)"
                lstPlayer.DisplayMember = udtListbox.strName
                udtListbox = Nothing
            Else
                ' After ending a retirement, the entry's name is set back to the stored name,
                ' which drops the suffix.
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
    ''' <summary>
    ''' Shows the skater or goalie selected in the list in every box; intPlayerSelect takes his number
    ''' (goalies are 10000 + index). With no selection the boxes stay empty.
    ''' </summary>
    Sub ShowPlayer()
        Dim A As Short
        Dim intStatCount As Short
        Dim booSeason As Boolean
        ' Declared as Object so one With block can read the same-named fields of either a skater
        ' or a goalie record through late binding.
        Dim objPlayer As Object
        Try
            Dim txtStatTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
            Dim txtSalaryTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtSalary", "")
            Dim udtListbox As ListBoxClass

            ' The boxes are cleared first, so nothing from the previously shown record remains in
            ' them.
            Clean()
            If lstPlayer.SelectedItem Is Nothing Then Exit Sub
            udtListbox = lstPlayer.SelectedItem
            ' intPlayerSelect is the shared selection that every Leave and Click handler uses to
            ' find the record it writes.
            intPlayerSelect = udtListbox.intNumber

            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                objPlayer = udtPlayer(intPlayerSelect)
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                objPlayer = udtGoaler(intPlayerSelect - 10000)
            Else
                GeneralError()
                Exit Sub
            End If

            ' booLoad keeps the change handlers from acting on the values being shown.
            booLoad = True
            ' ShowStatBoxes sets the rating labels and visibility for this kind of record and
            ' returns how many rating boxes to fill.
            intStatCount = ShowStatBoxes(intPlayerSelect > 10000)
            With objPlayer
                txtName.Text = .strName
                If .intTeam <> 0 Then txtTeam.Text = udtTeam(.intTeam).strName
                txtCountry.Text = .strCountry
                AgeDate.Value = .intAgeDate
                txtAge.Text = CStr(AgeFromDate(.intAgeDate))
                txtWeight.Text = CStr(.intWeight)
                txtHeight.Text = CStr(.intHeight)
                txtStarPower.Text = CStr(.intStarPower)
                txtContract.Text = CStr(.intContract)
                ' All salary years 0 to 10 are shown, whatever the contract length.
                For A = 0 To 10
                    txtSalaryTemp(A).Text = CStr(.lngSalary(A))
                Next A
                txtCondition.Text = FormatNumber(.sngCondition, 2)
                txtInjury.Text = .strInjury
                txtSuspension.Text = CStr(.intSuspension)
                txtURLLink.Text = .strURLLink
                txtNHLID.Text = .strNHLID
                txtDraftYear.Text = CStr(.intDraftYear)
                txtDraftOverallPick.Text = CStr(.intDraftOverallPick)
                chkRookie.Checked = .booRookie
                chkNoTrade.Checked = .booNoTrade
                chkForceWaiver.Checked = .booForceWaiver
                chkExcludefromPayroll.Checked = .booExcludeFromPayroll
                chkProSalaryInFarm.Checked = .booProSalaryinFarm
                chkNoApplyRerate.Checked = .booNoApplyRerate
                chkCanPlayPro.Checked = .booCanPlayPro
                chkCanPlayFarm.Checked = .booCanPlayFarm
                For A = 1 To intStatCount
                    txtStatTemp(A).Text = CStr(.intStats(A))
                Next A
            End With
            ' The Overall box sits right after the last rating, at index count + 1, and its value
            ' is computed by Overall rather than read from the record.
            If udtLeague.booShowOverall Then txtStatTemp(intStatCount + 1).Text = CStr(Overall(intPlayerSelect))

            ' Positions exist only for skaters; for a goalie the four position boxes are not set
            ' here.
            If intPlayerSelect <= 10000 Then
                chkC.Checked = udtPlayer(intPlayerSelect).booPos(1)
                chkLW.Checked = udtPlayer(intPlayerSelect).booPos(2)
                chkRW.Checked = udtPlayer(intPlayerSelect).booPos(3)
                chkD.Checked = udtPlayer(intPlayerSelect).booPos(4)
            End If

            ' A skater shown from another form is the only one listed, so his season lines (Pro and
            ' Farm, this season) take the place of the list.
            booSeason = (intFormOpening = 1 Or intFormOpening = 4 Or intFormOpening = 5) And intPlayerSelect <= 10000
            lstPlayer.Visible = Not booSeason
            ' Every season caption and value shares the one visibility flag, so they appear or
            ' vanish together.
            For Each lblSeason As Label In New Label() {Label22, Label23, Label24, Label25, Label26, Label27, Label28, Label29, Label30, Label31, Label32, Label33, _
                lblProGP, lblProG, lblProA, lblProP, lblProPlusMinus, lblProPIM, lblProHIT, lblProSHT, lblProSHTPCT, lblProSB, lblProMP, _
                lblFarmGP, lblFarmG, lblFarmA, lblFarmP, lblFarmPlusMinus, lblFarmPIM, lblFarmHIT, lblFarmSHT, lblFarmSHTPCT, lblFarmSB, lblFarmMP}
                lblSeason.Visible = booSeason
            Next
            If booSeason Then
                With udtPlayer(intPlayerSelect)
                    lblProGP.Text = CStr(.intProGP(0))
                    lblProG.Text = CStr(.intProG(0))
                    lblProA.Text = CStr(.intProA(0))
                    ' Points are goals plus assists, e.g. 12 goals and 20 assists show 32.
                    lblProP.Text = CStr(.intProG(0) + .intProA(0))
                    lblProPlusMinus.Text = CStr(.intProPlusMinus(0))
                    lblProPIM.Text = CStr(.intProPim(0))
                    lblProHIT.Text = CStr(.intProHits(0))
                    lblProSHT.Text = CStr(.intProShots(0))
                    ' Shooting percentage is goals over shots times 100 to one decimal, e.g. 6
                    ' goals on 40 shots gives 15.0; with no shots "0" is shown, since 0 / 0 would
                    ' give NaN.
                    If .intProShots(0) > 0 Then lblProSHTPCT.Text = FormatNumber(.intProG(0) / .intProShots(0) * 100, 1) Else lblProSHTPCT.Text = "0"
                    lblProSB.Text = CStr(.intProShotsBlock(0))
                    lblProMP.Text = CStr(.lngProMinutePlay(0))
                    lblFarmGP.Text = CStr(.intFarmGp(0))
                    lblFarmG.Text = CStr(.intFarmG(0))
                    lblFarmA.Text = CStr(.intFarmA(0))
                    lblFarmP.Text = CStr(.intFarmG(0) + .intFarmA(0))
                    lblFarmPlusMinus.Text = CStr(.intFarmPlusMinus(0))
                    lblFarmPIM.Text = CStr(.intFarmPim(0))
                    lblFarmHIT.Text = CStr(.intFarmHits(0))
                    lblFarmSHT.Text = CStr(.intFarmShots(0))
                    If .intFarmShots(0) > 0 Then lblFarmSHTPCT.Text = FormatNumber(.intFarmG(0) / .intFarmShots(0) * 100, 1) Else lblFarmSHTPCT.Text = "0"
                    lblFarmSB.Text = CStr(.intFarmShotsBlock(0))
                    lblFarmMP.Text = CStr(.lngFarmMinutePlay(0))
                End With
            End If
            ' booLoad is cleared only after every box is filled, so the handlers act again only on
            ' the user's own edits.
            booLoad = False

            ' While editing, the boxes follow the player shown: his ratings, injury and contract years.
            If chkEdit.CheckState = CheckState.Checked Then chkEdit_CheckedChanged(chkEdit, EventArgs.Empty)
        Catch ex As Exception
            ' Cleared here as well, or an error while filling would leave the change handlers
            ' switched off.
            booLoad = False
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the rating boxes of a skater or a goalie (the league's full or reduced ratings) with
    ''' their labels, and the Overall box after them when the league shows it. Returns the number of
    ''' ratings.
    ''' </summary>
    Private Function ShowStatBoxes(ByVal booGoaler As Boolean) As Short
        Dim A As Short
        Dim intRow As Short
        ' The count is set before the Try, so the caller still gets it when setting up the boxes
        ' fails.
        If booGoaler Then ShowStatBoxes = ConIntGoalerStat Else ShowStatBoxes = ConIntPlayerStat
        Try
            Dim txtStatTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
            Dim lblStatLabelTemp() As Label = ControlArrayUtils.getControlArray(Me, "lblStatLabel", "")

            ' Row 0 of strPlayerStat and strGoalerStat names the full ratings, row 1 the reduced ones.
            If udtLeague.booFullRating = False Then intRow = 1
            ' The loop runs one past the count to cover the Overall slot: boxes up to the count
            ' always show, and the one after only when the league shows Overall. With a count of
            ' 12, for instance, boxes 1 to 12 show and box 13 follows booShowOverall.
            For A = 1 To ShowStatBoxes + 1
                If booGoaler Then lblStatLabelTemp(A).Text = strGoalerStat(intRow, A) Else lblStatLabelTemp(A).Text = strPlayerStat(intRow, A)
                txtStatTemp(A).Visible = A <= ShowStatBoxes Or udtLeague.booShowOverall
                lblStatLabelTemp(A).Visible = txtStatTemp(A).Visible
            Next A
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Function

    ''' <summary>
    ''' The first click opens the boxes for a new skater in the first free slot (intNewNumber). The
    ''' next click of the same button stores the entered record and shows it. frmProspect calls it
    ''' to make the player of a prospect.
    ''' </summary>
    Public Sub NewPlayer()
        Dim A As Short
        Try
            ' The same button both opens and saves; booNewPlayer tells which click this is.
            If booNewPlayer = False Then
                ' The first slot whose booUse is False is taken, e.g. with slots 1 to 3 in use,
                ' slot 4 becomes intNewNumber.
                For A = 1 To 10000
                    If udtPlayer(A).booUse = False Then Exit For
                Next A
                ' When no slot is free the loop runs out and leaves A at 10001, the sign that the
                ' array is full.
                If A > 10000 Then
                    MsgE("There is no room left for a new player.", MessageBoxIcon.Warning)
                    Exit Sub
                End If
                intNewNumber = A
                booNewPlayer = True
                StartNewRecord(False)
                cmdNewPlayer.Text = "Save Player"
                ' The goalie button is disabled so only one new record is open at a time, since
                ' both share intNewNumber.
                cmdNewGoaler.Enabled = False
            Else
                ' Checked before anything is stored; the user stays in entry mode and can tick a
                ' position and click again.
                If chkC.Checked = False And chkLW.Checked = False And chkRW.Checked = False And chkD.Checked = False Then
                    MsgE("Player need to play at least one position", MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Dim udtNew As New TypePlayer
                ' On a refused box SaveNewRecord returns False, booNewPlayer stays True and
                ' nothing reaches udtPlayer, so the next click tries again.
                If SaveNewRecord(udtNew, ConIntPlayerStat) = False Then Exit Sub
                udtNew.booPos(1) = chkC.Checked
                udtNew.booPos(2) = chkLW.Checked
                udtNew.booPos(3) = chkRW.Checked
                udtNew.booPos(4) = chkD.Checked
                ' The record enters the shared array only here, after every check has passed.
                udtPlayer(intNewNumber) = udtNew
                ' Entry mode ends before the list entry is selected, so the display and the Leave
                ' handlers treat the slot as a stored record.
                booNewPlayer = False
                cmdNewPlayer.Text = "New Player"
                cmdNewGoaler.Enabled = True

                ' Selecting the new entry shows the stored record.
                Dim objPlayer As New ListBoxClass
                objPlayer.intNumber = intNewNumber
                objPlayer.strName = udtNew.strName
                ' Items.Add returns the new entry's index, which is selected at once.
                lstPlayer.SelectedIndex = lstPlayer.Items.Add(objPlayer)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' As NewPlayer, for a goalie: the first click opens the boxes in the first free goalie slot,
    ''' the next click stores the record and lists it as 10000 + its slot.
    ''' </summary>
    Public Sub NewGoaler()
        Dim A As Short
        Try
            If booNewGoaler = False Then
                ' Goalie slots run 1 to 1000; if none is free, A ends at 1001.
                For A = 1 To 1000
                    If udtGoaler(A).booUse = False Then Exit For
                Next A
                If A > 1000 Then
                    MsgE("There is no room left for a new goalie.", MessageBoxIcon.Warning)
                    Exit Sub
                End If
                intNewNumber = A
                booNewGoaler = True
                StartNewRecord(True)
                cmdNewGoaler.Text = "Save Goalie"
                cmdNewPlayer.Enabled = False
            Else
                ' Goalies have no position check before saving.
                Dim udtNew As New TypeGoaler
                If SaveNewRecord(udtNew, ConIntGoalerStat) = False Then Exit Sub
                udtGoaler(intNewNumber) = udtNew
                booNewGoaler = False
                cmdNewGoaler.Text = "New Goalie"
                cmdNewPlayer.Enabled = True

                Dim objGoaler As New ListBoxClass
                ' The list number adds 10000 to the slot, e.g. slot 7 is listed as 10007, which
                ' ShowPlayer and the handlers map back to udtGoaler(7).
                objGoaler.intNumber = intNewNumber + 10000S
                objGoaler.strName = udtNew.strName
                lstPlayer.SelectedIndex = lstPlayer.Items.Add(objGoaler)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the boxes and opens them for a new skater or goalie. The record starts healthy, with
    ''' no contract and no suspension, allowed to play pro and farm.
    ''' </summary>
    Private Sub StartNewRecord(ByVal booGoaler As Boolean)
        Dim A As Short
        Dim intStatCount As Short
        Try
            Dim txtStatTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
            Dim txtSalaryTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtSalary", "")

            Clean()
            ' Rating boxes up to the count returned by ShowStatBoxes open for typing; the rest, up
            ' to 18, stay closed.
            intStatCount = ShowStatBoxes(booGoaler)
            For A = 1 To 18
                txtStatTemp(A).Enabled = A <= intStatCount
            Next A
            ' All eleven salary boxes open because the contract length is not known yet;
            ' SaveNewRecord reads only those within the contract.
            For A = 0 To 10
                txtSalaryTemp(A).Enabled = True
            Next A
            For Each ctlBox As Control In New Control() {txtName, txtCountry, AgeDate, txtWeight, txtHeight, txtStarPower, txtCondition, _
                txtContract, txtSuspension, txtURLLink, txtNHLID, txtDraftYear, txtDraftOverallPick, chkCanPlayPro, chkCanPlayFarm}
                ctlBox.Enabled = True
            Next
            For Each chkBox As CheckBox In New CheckBox() {chkRookie, chkNoTrade, chkForceWaiver, chkExcludefromPayroll, chkProSalaryInFarm, chkNoApplyRerate}
                chkBox.Checked = False
                chkBox.Enabled = True
            Next
            ' Position boxes open only for a skater.
            chkC.Enabled = Not booGoaler
            chkLW.Enabled = Not booGoaler
            chkRW.Enabled = Not booGoaler
            chkD.Enabled = Not booGoaler
            txtInjury.Enabled = False
            ' The cap button stays off because the new record is not in the arrays yet and
            ' intPlayerSelect does not point to it.
            cmdCalculateCap.Enabled = False
            ' Defaults are full condition 100, and 0 for star power, contract, average salary and
            ' suspension.
            txtCondition.Text = "100"
            txtStarPower.Text = "0"
            txtContract.Text = "0"
            txtSalary0.Text = "0"
            txtSuspension.Text = "0"
            chkCanPlayPro.Checked = True
            chkCanPlayFarm.Checked = True
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the boxes of a new skater or goalie as their Leave handlers do and writes them into
    ''' its record (TypePlayer or TypeGoaler). A bad entry keeps the focus in its box and returns
    ''' False. A player made from a prospect (intFormOpening 3) joins the selected team.
    ''' </summary>
    Private Function SaveNewRecord(ByVal objRecord As Object, ByVal intStatCount As Short) As Boolean
        Dim A As Short
        Dim intContract As Short
        Try
            Dim txtStatTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
            Dim txtSalaryTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtSalary", "")

            SaveNewRecord = False
            ' Boxes are checked in a fixed order and the first bad one takes the focus; nothing is
            ' written to the record until all of them pass.
            If CheckInput(txtName.Text, InputType.LetterNumberOnly) = False Then txtName.Focus() : Exit Function
            If CheckInput(txtCountry.Text, InputType.LetterOnly) = False Then txtCountry.Focus() : Exit Function
            If CheckInput(txtCondition.Text, InputType.SingleNumber) = False Then txtCondition.Focus() : Exit Function
            For Each txtBox As TextBox In New TextBox() {txtWeight, txtHeight, txtStarPower, txtSuspension, txtContract}
                If CheckInput(txtBox.Text, InputType.NumberOnly) = False Then txtBox.Focus() : Exit Function
            Next
            For A = 1 To intStatCount
                If CheckInput(txtStatTemp(A).Text, InputType.NumberOnly) = False Then txtStatTemp(A).Focus() : Exit Function
            Next A
            ' The contract is held to the league maximum, e.g. 7 typed with a maximum of 5 keeps
            ' 5. Only the salary boxes of years 0 to that length, never past 10, are checked and
            ' stored, so a 3-year contract reads boxes 0 to 3.
            intContract = Math.Min(Val(txtContract.Text), udtLeague.intMaxContractDuration)
            For A = 0 To Math.Min(intContract, 10S)
                If CheckInput(txtSalaryTemp(A).Text, InputType.NumberOnly) = False Then txtSalaryTemp(A).Focus() : Exit Function
            Next A

            With objRecord
                .booUse = True
                .intNumber = intNewNumber
                .strName = txtName.Text
                .strCountry = txtCountry.Text
                .intAgeDate = AgeDate.Value
                .intWeight = CShort(txtWeight.Text)
                .intHeight = CShort(txtHeight.Text)
                ' Star power is capped at 2 and suspension at 99; neither has a lower bound
                ' applied here.
                .intStarPower = Math.Min(CShort(txtStarPower.Text), 2S)
                .sngCondition = CSng(txtCondition.Text)
                .intSuspension = Math.Min(CShort(txtSuspension.Text), 99S)
                .intContract = intContract
                For A = 0 To Math.Min(intContract, 10S)
                    .lngSalary(A) = CUInt(txtSalaryTemp(A).Text)
                Next A
                ' Ratings are held to 1..99, as UpdateStat does.
                For A = 1 To intStatCount
                    ' e.g. 0 becomes 1 and 140 becomes 99.
                    .intStats(A) = Math.Max(1, Math.Min(CInt(txtStatTemp(A).Text), 99))
                    ' During the season the rerate and season-start copies begin equal to the
                    ' entered ratings; in the off-season they are not set here.
                    If udtLeague.booOffSeason = False Then
                        .intStatsSeasonRerate(A) = .intStats(A)
                        .intStatsSeasonStart(A) = .intStats(A)
                    End If
                Next A
                .strURLLink = txtURLLink.Text
                .strNHLID = txtNHLID.Text
                ' Val gives 0 for an empty or non-numeric box, so the draft fields can be left
                ' blank.
                .intDraftYear = CShort(Val(txtDraftYear.Text))
                .intDraftOverallPick = CShort(Val(txtDraftOverallPick.Text))
                .booRookie = chkRookie.Checked
                .booNoTrade = chkNoTrade.Checked
                .booForceWaiver = chkForceWaiver.Checked
                .booExcludeFromPayroll = chkExcludefromPayroll.Checked
                .booProSalaryinFarm = chkProSalaryInFarm.Checked
                .booNoApplyRerate = chkNoApplyRerate.Checked
                .booCanPlayPro = chkCanPlayPro.Checked
                .booCanPlayFarm = chkCanPlayFarm.Checked
                ' Only a player made from a prospect gets a team here; otherwise intTeam is not
                ' set.
                If intFormOpening = 3 Then .intTeam = intTeamSelect
            End With
            SaveNewRecord = True
        Catch ex As Exception
            ' Any conversion failure, such as a salary too large for CUInt, ends here and the
            ' function returns False.
            CatchError(ex)
            SaveNewRecord = False
        End Try
    End Function

    ''' <summary>
    ''' Stores the salary of one contract year (0 is the average) of the selected skater or goalie
    ''' and returns the salary kept (the league minimum and maximum apply). Returns -1 for an empty
    ''' or refused entry; the caller then refocuses the box. A new record is stored by its button.
    ''' </summary>
    Function UpdateSalary(intYear As Short, strValue As String) As Integer
        Try
            If Len(strValue) = 0 Then
                UpdateSalary = -1
                Exit Function
            End If
            If Not CheckInput(strValue, InputType.NumberOnly) Then
                UpdateSalary = -1
                Exit Function
            End If
            ' While a new record is open the checked value is only returned; SaveNewRecord reads
            ' the box itself on saving.
            If booNewPlayer Or booNewGoaler Then
                UpdateSalary = CInt(strValue)
                Exit Function
            End If
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                ' The returned value is read back from the record after storing it.
                udtPlayer(intPlayerSelect).lngSalary(intYear) = CUInt(strValue)
                UpdateSalary = udtPlayer(intPlayerSelect).lngSalary(intYear)
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).lngSalary(intYear) = CUInt(strValue)
                UpdateSalary = udtGoaler(intPlayerSelect - 10000).lngSalary(intYear)
            Else
                GeneralError()
                UpdateSalary = -1
            End If
        Catch ex As Exception
            CatchError(ex)
            ' A conversion that fails, such as a number beyond the UInteger range, returns -1 like
            ' a refused entry.
            UpdateSalary = -1
        End Try
    End Function

    ''' <summary>
    ''' Gives a skater with none of the four positions (booPos 1 to 4) the center position, so that
    ''' he keeps at least one, the rule CheckPosition holds when a position is cleared.
    ''' </summary>
    Sub PlayerPositionVerification(intPlayer As Short)
        Try
            With udtPlayer(intPlayer)
                ' e.g. all four False makes booPos(1) True; with any position already set the
                ' record is unchanged.
                If .booPos(1) = False And .booPos(2) = False And .booPos(3) = False And .booPos(4) = False Then .booPos(1) = True
            End With
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets or clears the clicked position of the selected skater (booPos 1 C, 2 LW, 3 RW, 4 D).
    ''' Clearing the last one is refused by CheckPosition and the box is checked again.
    ''' </summary>
    Private Sub chkPosition_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkC.Click, chkLW.Click, chkRW.Click, chkD.Click
        Try
            ' Index 0 is Nothing, so IndexOf gives the position number directly: chkC 1, chkLW 2,
            ' chkRW 3, chkD 4.
            Dim chkPosition() As CheckBox = {Nothing, chkC, chkLW, chkRW, chkD}
            Dim intPosition As Short = Array.IndexOf(chkPosition, eventSender)

            ' New records take their positions from the boxes at save time, and while ShowPlayer
            ' fills the boxes booLoad stops the handler.
            If booNewPlayer Or booNewGoaler Then Exit Sub
            If booLoad = True Then Exit Sub

            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                ' On Click the box already shows its new state, so False means the user has just
                ' cleared this position.
                If chkPosition(intPosition).Checked = False Then
                    If CheckPosition(intPosition) = False Then
                        ' Ticking the box again keeps the screen and the record in step when the
                        ' clearing is refused.
                        chkPosition(intPosition).Checked = True
                        Exit Sub
                    End If
                End If
                udtPlayer(intPlayerSelect).booPos(intPosition) = chkPosition(intPosition).Checked
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the contract length of the selected skater or goalie, held to 0 to the league's
    ''' maximum duration, and opens the salary boxes of the contract's years as chkEdit does.
    ''' </summary>
    Private Sub txtContract_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContract.Leave
        Dim A As Short
        Try
            Dim txtSalaryTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtSalary", "")

            If booNewPlayer Or booNewGoaler Then Exit Sub
            ' An empty box is not stored; ShowPlayer refills it from the record.
            If Len(txtContract.Text) = 0 Then
                ShowPlayer()
                Exit Sub
            End If
            If Not CheckInput(txtContract.Text, InputType.NumberOnly, False, False) Then
                txtContract.Focus()
                Exit Sub
            End If

            ' The box shows the length kept, e.g. 9 becomes 5 when the maximum is 5 years.
            If Val(txtContract.Text) > udtLeague.intMaxContractDuration Then txtContract.Text = CStr(udtLeague.intMaxContractDuration)
            If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
                ' The clamped box text is what gets stored, as a Short.
                udtPlayer(intPlayerSelect).intContract = CShort(txtContract.Text)
            ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
                udtGoaler(intPlayerSelect - 10000).intContract = CShort(txtContract.Text)
            Else
                GeneralError()
                Exit Sub
            End If

            ' Boxes 1 to the contract's years (10 at most) open, and box 0 goes with box 1.
            For A = 1 To 10
                ' e.g. a 3-year contract opens boxes 1 to 3 and closes 4 to 10; with 0 years every
                ' box closes, box 0 included.
                txtSalaryTemp(A).Enabled = A <= CShort(txtContract.Text)
            Next A
            txtSalaryTemp(0).Enabled = txtSalaryTemp(1).Enabled
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
End Class
