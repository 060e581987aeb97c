Imports System.Reflection

''' <summary>
''' frmLines as frmTeam's Lines and Farm Lines buttons open it for team 1 of the sample league, and
''' the line routines it calls (MainFunction.WipeCopyAndAutoLines.vb).
''' </summary>
Public Class LinesTests
    ''' <summary>
    ''' Matches Friend and Private instance members: the form handlers, Control's protected OnClick
    ''' and OnLeave, and TypeLine's fields; a Public field of TypeLine would be missed by Slots and
    ''' Values.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Opens team 1's pro or farm lines through frmTeam's button.</summary>
    Private Function OpenLines(booPro As Boolean) As frmLines
        LoadSample()
        intTeamSelect = 1
        ' Runs the handler behind the Lines or Farm Lines button, which must leave frmLines shown.
        GetType(frmTeam).GetMethod(If(booPro, "cmdLines_Click", "cmdFarmLines_Click"), Flags).Invoke(Forms.frmTeam, {Nothing, EventArgs.Empty})
        Assert.True(Forms.frmLines.Visible)
        Return Forms.frmLines
    End Function

    Private Sub CloseLines()
        ' Called from each form test's Finally, so a failed assert does not leave the forms open
        ' for the next test.
        Forms.frmLines.Close()
        Forms.frmTeam.Close()
    End Sub

    ''' <summary>Raises the control's Click, as a mouse click does (labels have no PerformClick).</summary>
    Private Sub Click(objControl As Control)
        ' OnClick is protected, so it is invoked through the base Control method.
        GetType(Control).GetMethod("OnClick", Flags).Invoke(objControl, {EventArgs.Empty})
    End Sub

    Private Sub Leave(objControl As Control, strText As String)
        ' The text is set first and then Leave is raised, so the form's Leave handler checks what
        ' was typed and may rewrite it, as when txtCoachGoal0's 1 becomes 2.
        objControl.Text = strText
        GetType(Control).GetMethod("OnLeave", Flags).Invoke(objControl, {EventArgs.Empty})
    End Sub

    Private Sub Pick(objForm As frmLines, intNumber As Short)
        ' Single throws unless exactly one list item has that number; 0 picks the Remove Player
        ' item, and setting SelectedItem runs the list's selection handlers.
        objForm.lstPlayer.SelectedItem = objForm.lstPlayer.Items.Cast(Of ListBoxClass).Single(Function(l) l.intNumber = intNumber)
    End Sub

    ''' <summary>
    ''' Team 1's players of that status on day 1, best Overall first: intPosition 1 to 4 the skaters
    ''' of that position, 5 the goalies (as 10000 + index), 0 all of them.
    ''' </summary>
    Private Function Dressed(intStatus As Short, intPosition As Short) As List(Of Short)
        Dim lstNumber As New List(Of Short)
        For i As Short = 1 To 10000
            ' Skaters are taken only for positions 0 to 4; 0 skips the position test, so every
            ' skater with that status is taken.
            If intPosition < 5 AndAlso udtPlayer(i).booUse AndAlso udtPlayer(i).intTeam = 1 AndAlso udtPlayer(i).intStatus(1) = intStatus AndAlso (intPosition = 0 OrElse udtPlayer(i).booPos(intPosition)) Then lstNumber.Add(i)
            ' Goalies are taken for positions 0 and 5, since 5 Mod 5 = 0; only indices up to 1000
            ' are read, and goalie 7 is added as 10007, the number the form's list uses.
            If intPosition Mod 5 = 0 AndAlso i <= 1000 AndAlso udtGoaler(i).booUse AndAlso udtGoaler(i).intTeam = 1 AndAlso udtGoaler(i).intStatus(1) = intStatus Then lstNumber.Add(CShort(i + 10000))
        Next
        ' Overall accepts either numbering, and OrderByDescending is stable, so equal Overall
        ' keeps index order and item (0) is the best.
        Return lstNumber.OrderByDescending(Function(n) Overall(n)).ToList()
    End Function

    ''' <summary>Every skater slot of a line (all its arrays but the plans, times and coach rows).</summary>
    Private Function Slots(udtLine As TypeLine) As List(Of Short)
        Dim lstValue As New List(Of Short)
        For Each objField In GetType(TypeLine).GetFields(Flags)
            ' Scalars such as intStartGoaler are left out, so goalie slots are checked separately;
            ' Cast(Of Short) needs every array to hold Short values.
            If TypeOf objField.GetValue(udtLine) Is Array AndAlso Not {"Plan", "Time", "Coach"}.Any(Function(s) objField.Name.Contains(s)) Then lstValue.AddRange(CType(objField.GetValue(udtLine), Array).Cast(Of Short))
        Next
        Return lstValue
    End Function

    ''' <summary>Every value of a line, field by field.</summary>
    Private Function Values(udtLine As TypeLine) As List(Of Short)
        Dim lstValue As New List(Of Short)
        For Each objField In GetType(TypeLine).GetFields(Flags)
            ' Scalars are added too, and GetFields runs the same way for both lines, so two lists
            ' line up value by value when compared.
            If TypeOf objField.GetValue(udtLine) Is Array Then lstValue.AddRange(CType(objField.GetValue(udtLine), Array).Cast(Of Short)) Else lstValue.Add(CShort(objField.GetValue(udtLine)))
        Next
        Return lstValue
    End Function

    <Fact>
    Public Sub LinesAndFarmLinesListTheDressedPlayersAndCloseBackToTheTeam()
        Try
            Dim objForm = OpenLines(True)
            Assert.Equal("Lines for " & udtTeam(1).strName, objForm.lblTeamName.Text)
            ' While the form is open, slot 0's name is empty; closing the form sets slot 0 of both
            ' skaters and goalies to Unknown.
            Assert.Equal("", udtPlayer(0).strName)
            ' The pro list holds team 1's status-3 skaters and goalies plus the 0 and 10000
            ' entries; both sides are sorted, so list order does not matter.
            Assert.Equal(Dressed(3, 0).Concat({0S, 10000S}).OrderBy(Function(n) n), objForm.lstPlayer.Items.Cast(Of ListBoxClass).Select(Function(l) l.intNumber).OrderBy(Function(n) n))
            objForm.Close()
            Assert.Equal("Unknown", udtPlayer(0).strName)
            Assert.Equal("Unknown", udtGoaler(0).strName)
            Assert.True(Forms.frmTeam.Visible)
            objForm = OpenLines(False)
            Assert.Equal("Lines for " & udtTeam(1).udtFarm.strName, objForm.lblTeamName.Text)
            ' The farm list uses status 1 instead.
            Assert.Equal(Dressed(1, 0).Concat({0S, 10000S}).OrderBy(Function(n) n), objForm.lstPlayer.Items.Cast(Of ListBoxClass).Select(Function(l) l.intNumber).OrderBy(Function(n) n))
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub APickedPlayerShowsHisRatingsAndTakesTheClickedSlot()
        Try
            Dim objForm = OpenLines(True)
            ' The best center, defense and goalie by Overall; the goalie number keeps its 10000
            ' offset.
            Dim intCenter As Short = Dressed(3, 1)(0), intDefense As Short = Dressed(3, 4)(0), intGoaler As Short = Dressed(3, 5)(0)
            Pick(objForm, intCenter)
            ' Picking sets the shared intPlayerSelect, which the slot clicks below place.
            Assert.Equal(intCenter, intPlayerSelect)
            Assert.Equal({strPlayerStat(0, 1), CStr(CShort(udtPlayer(intCenter).intStats(1)))}, {objForm.lblStatLabel1.Text, objForm.lblStat1.Text})
            Assert.Equal({"OV", CStr(Overall(intCenter))}, {objForm.lblStatLabel18.Text, objForm.lblStat18.Text})
            Assert.True(objForm.lblStat18.Visible And objForm.lblCondition.Visible)
            ' Slot arrays are indexed (line, position): C2 is intNormalTrio(2, 1) and RW4 is
            ' intNormalTrio(4, 3), and the same player may fill both.
            Click(objForm.lblForwardC2)
            Click(objForm.lblForwardRW4)
            Assert.Equal({intCenter, intCenter}, {udtTeam(1).udtLine(1).intNormalTrio(2, 1), udtTeam(1).udtLine(1).intNormalTrio(4, 3)})
            Assert.Equal({udtPlayer(intCenter).strName, udtPlayer(intCenter).strName}, {objForm.lblForwardC2.Text, objForm.lblForwardRW4.Text})
            Pick(objForm, intDefense)
            Click(objForm.lblDefense11)
            ' A skater picked for the starting goalie slot is not stored there.
            Click(objForm.lblStartGoaler)
            Assert.Equal(intDefense, udtTeam(1).udtLine(1).intNormalDuo(1, 1))
            Assert.Equal(0, udtTeam(1).udtLine(1).intStartGoaler)
            Pick(objForm, intGoaler)
            ' A goalie shows OV on label 16 and hides label 17.
            Assert.Equal({"OV", CStr(Overall(intGoaler))}, {objForm.lblStatLabel16.Text, objForm.lblStat16.Text})
            Assert.False(objForm.lblStat17.Visible)
            Click(objForm.lblStartGoaler)
            ' The goalie is stored without the 10000 offset.
            Assert.Equal(intGoaler - 10000, udtTeam(1).udtLine(1).intStartGoaler)
            Pick(objForm, intCenter)
            ' lblPlaying lists each slot the picked player holds, each followed by a comma and a
            ' space.
            Assert.Equal("L-2C, L-4RW, ", objForm.lblPlaying.Text)
            ' Remove Player shows nothing and empties the slot it is put in.
            Pick(objForm, 0)
            Assert.False(objForm.lblStat1.Visible Or objForm.lblCondition.Visible)
            Assert.Equal("", objForm.lblPlaying.Text)
            Click(objForm.lblForwardC2)
            ' Only the clicked slot is cleared, so RW4 still holds the center.
            Assert.Equal({0S, intCenter}, {udtTeam(1).udtLine(1).intNormalTrio(2, 1), udtTeam(1).udtLine(1).intNormalTrio(4, 3)})
            Assert.Equal("", objForm.lblForwardC2.Text)
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub StrategyAndTimeBarsRefuseAMoveThatBreaksTheirSum()
        Try
            Dim objForm = OpenLines(True)
            ' Phy 3 and OF 2 are stored as plan values 1 and 3. DF 1 would bring the sum to 3 + 2
            ' + 1 = 6, so it is refused and the bar goes back to 0; the sum therefore stops at 5.
            objForm.hscForwardPhy1.Value = 3
            objForm.hscForwardOF1.Value = 2
            objForm.hscForwardDF1.Value = 1
            Assert.Equal({3S, 0S, 2S}, {1, 2, 3}.Select(Function(j) udtTeam(1).udtLine(1).intNormalTrioPlan(1, j)))
            Assert.Equal(0, objForm.hscForwardDF1.Value)
            ' Time bar 1 takes 60, but bar 2 at 50 would make the sum 110, so it is refused and
            ' stored as 0.
            objForm.hscForwardTimePCT1.Value = 60
            objForm.hscForwardTimePCT2.Value = 50
            Assert.Equal({60S, 0S}, {udtTeam(1).udtLine(1).intNormalTrioTime(1), udtTeam(1).udtLine(1).intNormalTrioTime(2)})
            Assert.Equal(0, objForm.hscForwardTimePCT2.Value)
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub CoachGoalsAndPullGoalieValuesAreKeptInTheirRange()
        Try
            Dim objForm = OpenLines(False)
            ' Each value goes through the Leave handler: a goal of 1 is raised to 2, 500 seconds
            ' is cut to intPullGoalerMax, and an empty percent becomes the league's
            ' intPullGoalerMinPct.
            Leave(objForm.txtCoachGoal0, "1")
            Leave(objForm.txtRemoveGoaliesSecond, "500")
            Leave(objForm.txtPullGoalerMinPct, "")
            With udtTeam(1).udtFarm.udtLine(1)
                Assert.Equal({2S, udtLeague.intPullGoalerMax, udtLeague.intPullGoalerMinPct}, {.intCoachGoal(0), .intRemoveGoaliesSecond, .intPullGoalerMinPct})
            End With
            Assert.Equal("2", objForm.txtCoachGoal0.Text)
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub AnotherDayShowsAndTakesThatDaysLine()
        Try
            Dim objForm = OpenLines(True)
            Dim intCenter As Short = Dressed(3, 1)(0)
            ' Set on day 2 before the switch, so the switch has to redraw from that day's line.
            udtTeam(1).udtLine(2).intNormalTrio(3, 1) = intCenter
            objForm.vscDay.Value = 2
            Assert.StartsWith("Line 2 - ", objForm.lblGame.Text)
            Assert.Equal(udtPlayer(intCenter).strName, objForm.lblForwardC3.Text)
            Pick(objForm, intCenter)
            ' With day 2 shown, the click writes day 2's line, and day 1's C1, empty in the
            ' sample, stays 0.
            Click(objForm.lblForwardC1)
            Assert.Equal(intCenter, udtTeam(1).udtLine(2).intNormalTrio(1, 1))
            Assert.Equal(0, udtTeam(1).udtLine(1).intNormalTrio(1, 1))
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub AutoAndPartialLinesMakeCompleteLines()
        Try
            Dim objForm = OpenLines(True)
            objForm.cmdAutoLines.PerformClick()
            Assert.Equal("Lines are complete.", objForm.cmdComplete.Text)
            Assert.Equal(udtPlayer(udtTeam(1).udtLine(1).intNormalTrio(1, 1)).strName, objForm.lblForwardC1.Text)
            ' The weakest right wing is put at RW1 and C2 is emptied; partial lines must keep RW1
            ' and fill C2.
            Dim intRightWing As Short = Dressed(3, 3).Last()
            Pick(objForm, intRightWing)
            Click(objForm.lblForwardRW1)
            Pick(objForm, 0)
            Click(objForm.lblForwardC2)
            objForm.cmdPartialLine.PerformClick()
            Assert.Equal("Lines are complete.", objForm.cmdComplete.Text)
            Assert.Equal(intRightWing, udtTeam(1).udtLine(1).intNormalTrio(1, 3))
            Assert.NotEqual(0, udtTeam(1).udtLine(1).intNormalTrio(2, 1))
            objForm.Close()
            objForm = OpenLines(False)
            objForm.cmdAutoLines.PerformClick()
            Assert.Equal("Lines are complete.", objForm.cmdComplete.Text)
            ' The farm form hides the partial button.
            Assert.False(objForm.cmdPartialLine.Visible)
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub CopyAndCopyAllPutTheDaysLineOnOtherDays()
        Try
            Dim objForm = OpenLines(True)
            objForm.cmdAutoLines.PerformClick()
            ' Answering replies Yes to the confirmation and 3 to the day prompt.
            Dim messages = Answering(Sub() objForm.cmdCopy.PerformClick(), DialogResult.Yes, "3")
            Assert.Equal({"Are you sure you want to copy the lines from day 1 to day 3?"}, messages)
            Assert.Equal(Values(udtTeam(1).udtLine(1)), Values(udtTeam(1).udtLine(3)))
            ' Day 2 was not a target, so it still differs from the auto-filled day 1.
            Assert.NotEqual(Values(udtTeam(1).udtLine(1)), Values(udtTeam(1).udtLine(2)))
            ' Clearing day 1 afterwards leaves day 3's value, so the copy keeps its own values and
            ' does not share day 1's arrays.
            udtTeam(1).udtLine(1).intNormalTrio(1, 1) = 0
            Assert.NotEqual(0, udtTeam(1).udtLine(3).intNormalTrio(1, 1))
            Answering(Sub() objForm.cmdCopyAll.PerformClick(), DialogResult.Yes)
            ' Copy All gives days 2 to 10 the whole of day 1, field for field.
            For intDay As Short = 2 To 10
                Assert.Equal(Values(udtTeam(1).udtLine(1)), Values(udtTeam(1).udtLine(intDay)))
            Next
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub WipeLinesAndResetStrategyAndTimeClearWhatTheySay()
        Try
            Dim objForm = OpenLines(True)
            objForm.cmdAutoLines.PerformClick()
            ' A strategy value set before the wipe shows what Wipe Lines leaves: it clears every
            ' skater slot and the starting goalie, but the plan value 4 stays.
            objForm.hscForwardPhy2.Value = 4
            Answering(Sub() objForm.cmdWipeLines.PerformClick(), DialogResult.Yes)
            Assert.All(Slots(udtTeam(1).udtLine(1)), Sub(n) Assert.Equal(0S, n))
            Assert.Equal(0, udtTeam(1).udtLine(1).intStartGoaler)
            Assert.Equal("", objForm.lblForwardC1.Text)
            Assert.Equal(4, udtTeam(1).udtLine(1).intNormalTrioPlan(2, 1))
            ' Partial lines refill the slots, so the reset below can be seen to keep the players.
            objForm.cmdPartialLine.PerformClick()
            Answering(Sub() objForm.cmdResetStrategyandTime.PerformClick(), DialogResult.Yes)
            Assert.Equal(0, udtTeam(1).udtLine(1).intNormalTrioPlan(2, 1))
            Assert.NotEqual(0, udtTeam(1).udtLine(1).intNormalTrio(1, 1))
            Assert.Equal(0, objForm.hscForwardPhy2.Value)
            Assert.Equal(udtLeague.intDefaultLinesPCT1, udtTeam(1).udtLine(1).intNormalTrioTime(1))
            Assert.Equal("Lines are complete.", objForm.cmdComplete.Text)
        Finally
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub LinesCompleteTellsWhatIsMissing()
        Try
            Dim objForm = OpenLines(True)
            booWarnMessage = True
            Dim messages = Answering(Sub() objForm.cmdComplete.PerformClick(), DialogResult.OK)
            booWarnMessage = False
            Assert.Contains("Normal line # 1 C is empty.", Assert.Single(messages))
            objForm.cmdAutoLines.PerformClick()
            ' Once auto lines complete the day, the button is disabled.
            Assert.False(objForm.cmdComplete.Enabled)
        Finally
            booWarnMessage = False
            CloseLines()
        End Try
    End Sub

    <Fact>
    Public Sub AutoLinesPassTheChecksUnderTheLeagueRulesWithFitPlayersOnly()
        LoadSample()
        ' All these league flags are switched on, so AutoLines and AutoLinesFarm must pass
        ' CheckLines under each of them.
        udtLeague.booBlockPlayerFromPlayingLines123 = True
        udtLeague.booBlockPlayerFromPlayingLines1inPPPK = True
        udtLeague.booProCustomOTLines = True
        udtLeague.booProForceGameStrategiesAt5 = True
        udtLeague.booFullFarm = True
        ' The best defense gets condition 50 and the best farm center intSuspension 1, and neither
        ' may appear in the lines filled below.
        Dim intHurt As Short = Dressed(3, 4)(0), intFarmSuspended As Short = Dressed(1, 1)(0)
        udtPlayer(intHurt).sngCondition = 50
        udtPlayer(intFarmSuspended).intSuspension = 1
        AutoLines(1, False, 1)
        AutoLinesFarm(1, False, 1)
        Assert.True(CheckLines(1, False, 1))
        Assert.True(CheckLinesFarm(1, False, 1))
        Assert.DoesNotContain(intHurt, Slots(udtTeam(1).udtLine(1)))
        Assert.DoesNotContain(intFarmSuspended, Slots(udtTeam(1).udtFarm.udtLine(1)))
        With udtTeam(1).udtLine(1)
            ' Lines 1 to 3 hold 15 different players, and the best center leads line 1.
            Assert.Equal(15, Enumerable.Range(1, 3).SelectMany(Function(i) {.intNormalTrio(i, 1), .intNormalTrio(i, 2), .intNormalTrio(i, 3), .intNormalDuo(i, 1), .intNormalDuo(i, 2)}).Distinct().Count())
            Assert.Equal(Dressed(3, 1)(0), .intNormalTrio(1, 1))
            Assert.Equal(5, .intPPTrioPlan(1, 1) + .intPPTrioPlan(1, 2) + .intPPTrioPlan(1, 3))
        End With
        ' With one fit goalie the backup slot stays empty, and the GM is told.
        udtGoaler(Dressed(3, 5)(0) - 10000).sngCondition = 50
        booWarnMessage = True
        Dim messages = Answering(Sub() AutoLines(1, True, 1), DialogResult.OK)
        booWarnMessage = False
        Assert.Equal({"There are not enough players who can play on day 1 to fill every slot of the lines."}, messages)
        Assert.Equal(0, udtTeam(1).udtLine(1).intBackUpGoaler)
    End Sub

    <Fact>
    Public Sub PartialLinesKeepTheGMsPlayersAndDoNotPutThemTwice()
        LoadSample()
        udtLeague.booBlockPlayerFromPlayingLines123 = True
        Dim intCenter As Short = Dressed(3, 1)(0), intDefense As Short = Dressed(3, 4)(0)
        ' Starts from wiped lines, then sets the GM's two choices by hand.
        WipeLines(1, 1, True, True, False)
        With udtTeam(1).udtLine(1)
            .intNormalTrio(3, 1) = intCenter
            .intPPDuo(2, 2) = intDefense
            AutoLinesPartial(1, False, 1)
            Assert.Equal({intCenter, intDefense}, {.intNormalTrio(3, 1), .intPPDuo(2, 2)})
            Assert.Equal(1, Enumerable.Range(1, 3).Count(Function(i) {.intNormalTrio(i, 1), .intNormalTrio(i, 2), .intNormalTrio(i, 3)}.Contains(intCenter)))
            Assert.DoesNotContain(intDefense, {.intPPTrio(2, 1), .intPPTrio(2, 2), .intPPTrio(2, 3), .intPPDuo(2, 1)})
        End With
        Assert.True(CheckLines(1, False, 1))
        udtLeague.booFullFarm = True
        Dim intFarmCenter As Short = Dressed(1, 1)(0)
        WipeLines(1, 1, False, True, False)
        udtTeam(1).udtFarm.udtLine(1).intNormalTrio(4, 1) = intFarmCenter
        AutoLinesFarmFullLinesPartial(1, False, 1)
        Assert.Equal(intFarmCenter, udtTeam(1).udtFarm.udtLine(1).intNormalTrio(4, 1))
        Assert.NotEqual(intFarmCenter, udtTeam(1).udtFarm.udtLine(1).intNormalTrio(1, 1))
        Assert.True(CheckLinesFarm(1, False, 1))
    End Sub

    <Fact>
    Public Sub AWipedPlayerIsGoneFromEverySlotOfTheDaysAndLinesAskedOnly()
        LoadSample()
        Dim intStar As Short = Dressed(3, 1)(0), intGoaler As Short = Dressed(3, 5)(0)
        For intDay As Short = 1 To 10
            ' Filling all ten days lets the checks below tell the day that was asked for from the
            ' others.
            AutoLines(1, False, intDay)
        Next
        udtTeam(1).udtFarm.udtLine(2).intNormalTrio(1, 1) = intStar
        ' At least 4 slots of pro day 2 hold him, so the wipe is tested on repeats.
        Assert.True(Slots(udtTeam(1).udtLine(2)).Where(Function(n) n = intStar).Count() >= 4)
        ' Removes him from pro day 2 only, while day 1 and farm day 2 keep him.
        WipePlayerFromTeamLines(1, intStar, 2, False, WipePlayerFromTeamLinesType.Pro)
        ' Given the goalie number with its offset and day 3, this removes him from day 3's start
        ' and backup slots, where he is stored without the offset; day 2 still starts him.
        WipePlayerFromTeamLines(1, intGoaler, 3)
        Assert.DoesNotContain(intStar, Slots(udtTeam(1).udtLine(2)))
        Assert.Contains(intStar, Slots(udtTeam(1).udtLine(1)))
        Assert.Equal(intStar, udtTeam(1).udtFarm.udtLine(2).intNormalTrio(1, 1))
        Assert.DoesNotContain(CShort(intGoaler - 10000), {udtTeam(1).udtLine(3).intStartGoaler, udtTeam(1).udtLine(3).intBackUpGoaler})
        Assert.Equal(intGoaler - 10000, udtTeam(1).udtLine(2).intStartGoaler)
        ' With no day or type given, the star leaves every day, pro and farm.
        WipePlayerFromTeamLines(1, intStar)
        For intDay As Short = 1 To 10
            Assert.DoesNotContain(intStar, Slots(udtTeam(1).udtLine(intDay)).Concat(Slots(udtTeam(1).udtFarm.udtLine(intDay))))
        Next
        ' For team 0 no message box appears.
        Assert.Empty(Answering(Sub() WipePlayerFromTeamLines(0, intStar), DialogResult.OK))
    End Sub
End Class
