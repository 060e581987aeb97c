''' <summary>
''' Drives the player editor frmEditPlayers as a user would and checks what it shows and what it
''' writes back into udtPlayer and udtGoaler. It opens the editor from the roster, free agent, draft
''' and prospect forms or directly. Raise fires events through Control's protected On methods, and
''' Enter sets a box's text and raises Leave, where the editor takes the value in. The editor reads
''' shared globals when it opens, so each test loads the sample league and sets intTeamSelect,
''' intPlayerSelect and intFormOpening before Show. FullSTHS enables editing and is reset in
''' Finally, and CloseAll disposes any forms that remain.
''' </summary>
Public Class PlayersTests
    ''' <summary>Raises a control's event (Leave, Click, DoubleClick) as a person's action does.</summary>
    Private Shared Sub Raise(ctl As Control, strEvent As String)
        ' The name is built as On plus the event, such as OnLeave, and that protected Control
        ' method is called, raising the event to the form's handlers without moving focus. A name
        ' with no such method makes GetMethod return Nothing, and the call then fails.
        GetType(Control).GetMethod("On" & strEvent, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>Types the text in a box and leaves it.</summary>
    Private Shared Sub Enter(txtBox As TextBox, strText As String)
        txtBox.Text = strText
        ' The editor takes the value in on Leave, so text set without this step stays unsaved. The
        ' new player test relies on this when it fills boxes directly and saves with a button.
        Raise(txtBox, "Leave")
    End Sub

    ''' <summary>Double-clicks the first entry of the list that holds intNumber.</summary>
    Private Shared Sub DoubleClick(lst As ListBox, intNumber As Integer)
        ' FindIndex gives -1 when no entry holds the number, which clears the selection before the
        ' double-click.
        lst.SelectedIndex = lst.Items.Cast(Of ListBoxClass)().ToList().FindIndex(Function(o) o.intNumber = intNumber)
        Raise(lst, "DoubleClick")
    End Sub

    ''' <summary>Opens the editor on one player as frmRoster does and switches editing on (the test sets full mode).</summary>
    Private Shared Function OpenFull(intPlayer As Short) As frmEditPlayers
        ' The editor reads these globals as it loads, so they are set before Show: team 1, the
        ' player's code (above 10000 for a goalie) and opening mode 1.
        intTeamSelect = 1
        intPlayerSelect = intPlayer
        intFormOpening = 1
        Forms.frmEditPlayers.Show()
        ' Ticking chkEdit enables the boxes, as txtName.Enabled then shows.
        Forms.frmEditPlayers.chkEdit.Checked = True
        Return Forms.frmEditPlayers
    End Function

    ''' <summary>Disposes the forms left open, without the Close chain back to frmTeam and frmMain.</summary>
    Private Shared Sub CloseAll()
        ' The list is copied first because each Dispose removes a form from OpenForms, and
        ' changing that collection while looping over it would throw.
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub RosterDoubleClickShowsTheSkaterWithRatingsAndSeasonAndClosingReturns()
        LoadSample()
        Try
            ' This is team 1's roster, and the first skater in lstPlayer3 is opened.
            intTeamSelect = 1
            Forms.frmRoster.Show()
            Dim intPlayer As Short = CType(Forms.frmRoster.lstPlayer3.Items(0), ListBoxClass).intNumber
            DoubleClick(Forms.frmRoster.lstPlayer3, intPlayer)
            Dim frm As frmEditPlayers = Forms.frmEditPlayers
            Assert.True(frm.Visible)
            ' The roster is hidden while the editor is open and is shown again when the editor
            ' closes.
            Assert.False(Forms.frmRoster.Visible)
            Assert.Equal(udtPlayer(intPlayer).strName, frm.txtName.Text)
            Assert.Equal(udtTeam(1).strName, frm.txtTeam.Text)
            Assert.Equal(udtPlayer(intPlayer).strCountry, frm.txtCountry.Text)
            Assert.Equal(CStr(udtPlayer(intPlayer).intWeight), frm.txtWeight.Text)
            Assert.Equal(CStr(AgeFromDate(udtPlayer(intPlayer).intAgeDate)), frm.txtAge.Text)
            Assert.Equal(CStr(udtPlayer(intPlayer).lngSalary(1)), frm.txtSalary1.Text)
            Assert.Equal(CStr(udtPlayer(intPlayer).intContract), frm.txtContract.Text)
            Assert.Equal(udtPlayer(intPlayer).booPos(1), frm.chkC.Checked)
            Assert.Equal(udtPlayer(intPlayer).booPos(4), frm.chkD.Checked)
            ' For a skater, box 17 is the MO rating and box 18 shows the overall, labelled OV.
            Assert.Equal(CStr(udtPlayer(intPlayer).intStats(17)), frm.txtStats17.Text)
            Assert.Equal("MO", frm.lblStatLabel17.Text)
            Assert.True(frm.txtStats17.Visible)
            Assert.Equal(CStr(Overall(intPlayer)), frm.txtStats18.Text)
            Assert.Equal("OV", frm.lblStatLabel18.Text)
            ' Without full mode the boxes stay read-only, and on the roster path the player list
            ' is hidden.
            Assert.True(frm.lblProGP.Visible)
            Assert.Equal("0", frm.lblFarmP.Text)
            Assert.False(frm.lstPlayer.Visible)
            Assert.False(frm.txtName.Enabled)
            frm.Close()
            Assert.True(Forms.frmRoster.Visible)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub FreeAgentAndDraftListDoubleClickShowTheGoalieAndTheSkater()
        LoadSample()
        Try
            intTeamSelect = 1
            ' A goalie's code is its slot plus 10000.
            Dim intGoalie As Short = Enumerable.Range(1, 1000).First(Function(g) udtGoaler(g).strName = "Andrei Volkov") + 10000
            Forms.ClientfrmFreeAgent.Show()
            DoubleClick(Forms.ClientfrmFreeAgent.lstPlayers, intGoalie)
            Dim frm As frmEditPlayers = Forms.frmEditPlayers
            Assert.True(frm.Visible)
            Assert.Equal("Andrei Volkov", frm.txtName.Text)
            ' A free agent has no team, so the team box is empty.
            Assert.Equal("", frm.txtTeam.Text)
            ' A goalie fills boxes 1 to 15 with MO last, shows the overall in box 16 and hides box
            ' 17.
            Assert.Equal(CStr(udtGoaler(intGoalie - 10000).intStats(15)), frm.txtStats15.Text)
            Assert.Equal("MO", frm.lblStatLabel15.Text)
            Assert.Equal(CStr(Overall(intGoalie)), frm.txtStats16.Text)
            Assert.Equal("OV", frm.lblStatLabel16.Text)
            Assert.False(frm.txtStats17.Visible)
            Assert.False(frm.chkC.Checked Or frm.chkD.Checked)
            ' When opened from the free agent list, the editor shows its player list and hides the
            ' pro statistics.
            Assert.True(frm.lstPlayer.Visible)
            Assert.False(frm.lblProGP.Visible)
            frm.Close()
            Assert.True(Forms.ClientfrmFreeAgent.Visible)
            ' The free agent form is disposed before the draft form is shown.
            Forms.ClientfrmFreeAgent.Dispose()

            ' The draft flags are set before the draft form opens, with the fantasy draft running
            ' and the entry draft not.
            udtLeague.udtEntryDraft.booStart = False
            udtLeague.udtFantasyDraft.booStart = True
            Dim intSkater As Short = Enumerable.Range(1, 10000).First(Function(p) udtPlayer(p).strName = "Radek Soucek")
            Forms.ClientFrmDraft.Show()
            DoubleClick(Forms.ClientFrmDraft.lstPlayers, intSkater)
            frm = Forms.frmEditPlayers
            Assert.Equal("Radek Soucek", frm.txtName.Text)
            Assert.True(frm.chkRW.Checked)
            ' Box 0 holds the stored average salary, the same 1500000 that the average salary test
            ' expects to stay unchanged.
            Assert.Equal("1500000", frm.txtSalary0.Text)
            Assert.Equal("CK", frm.lblStatLabel1.Text)
            frm.Close()
            Assert.True(Forms.ClientFrmDraft.Visible)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub FullModeEditsStoreEveryBoxAndRefuseBadEntries()
        LoadSample()
        FullSTHS = True
        Try
            ' Full mode together with OpenFull enables the boxes, so each Enter below writes
            ' straight into udtPlayer(1).
            Dim frm As frmEditPlayers = OpenFull(1)
            Assert.True(frm.txtName.Enabled)
            Enter(frm.txtName, "Zed Tester")
            Enter(frm.txtCountry, "SWE")
            Enter(frm.txtWeight, "201")
            Enter(frm.txtHeight, "74")
            Enter(frm.txtCondition, "80")
            Enter(frm.txtInjury, "Knee")
            Enter(frm.txtSuspension, "3")
            ' A rating above the maximum is cut to 99, both in the record and in the box.
            Enter(frm.txtStats4, "150")
            Enter(frm.txtContract, "3")
            Enter(frm.txtSalary2, "1250000")
            ' After clicking LW and then C only position 2 is set, so the two clicks turn LW on
            ' and the centre position off.
            Raise(frm.chkLW, "Click")
            Raise(frm.chkC, "Click")
            With udtPlayer(1)
                Assert.Equal("Zed Tester", .strName)
                Assert.Equal("SWE", .strCountry)
                Assert.Equal(201, .intWeight)
                Assert.Equal(74, .intHeight)
                Assert.Equal(80.0F, .sngCondition)
                Assert.Equal("Knee", .strInjury)
                Assert.Equal(3, .intSuspension)
                Assert.Equal(99.0F, .intStats(4))
                Assert.Equal(3, .intContract)
                Assert.Equal(1250000UI, .lngSalary(2))
                Assert.Equal({False, True, False, False}, {.booPos(1), .booPos(2), .booPos(3), .booPos(4)})
            End With
            Assert.Equal("99", frm.txtStats4.Text)
            ' With a three-year contract the salary box for year 3 is enabled.
            Assert.True(frm.txtSalary3.Enabled)

            ' A letter in a number box brings this warning, and each stored value is kept: the
            ' weight stays 201 and the salary stays above zero.
            Dim messages = Answering(Sub()
                                         Enter(frm.txtWeight, "20x")
                                         Enter(frm.txtSalary1, "9x")
                                     End Sub)
            Assert.Equal({"Only numbers are allowed in that textbox!"}, messages.Distinct())
            Assert.Equal(201, udtPlayer(1).intWeight)
            Assert.NotEqual(0UI, udtPlayer(1).lngSalary(1))
            frm.Close()
        Finally
            FullSTHS = False
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub LastPositionStaysAndContractIsCutToTheMaximum()
        LoadSample()
        FullSTHS = True
        Try
            ' A skater saved with no position is made a center as the list loads.
            For intPos As Short = 1 To 4
                ' All four positions are cleared to check that a skater always keeps one.
                udtPlayer(2).booPos(intPos) = False
            Next
            Dim frm As frmEditPlayers = OpenFull(2)
            ' Loading the editor gave the skater the centre position, both in the record and in
            ' the check box.
            Assert.True(udtPlayer(2).booPos(1))
            Assert.True(frm.chkC.Checked)
            ' Clicking the only position left does not clear it.
            Raise(frm.chkC, "Click")
            Assert.True(frm.chkC.Checked)
            Assert.True(udtPlayer(2).booPos(1))

            ' A contract of 9 is cut to 5, and then salary boxes 0 to 5 are enabled while box 6 is
            ' not.
            Enter(frm.txtContract, "9")
            Assert.Equal("5", frm.txtContract.Text)
            Assert.Equal(5, udtPlayer(2).intContract)
            Assert.True(frm.txtSalary0.Enabled And frm.txtSalary5.Enabled)
            Assert.False(frm.txtSalary6.Enabled)
            ' A contract of 0 disables even boxes 0 and 1.
            Enter(frm.txtContract, "0")
            Assert.Equal(0, udtPlayer(2).intContract)
            Assert.False(frm.txtSalary0.Enabled Or frm.txtSalary1.Enabled)
            frm.Close()
        Finally
            FullSTHS = False
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub CalculateAverageButtonShowsTheGoaliesAverage()
        LoadSample()
        FullSTHS = True
        Try
            ' This is the first goalie of team 1, given by its code.
            Dim intGoalie As Short = Enumerable.Range(1, 1000).First(Function(g) udtGoaler(g).intTeam = 1) + 10000
            Dim frm As frmEditPlayers = OpenFull(intGoalie)
            Enter(frm.txtContract, "2")
            Enter(frm.txtSalary1, "1000000")
            Enter(frm.txtSalary2, "2000000")
            ' The button averages years 1 to the contract length: (1000000 + 2000000) / 2 =
            ' 1500000, which is written to box 0 and to lngSalary(0).
            frm.cmdCalculateCap.PerformClick()
            Assert.Equal("1500000", frm.txtSalary0.Text)
            Assert.Equal(1500000UI, udtGoaler(intGoalie - 10000).lngSalary(0))
            frm.Close()
        Finally
            FullSTHS = False
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AverageSalaryCoversOnlyTheContractYears()
        LoadSample()
        Dim intFree As Short = Enumerable.Range(1, 10000).First(Function(p) udtPlayer(p).strName = "Radek Soucek")
        ' The three contract years sum to 3000002, so the average is 1000000.67. The expected
        ' 1000000 shows that the fraction is dropped, and year 4's 9000000 is ignored because it
        ' lies outside the contract.
        With udtPlayer(3)
            .intContract = 3
            .lngSalary(1) = 600000
            .lngSalary(2) = 900000
            .lngSalary(3) = 1500002
            .lngSalary(4) = 9000000
        End With
        ' With a one-year contract the average is that single year's 700000.
        udtGoaler(1).intContract = 1
        udtGoaler(1).lngSalary(1) = 700000
        CalculateAllPlayersAverageSalary()
        Assert.Equal(1000000UI, udtPlayer(3).lngSalary(0))
        Assert.Equal(700000UI, udtGoaler(1).lngSalary(0))
        ' Without a contract year (a free agent) the salary is left as it is.
        Assert.Equal(1500000UI, udtPlayer(intFree).lngSalary(0))
    End Sub

    <Fact>
    Public Sub NewPlayerAndNewGoalieAreStoredInTheFirstFreeSlots()
        LoadSample()
        FullSTHS = True
        Try
            ' The expected slots are the first unused ones in each table.
            Dim intSlot As Short = Enumerable.Range(1, 10000).First(Function(p) udtPlayer(p).booUse = False)
            Dim intGoalieSlot As Short = Enumerable.Range(1, 1000).First(Function(g) udtGoaler(g).booUse = False)
            intPlayerSelect = 1
            intFormOpening = 5
            Dim frm As frmEditPlayers = Forms.frmEditPlayers
            frm.Show()
            ' The first click clears the form into entry mode and relabels the button. A second
            ' click saves.
            frm.cmdNewPlayer.PerformClick()
            Assert.Equal("Save Player", frm.cmdNewPlayer.Text)
            Assert.True(frm.txtName.Enabled And frm.txtStats17.Enabled And frm.txtSalary2.Enabled)
            Assert.Equal("", frm.txtName.Text)
            frm.txtName.Text = "Nils Newman"
            frm.txtCountry.Text = "SWE"
            ' These boxes are set without Leave, so the checks happen on save, and the bad weight
            ' has to stop it.
            frm.txtWeight.Text = "19x"
            frm.txtHeight.Text = "72"
            For Each txtStat As TextBox In Enumerable.Range(1, 17).Select(Function(i) frm.Controls.Find("txtStats" & i, True)(0))
                txtStat.Text = "70"
            Next
            ' A rating 1 of 120 is stored as 99.
            frm.txtStats1.Text = "120"
            frm.chkD.Checked = True
            frm.txtContract.Text = "2"
            frm.txtSalary0.Text = "800000"
            frm.txtSalary1.Text = "800000"
            frm.txtSalary2.Text = "800000"
            Assert.Equal({"Only numbers are allowed in that textbox!"}, Answering(Sub() frm.cmdNewPlayer.PerformClick()))
            ' The refused save leaves the slot unused.
            Assert.False(udtPlayer(intSlot).booUse)
            frm.txtWeight.Text = "190"
            frm.cmdNewPlayer.PerformClick()
            With udtPlayer(intSlot)
                Assert.True(.booUse)
                Assert.Equal("Nils Newman", .strName)
                Assert.Equal(190, .intWeight)
                Assert.Equal({False, False, False, True}, {.booPos(1), .booPos(2), .booPos(3), .booPos(4)})
                Assert.Equal(99.0F, .intStats(1))
                Assert.Equal(70.0F, .intStats(17))
                Assert.Equal(2, .intContract)
                Assert.Equal(800000UI, .lngSalary(2))
                ' A new player starts with condition 100.
                Assert.Equal(100.0F, .sngCondition)
            End With
            ' After saving, the button reads New Player again and the editor shows the new slot as
            ' the selected player.
            Assert.Equal("New Player", frm.cmdNewPlayer.Text)
            Assert.Equal(intSlot, intPlayerSelect)
            Assert.Equal("Nils Newman", frm.txtName.Text)

            frm.cmdNewGoaler.PerformClick()
            ' Goalie entry disables the New Player button, the position boxes and box 16.
            Assert.False(frm.cmdNewPlayer.Enabled Or frm.chkC.Enabled Or frm.txtStats16.Enabled)
            frm.txtName.Text = "Gus Goalman"
            frm.txtCountry.Text = "FIN"
            frm.txtWeight.Text = "185"
            frm.txtHeight.Text = "75"
            For Each txtStat As TextBox In Enumerable.Range(1, 15).Select(Function(i) frm.Controls.Find("txtStats" & i, True)(0))
                txtStat.Text = "65"
            Next
            frm.cmdNewGoaler.PerformClick()
            Assert.True(udtGoaler(intGoalieSlot).booUse)
            Assert.Equal("Gus Goalman", udtGoaler(intGoalieSlot).strName)
            Assert.Equal(65.0F, udtGoaler(intGoalieSlot).intStats(15))
            ' The selection is the goalie code, which is the slot plus 10000.
            Assert.Equal(intGoalieSlot + 10000, intPlayerSelect)
            Assert.Equal("Gus Goalman", frm.txtName.Text)
            frm.Close()
        Finally
            FullSTHS = False
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ProspectWithoutAPlayerBecomesANewGoalieOfTheTeam()
        LoadSample()
        FullSTHS = True
        Try
            Dim intSlot As Short = Enumerable.Range(1, 1000).First(Function(g) udtGoaler(g).booUse = False)
            ' This uses team 4's prospect list with opening mode 0.
            intTeamSelect = 4
            intFormOpening = 0
            Forms.frmProspect.Show()
            Forms.frmProspect.lstProspect.SelectedIndex = 0
            ' Activating the prospect asks two questions, both answered Yes, and then opens the
            ' editor on the prospect's name.
            Dim messages = Answering(Sub() Forms.frmProspect.cmdActivate.PerformClick(), DialogResult.Yes)
            Assert.Equal(2, messages.Count)
            Dim frm As frmEditPlayers = Forms.frmEditPlayers
            Assert.True(frm.Visible)
            Assert.Equal("Sean Quill", frm.txtName.Text)
            frm.txtCountry.Text = "CAN"
            frm.txtWeight.Text = "180"
            frm.txtHeight.Text = "73"
            For Each txtStat As TextBox In Enumerable.Range(1, 15).Select(Function(i) frm.Controls.Find("txtStats" & i, True)(0))
                txtStat.Text = "55"
            Next
            ' Saving as a goalie fills the first free slot with the prospect's team and draft
            ' data.
            frm.cmdNewGoaler.PerformClick()
            With udtGoaler(intSlot)
                Assert.True(.booUse)
                Assert.Equal("Sean Quill", .strName)
                Assert.Equal(4, .intTeam)
                Assert.Equal(2025, .intDraftYear)
                Assert.Equal(2, .intDraftOverallPick)
            End With
            frm.Close()
            ' Closing the editor goes back to the prospect form and leaves intFormOpening at 0.
            Assert.True(Forms.frmProspect.Visible)
            Assert.Equal(0, intFormOpening)
        Finally
            FullSTHS = False
            CloseAll()
        End Try
    End Sub
End Class
