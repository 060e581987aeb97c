''' <summary>
''' Issue 10: the players search and comparison form opened from the main window.
''' </summary>
Public Class PlayersCompareSearchTests
    ''' <summary>Opens the league and the form from the main window's menu.</summary>
    Private Function OpenForm() As frmPlayersCompareSearch
        ' The main window's Load starts the variables afresh, so it is shown before the league opens.
        Forms.frmMain.Show()
        ' Pending window messages are handled here so the main window is fully up before
        ' LoadSample fills the league data that the form reads.
        Application.DoEvents()
        LoadSample()
        ' The form is opened through the main window's menu item, so its click handler has to show
        ' frmPlayersCompareSearch for the assertion below to pass.
        Forms.frmMain.mnuPlayersSearchComparison.PerformClick()
        Assert.True(Forms.frmPlayersCompareSearch.Visible)
        Return Forms.frmPlayersCompareSearch
    End Function

    ''' <summary>Searches with up to two conditions and returns the codes listed (never none here).</summary>
    Private Function Search(frm As frmPlayersCompareSearch, booGoalies As Boolean, strCondition1 As String, strValue1 As String, Optional strCondition2 As String = "None", Optional strValue2 As String = "") As Integer()
        ' The option button picks which kind is searched: optChoose1 for goalies, optChoose0 for
        ' skaters.
        If booGoalies Then frm.optChoose1.Checked = True Else frm.optChoose0.Checked = True
        frm.cmbCondition1.SelectedItem = strCondition1
        frm.txtCondition1.Text = strValue1
        ' With the default "None" the second condition is left out, and the results then match the
        ' first condition alone.
        frm.cmbCondition2.SelectedItem = strCondition2
        frm.txtCondition2.Text = strValue2
        frm.cmdSearch.PerformClick()
        ' An empty result fails here, so every query in these tests must match at least one player
        ' in the sample league.
        Assert.NotEmpty(frm.lstPlayer.Items)
        ' The codes are sorted ascending so they line up with Skaters and Goalies, which walk
        ' their ranges in ascending order, so the list's own order does not matter.
        Return frm.lstPlayer.Items.Cast(Of ListBoxClass).Select(Function(o) CInt(o.intNumber)).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' Expected skaters are slots 1 to 10000 that are in use, not retired and pass match, which
    ''' gets the record and its code. A skater's code is its slot.
    ''' </summary>
    Private Function Skaters(match As Func(Of TypePlayer, Integer, Boolean)) As Integer()
        Return Enumerable.Range(1, 10000).Where(Function(n) udtPlayer(n).booUse AndAlso Not udtPlayer(n).booRetire AndAlso match(udtPlayer(n), n)).ToArray()
    End Function

    ''' <summary>
    ''' Expected goalies are slots 1 to 1000, and each code is 10000 above the slot, so slot 3 is
    ''' code 10003. Match gets that code so that Overall can be called with it.
    ''' </summary>
    Private Function Goalies(match As Func(Of TypeGoaler, Integer, Boolean)) As Integer()
        Return Enumerable.Range(1, 1000).Where(Function(n) udtGoaler(n).booUse AndAlso Not udtGoaler(n).booRetire AndAlso match(udtGoaler(n), n + 10000)).Select(Function(n) n + 10000).ToArray()
    End Function

    ''' <summary>
    ''' This gives the player code of the entry chosen in a comparison combo. With nothing selected
    ''' SelectedItem is Nothing and reading intNumber throws.
    ''' </summary>
    Private Function Selected(cmb As ComboBox) As Short
        Return CType(cmb.SelectedItem, ListBoxClass).intNumber
    End Function

    Private Function Texts(frm As Form, strName As String) As String()
        ' The labels named strName plus an index come back as an array. Element 0 is skipped so
        ' that index 1 is the first stat, and a hidden label reads as "-".
        Return CType(ControlArrayUtils.getControlArray(frm, strName, ""), Label()).Skip(1).Select(Function(l) If(l.Visible, l.Text, "-")).ToArray()
    End Function

    ''' <summary>The player's condition, ratings and overall as the form shows them.</summary>
    Private Function Ratings(intPlayer As Short) As Single()
        ' A code above 10000 is a goalie: condition, 15 ratings and overall make 17 values. A
        ' skater gives condition, 17 ratings and overall, which is 19 values.
        If intPlayer > 10000 Then
            Return {udtGoaler(intPlayer - 10000).sngCondition}.Concat(Enumerable.Range(1, 15).Select(Function(i) udtGoaler(intPlayer - 10000).intStats(i))).Concat({CSng(Overall(intPlayer))}).ToArray()
        End If
        Return {udtPlayer(intPlayer).sngCondition}.Concat(Enumerable.Range(1, 17).Select(Function(i) udtPlayer(intPlayer).intStats(i))).Concat({CSng(Overall(intPlayer))}).ToArray()
    End Function

    ''' <summary>Checks row intRow (2 to 4) against the player and his difference from the base player.</summary>
    Private Sub AssertRow(frm As frmPlayersCompareSearch, intRow As Integer, intPlayer As Short, intBase As Short)
        Dim sngStat() As Single = Ratings(intPlayer), sngBase() As Single = Ratings(intBase)
        ' The condition and its difference are shown as whole numbers. The difference is the row's
        ' player minus the base player, so 72 against a base of 80 reads "-8".
        Assert.Equal(Format(sngStat(0), "0"), frm.Controls("lblConditionP" & intRow).Text)
        Assert.Equal(Format(sngStat(0) - sngBase(0), "0"), frm.Controls("lblConditionResultP" & intRow).Text)
        ' Element 0 is the condition, so the rest line up with labels 1 to 18. The padding of 19
        ' minus the length gives no "-" for a skater (19 values) and two for a goalie (17 values),
        ' matching its two hidden labels.
        Assert.Equal(sngStat.Skip(1).Select(Function(s) Format(s, "0")).Concat(Enumerable.Repeat("-", 19 - sngStat.Length)), Texts(frm, "lblStatP" & intRow & "_"))
        ' Index i of the skipped sequence is rating i+1, so it is paired with sngBase(i+1). Both
        ' arrays have the same length because the form compares players of one kind with the base.
        Assert.Equal(sngStat.Skip(1).Select(Function(s, i) Format(s - sngBase(i + 1), "0")).Concat(Enumerable.Repeat("-", 19 - sngStat.Length)), Texts(frm, "lblStatP" & intRow & "Result_"))
    End Sub

    <Fact>
    Public Sub SearchesSkatersAndGoaliesWithOneAndTwoConditionsAndRefusesABadValue()
        Dim frm As frmPlayersCompareSearch = OpenForm()
        Try
            ' cmbPlayer1 holds every active, unretired skater and goalie together, so its count is
            ' the sum of both expected sets.
            Assert.Equal(Skaters(Function(p, n) True).Length + Goalies(Function(g, n) True).Length, frm.cmbPlayer1.Items.Count)
            ' Lowercase "cze" still matches players stored as "CZE", so the country condition does
            ' not depend on case.
            Assert.Equal(Skaters(Function(p, n) p.strCountry = "CZE"), Search(frm, False, "Country", "cze"))
            ' The two conditions must both hold. "Age Over 29" is strict, so a player aged exactly
            ' 29 is left out.
            Assert.Equal(Skaters(Function(p, n) p.strCountry = "CZE" And AgeFromDate(p.intAgeDate) > 29), Search(frm, False, "Country", "cze", "Age Over", "29"))
            Assert.Equal(Goalies(Function(g, n) Overall(n) > 55), Search(frm, True, "OV Over", "55"))
            ' A team condition takes no value because the team is part of the item text, here team
            ' code 2.
            Assert.Equal(Goalies(Function(g, n) Overall(n) > 55 And g.intTeam = 2), Search(frm, True, "OV Over", "55", "Is in Port Ellis Mariners"))

            ' The Leave handler is private, so it is fetched by reflection and invoked with a null
            ' sender.
            Dim leave As Reflection.MethodInfo = GetType(frmPlayersCompareSearch).GetMethod("txtCondition1_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            frm.txtCondition1.Text = "60%"
            ' A percent sign is refused with exactly this warning.
            Assert.Equal({"Only numbers, letters and spaces are allowed in that textbox!"}, Answering(Sub() leave.Invoke(frm, {Nothing, EventArgs.Empty})))
            frm.txtCondition1.Text = "-5"
            ' The handler turns "-5" into "0" in the box.
            leave.Invoke(frm, {Nothing, EventArgs.Empty})
            Assert.Equal("0", frm.txtCondition1.Text)
        Finally
            ' The form is closed even when an assertion fails, so it is not left open for the next
            ' test.
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SearchConditionsFollowTeamsStatsAndPositions()
        Dim frm As frmPlayersCompareSearch = OpenForm()
        Try
            ' "Is not in a Team" matches team code 0.
            Assert.Equal(Skaters(Function(p, n) p.intTeam = 0), Search(frm, False, "Is not in a Team", ""))
            ' Defense is position 4 of booPos, and this team is code 3.
            Assert.Equal(Skaters(Function(p, n) p.intTeam = 3 And p.booPos(4)), Search(frm, False, "Is in Greywater Lynx", "", "Play Defense", ""))
            ' SK is rating 4. Over and Under are both strict, so values equal to 65 or 70 are
            ' excluded.
            Assert.Equal(Skaters(Function(p, n) p.intStats(4) > 65 And p.intStats(4) < 70), Search(frm, False, "SK Over", "65", "SK Under", "70"))
            ' SC is rating 11, and Equal needs an exact match.
            Assert.Equal(Skaters(Function(p, n) p.intStats(11) = 60), Search(frm, False, "SC Equal", "60"))
            ' For goalies SZ is rating 4, and "Play Pro Team" means intStatus(1) is 2 or more.
            Assert.Equal(Goalies(Function(g, n) g.intStats(4) > 60 And g.intStatus(1) >= 2), Search(frm, True, "SZ Over", "60", "Play Pro Team", ""))
            ' "Is in a Team" is any non-zero team, and "Salary Under" compares lngSalary(1)
            ' strictly.
            Assert.Equal(Goalies(Function(g, n) g.intTeam <> 0 And g.lngSalary(1) < 1000000), Search(frm, True, "Is in a Team", "", "Salary Under", "1000000"))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ComparesABasePlayerWithThreeOthersColumnByColumn()
        Dim frm As frmPlayersCompareSearch = OpenForm()
        Try
            Search(frm, False, "Is in Brookhaven Otters", "", "Play Center", "")
            ' Selecting the first list entry makes it the base player in cmbPlayer1 without
            ' pressing a button.
            frm.lstPlayer.SelectedIndex = 0
            Dim intBase As Short = Selected(frm.cmbPlayer1)
            Assert.Equal(CType(frm.lstPlayer.Items(0), ListBoxClass).strName, frm.cmbPlayer1.Text)
            Assert.Equal(Ratings(intBase).Skip(1).Select(Function(s) Format(s, "0")), Texts(frm, "lblStatP1_"))
            ' Row 1's labels come from the skater names strPlayerStat(0, 1 to 18).
            Assert.Equal(Enumerable.Range(1, 18).Select(Function(i) strPlayerStat(0, i)), Texts(frm, "lblStatLabelP1_"))
            Assert.Equal(Format(udtPlayer(intBase).sngCondition, "0"), frm.lblConditionP1.Text)
            ' The other three combos are enabled once a base player is set.
            Assert.True(frm.cmbPlayer2.Enabled And frm.cmbPlayer3.Enabled And frm.cmbPlayer4.Enabled)

            frm.lstPlayer.SelectedIndex = 1
            ' Player #1 fills row 2 (cmbPlayer2) and Player #2 fills row 3, so each button targets
            ' the row one above its number.
            frm.cmdSelectAsPlayer1.PerformClick()
            frm.lstPlayer.SelectedIndex = 2
            frm.cmdSelectAsPlayer2.PerformClick()
            ' Row 4 is filled through its combo directly, so that combo must hold at least six
            ' entries.
            frm.cmbPlayer4.SelectedIndex = 5
            AssertRow(frm, 2, Selected(frm.cmbPlayer2), intBase)
            AssertRow(frm, 3, Selected(frm.cmbPlayer3), intBase)
            AssertRow(frm, 4, Selected(frm.cmbPlayer4), intBase)
            Assert.Equal(CType(frm.lstPlayer.Items(1), ListBoxClass).strName, frm.cmbPlayer2.Text)

            ' Another base player of the same kind keeps the three and recomputes their differences.
            frm.cmdSelectAsBasePlayers.PerformClick()
            ' List entry 2 is still selected, so it becomes the new base.
            intBase = Selected(frm.cmbPlayer1)
            Assert.Equal(CType(frm.lstPlayer.Items(2), ListBoxClass).strName, frm.cmbPlayer1.Text)
            AssertRow(frm, 2, Selected(frm.cmbPlayer2), intBase)
            AssertRow(frm, 4, Selected(frm.cmbPlayer4), intBase)
            ' Row 3 holds the same player as the new base, so every difference reads "0".
            Assert.All(Texts(frm, "lblStatP3Result_"), Sub(s) Assert.Equal("0", s))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AGoalieIsNotComparedWithASkaterAndClosingShowsTheMainWindow()
        Dim frm As frmPlayersCompareSearch = OpenForm()
        Try
            Search(frm, False, "Is in Port Ellis Mariners", "")
            ' Entry 0 becomes the base skater, and then entry 1 is set as Player #1.
            frm.lstPlayer.SelectedIndex = 0
            frm.lstPlayer.SelectedIndex = 1
            frm.cmdSelectAsPlayer1.PerformClick()
            ' The list now holds goalies while the base player is still a skater.
            Search(frm, True, "Is in Port Ellis Mariners", "")
            frm.lstPlayer.SelectedIndex = 0
            ' The test turns booWarnMessage on to receive the warning and switches it off right
            ' after.
            booWarnMessage = True
            Assert.Equal({"Goalie not found in list. Make sure your Base Player is a goalie and not a player."}, Answering(Sub() frm.cmdSelectAsPlayer2.PerformClick()))
            booWarnMessage = False
            ' The refused goalie is not placed in row 3, whose combo keeps only skaters (codes up
            ' to 10000).
            Assert.Equal(-1, frm.cmbPlayer3.SelectedIndex)
            Assert.All(frm.cmbPlayer3.Items.Cast(Of ListBoxClass), Sub(o) Assert.True(o.intNumber <= 10000))

            ' A goalie as base player clears the skaters compared and lists goalies only.
            frm.cmdSelectAsBasePlayers.PerformClick()
            ' With a goalie as base the rows are reset: cmbPlayer2 shows its prompt text and its
            ' labels are hidden.
            Dim intBase As Short = Selected(frm.cmbPlayer1)
            Assert.True(intBase > 10000)
            Assert.Equal("Select Player #1", frm.cmbPlayer2.Text)
            Assert.False(frm.lblConditionP2.Visible)
            Assert.All(frm.cmbPlayer2.Items.Cast(Of ListBoxClass), Sub(o) Assert.True(o.intNumber > 10000))
            ' Goalies have 16 labels (15 ratings and OV), so the last two read "-".
            Assert.Equal(Enumerable.Range(1, 16).Select(Function(i) strGoalerStat(0, i)).Concat({"-", "-"}), Texts(frm, "lblStatLabelP1_"))
            ' lblStatP1_16 holds the goalie's overall as a whole number.
            Assert.Equal(CStr(Overall(intBase)), frm.lblStatP1_16.Text)
            frm.lstPlayer.SelectedIndex = 1
            ' Player #3 fills row 4.
            frm.cmdSelectAsPlayer3.PerformClick()
            AssertRow(frm, 4, Selected(frm.cmbPlayer4), intBase)

            ' Exit hides the form and brings the main window back.
            frm.cmdExit.PerformClick()
            Assert.False(frm.Visible)
            Assert.True(Forms.frmMain.Visible)
        Finally
            ' The flag is reset again here, since an assertion failing before the earlier reset
            ' would otherwise leave it on.
            booWarnMessage = False
            frm.Close()
        End Try
    End Sub
End Class
