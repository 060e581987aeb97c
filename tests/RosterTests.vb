''' <summary>
''' frmRoster as the GM reaches it: frmTeam's Roster button for team 1 of the sample league.
''' </summary>
Public Class RosterTests
    ''' <summary>Opens the sample league afresh and frmRoster for team 1 through frmTeam's Roster button.</summary>
    Private Function OpenRoster() As frmRoster
        LoadSample()
        ' The team is chosen before frmTeam is shown, so the Roster button opens team 1.
        intTeamSelect = 1
        Forms.frmTeam.Show()
        Forms.frmTeam.CmdRoster.PerformClick()
        ' The click leaves the roster in the default frmRoster instance, which is what the caller
        ' receives.
        Return Forms.frmRoster
    End Function

    ''' <summary>Closes frmRoster and hides frmTeam (closing frmTeam would start frmMain).</summary>
    Private Sub CloseRoster(frmForm As frmRoster)
        ' Some tests may have closed the form already, so a disposed form is not closed again.
        If Not frmForm.IsDisposed Then frmForm.Close()
        Forms.frmTeam.Hide()
    End Sub

    ''' <summary>Raises a control's event as the user would, through its protected On... method.</summary>
    Private Sub Raise(ctlControl As Control, strEvent As String, Optional objArgs As EventArgs = Nothing)
        ' "On" plus the event name finds the protected raiser, such as OnLeave for "Leave". It
        ' runs the form's handlers without PerformClick's checks. Scroll passes its own
        ' ScrollEventArgs; other events get EventArgs.Empty.
        ctlControl.GetType().GetMethod("On" & strEvent, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(ctlControl, {If(objArgs, EventArgs.Empty)})
    End Sub

    ''' <summary>Selects only the row of the list holding the given player number, as a plain click does.</summary>
    Private Sub Pick(lstList As ListBox, intNumber As Integer)
        ' Clearing first makes a multi-select list end with just the picked row. First throws if
        ' the player is not in that list.
        lstList.ClearSelected()
        lstList.SelectedIndex = Enumerable.Range(0, lstList.Items.Count).First(Function(i) CType(lstList.Items(i), ListBoxClass).intNumber = intNumber)
    End Sub

    ''' <summary>
    ''' Row numbers in list order; goalies show as numbers above 10000, which the tests reduce by
    ''' 10000 to index udtGoaler.
    ''' </summary>
    Private Function Numbers(lstList As ListBox) As List(Of Integer)
        Return lstList.Items.Cast(Of ListBoxClass)().Select(Function(l) CInt(l.intNumber)).ToList()
    End Function

    ''' <summary>
    ''' The row's display text, where a captain gets " (C)" and an assistant " (A)" after the name.
    ''' </summary>
    Private Function RowText(lstList As ListBox, intNumber As Integer) As String
        Return lstList.Items.Cast(Of ListBoxClass)().First(Function(l) l.intNumber = intNumber).ToString()
    End Function

    ''' <summary>Team 1's skaters (forwards, ratings below the farm limit) with the given status on day 1.</summary>
    Private Function Skaters(intStatus As Short) As List(Of Short)
        ' Day-1 statuses as the tests use them: 0 farm scratch, 1 farm, 2 pro scratch and 3 pro,
        ' shown in lstPlayer0 to lstPlayer3. Only booPos(1) skaters at or below intMaxFarmOv are
        ' taken, in player-number order, so each pick can also be sent to the farm.
        Return Enumerable.Range(1, 10000).Where(Function(i) udtPlayer(i).booUse AndAlso udtPlayer(i).intTeam = 1 AndAlso udtPlayer(i).intStatus(1) = intStatus AndAlso udtPlayer(i).booPos(1) AndAlso Overall(i) <= udtLeague.intMaxFarmOv).Select(Function(i) CShort(i)).ToList()
    End Function

    <Fact>
    Public Sub SelectingOnePlayerShowsHisDetails()
        Dim f = OpenRoster()
        Try
            Dim intPlayer As Short = Skaters(3)(0)
            ' The player's fields are set before Pick, since selecting the row is what fills the
            ' detail controls from them.
            udtPlayer(intPlayer).booAvailableforTrade = True
            udtPlayer(intPlayer).booAutoRosterCanPlayFarm = False
            udtPlayer(intPlayer).intJersey = 17
            ' Adding the booPos(2) flag to his own makes the position read "C/LW".
            udtPlayer(intPlayer).booPos(2) = True
            udtLeague.intSalaryCap = 3
            udtLeague.booOffSeason = False
            Pick(f.lstPlayer3, intPlayer)

            ' Selecting a single row sets intPlayerSelect.
            Assert.Equal(intPlayer, intPlayerSelect)
            ' Control arrays indexed by the number in each label's name; skaters use entries 1 to
            ' 17 for ratings and 18 for OV.
            Dim lblStat() As Label = CType(ControlArrayUtils.getControlArray(f, "lblStat", ""), Label())
            Dim lblStatLabel() As Label = CType(ControlArrayUtils.getControlArray(f, "lblStatLabel", ""), Label())
            For i As Short = 1 To 17
                Assert.True(lblStat(i).Visible And lblStatLabel(i).Visible)
                Assert.Equal(strPlayerStat(0, i), lblStatLabel(i).Text)
                Assert.Equal(CStr(udtPlayer(intPlayer).intStats(i)), lblStat(i).Text)
            Next
            Assert.Equal({"OV", CStr(Overall(intPlayer))}, {lblStatLabel(18).Text, lblStat(18).Text})
            Assert.Equal("C/LW", f.lblPosition.Text)
            Assert.Equal(Format(udtPlayer(intPlayer).sngCondition, "0.00"), f.lblCondition.Text)
            Assert.Equal("17", f.txtJersey.Text)
            Assert.True(udtPlayer(intPlayer).lngSalary(1) > 0)
            ' The salary label shows salary slot 1 as currency in LocalFormat.
            Assert.Equal(udtPlayer(intPlayer).lngSalary(1).ToString("C", LocalFormat), f.lblPlayerSalaryHit.Text)
            Assert.True(f.lblPosition.Visible And f.lblCondition.Visible And f.txtJersey.Visible And f.lblPlayerSalaryHit.Visible)
            ' Each box mirrors a flag: available for trade was set True, farm play was set False,
            ' pro play stays True and protected stays False.
            Assert.Equal({True, False, True, False}, {f.chkAvailableforTrade.Checked, f.chkAutoRosterCanPlayFarm.Checked, f.chkAutoRosterCanPlayPro.Checked, f.chkProtected.Checked})
            Assert.True(f.cmdCaptain.Enabled And f.cmdAssistant.Enabled And f.cmdSendToWaiver.Enabled And f.chkAvailableforTrade.Enabled And f.chkProtected.Enabled And f.chkAutoRosterCanPlayPro.Enabled)
            ' From the pro list every move is enabled except To Pro, where he already is.
            Assert.Equal({True, True, True, False}, {f.cmdToFarmScratches.Enabled, f.cmdToFarm.Enabled, f.cmdToProScratch.Enabled, f.cmdToPro.Enabled})
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub SeveralSelectedPlayersHideTheDetailsAndMoveTogether()
        Dim f = OpenRoster()
        Try
            Dim lstPro = Skaters(3)
            Pick(f.lstPlayer3, lstPro(0))
            ' SetSelected adds a second row without clearing the first, giving a two-player
            ' selection.
            f.lstPlayer3.SetSelected(Numbers(f.lstPlayer3).IndexOf(lstPro(1)), True)
            ' With two rows selected the details are hidden and the single-player buttons are
            ' disabled, while the move buttons stay enabled.
            Assert.False(f.lblStat1.Visible Or f.txtJersey.Visible Or f.cmdCaptain.Enabled Or f.cmdSendToWaiver.Enabled)
            Assert.True(f.cmdToProScratch.Enabled)

            f.cmdToProScratch.PerformClick()
            ' Both selected skaters move together to the pro scratches on day 1.
            Assert.Equal({2S, 2S}, {udtPlayer(lstPro(0)).intStatus(1), udtPlayer(lstPro(1)).intStatus(1)})
            Assert.Contains(CInt(lstPro(0)), Numbers(f.lstPlayer2))
            Assert.Contains(CInt(lstPro(1)), Numbers(f.lstPlayer2))
            Assert.DoesNotContain(CInt(lstPro(0)), Numbers(f.lstPlayer3))
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub MoveButtonsChangeThePlayerStatusForTheDay()
        Dim f = OpenRoster()
        Try
            Dim intFarm As Short = Skaters(1)(0)
            Pick(f.lstPlayer1, intFarm)
            f.cmdToPro.PerformClick()
            Assert.Equal(3S, udtPlayer(intFarm).intStatus(1))
            Assert.Contains(CInt(intFarm), Numbers(f.lstPlayer3))
            ' The pro list label is recounted after each move.
            Assert.Equal("Pro Players = " & f.lstPlayer3.Items.Count, f.lblPlayer3.Text)

            Pick(f.lstPlayer3, intFarm)
            f.cmdToFarmScratches.PerformClick()
            Assert.Equal(0S, udtPlayer(intFarm).intStatus(1))
            Assert.Contains(CInt(intFarm), Numbers(f.lstPlayer0))
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub ChangingTheDayShowsAndEditsThatDaysRoster()
        Dim f = OpenRoster()
        Try
            Dim intPlayer As Short = Skaters(3)(0)
            udtPlayer(Skaters(3)(1)).intStatus(2) = 2
            ' Setting Value does not raise Scroll, so the event is raised as well to make the form
            ' switch to day 2.
            f.vscDay.Value = 2
            Raise(f.vscDay, "Scroll", New ScrollEventArgs(ScrollEventType.SmallIncrement, 2))
            Assert.StartsWith("Roster 2 - ", f.lblGame.Text)
            Assert.Contains(CInt(Skaters(3)(1)), Numbers(f.lstPlayer2))

            Pick(f.lstPlayer3, intPlayer)
            f.cmdToProScratch.PerformClick()
            ' A move made while day 2 is shown changes only intStatus(2) and leaves day 1 at 3.
            Assert.Equal({3S, 2S}, {udtPlayer(intPlayer).intStatus(1), udtPlayer(intPlayer).intStatus(2)})
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub AutoRosterButtonsCompleteTheRoster()
        Dim f = OpenRoster()
        Try
            Dim lstPro = Skaters(3)
            ' Three dressed forwards scratched leave the pro side short; the full build fills it.
            For i = 0 To 2
                udtPlayer(lstPro(i)).intStatus(1) = 2
            Next
            ' ShowPlayer reloads the lists after the arrays were edited directly.
            f.ShowPlayer()
            Assert.False(CheckRosterFull(1, 1))
            f.cmdAutoRoster.PerformClick()
            Assert.True(CheckRosterFull(1, 1))
            Assert.Equal("Roster is Complete.", f.cmdComplete.Text)

            ' The partial build keeps the players already dressed.
            Dim lstDressed = Skaters(3)
            udtPlayer(lstDressed(0)).intStatus(1) = 2
            f.ShowPlayer()
            f.cmdAutoRosterPartial.PerformClick()
            Assert.True(CheckProRoster(1, 1))
            ' The partial build fills the gap without scratching anyone who was still dressed.
            Assert.True(lstDressed.Skip(1).All(Function(i) udtPlayer(i).intStatus(1) = 3))

            ' Farm scratches dressed leave the farm side with too many skaters; the farm-only
            ' build mends it and leaves the pro side alone.
            For Each intScratch In Enumerable.Range(1, 10000).Where(Function(i) udtPlayer(i).booUse AndAlso udtPlayer(i).intTeam = 1 AndAlso udtPlayer(i).intStatus(1) = 0).ToList()
                udtPlayer(intScratch).intStatus(1) = 1
            Next
            ' The pro side is captured first to prove the farm-only build leaves it as it was.
            Dim lstProBefore = Skaters(3)
            f.ShowPlayer()
            Assert.False(CheckFarmRoster(1, 1))
            f.cmdAutoRosterFarmOnly.PerformClick()
            Assert.True(CheckFarmRoster(1, 1))
            Assert.Equal(lstProBefore, Skaters(3))
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub RosterCompleteButtonTellsWhyTheRosterIsIncomplete()
        Dim f = OpenRoster()
        Try
            ' A complete roster leaves the button disabled; one skater scratched from the pro side
            ' enables it.
            Assert.False(f.cmdComplete.Enabled)
            Pick(f.lstPlayer3, Skaters(3)(0))
            f.cmdToProScratch.PerformClick()
            Assert.Equal("Roster is Incomplete. Why?", f.cmdComplete.Text)
            Assert.True(f.cmdComplete.Enabled)

            booWarnMessage = True
            Dim lstMessages = Answering(Sub() f.cmdComplete.PerformClick())
            Assert.Single(lstMessages)
            ' Scratching one of the 18 dressed pro players leaves 17, which the single message
            ' reports.
            Assert.Contains("Not enough Players available in Pro Team! 17 Dressed. 18 Required.", lstMessages(0))
        Finally
            booWarnMessage = False
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub CopyRosterToOneDayAndToAllDays()
        Dim f = OpenRoster()
        Try
            Dim intPlayer As Short = Skaters(3)(0)
            Pick(f.lstPlayer3, intPlayer)
            f.cmdToProScratch.PerformClick()

            ' The input answer "3" copies the day-1 roster to day 3 only, leaving day 2 at its own
            ' value of 3. One message is shown.
            Dim lstMessages = Answering(Sub() f.cmdCopy.PerformClick(), input:="3")
            Assert.Equal(1, lstMessages.Count)
            Assert.Equal({2S, 3S, 2S}, {udtPlayer(intPlayer).intStatus(1), udtPlayer(intPlayer).intStatus(2), udtPlayer(intPlayer).intStatus(3)})

            ' Copy All gives every day the day-1 status; the test checks days 1 to 10.
            Answering(Sub() f.cmdCopyAll.PerformClick())
            For intDay As Short = 1 To 10
                Assert.Equal(2S, udtPlayer(intPlayer).intStatus(intDay))
            Next
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub JerseyNumberIsStoredAndABadOneRefused()
        Dim f = OpenRoster()
        Try
            Dim intPlayer As Short = Skaters(3)(0)
            Pick(f.lstPlayer3, intPlayer)
            Dim intJersey As Short = udtPlayer(intPlayer).intJersey
            f.txtJersey.Text = "7x"
            ' A jersey with a non-digit is refused on Leave and the stored number is kept.
            Dim lstMessages = Answering(Sub() Raise(f.txtJersey, "Leave"))
            Assert.Equal({"Only numbers are allowed in that textbox!"}, lstMessages)
            Assert.Equal(intJersey, udtPlayer(intPlayer).intJersey)

            f.txtJersey.Text = "77"
            Raise(f.txtJersey, "Leave")
            Assert.Equal(77S, udtPlayer(intPlayer).intJersey)
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub FlagBoxesStoreThePlayersFlags()
        Dim f = OpenRoster()
        Try
            Dim intPlayer As Short = Skaters(3)(0)
            Pick(f.lstPlayer3, intPlayer)
            Assert.True(f.chkProtected.Visible)
            ' The limit is raised to 10 so that one more protection fits.
            udtLeague.intMaxProtectPlayerPerTeamForExpansion = 10
            Dim intProtected As Short = udtTeam(1).intExpansionNumberProtect

            ' Each raised Click toggles its box and the handler writes the flag. Protecting also
            ' adds one to the team's protected count.
            Raise(f.chkAvailableforTrade, "Click")
            Raise(f.chkProtected, "Click")
            Raise(f.chkAutoRosterCanPlayPro, "Click")
            Assert.True(udtPlayer(intPlayer).booAvailableforTrade)
            Assert.True(udtPlayer(intPlayer).booProtected)
            Assert.Equal(intProtected + 1, udtTeam(1).intExpansionNumberProtect)
            Assert.False(udtPlayer(intPlayer).booAutoRosterCanPlayPro)

            ' He must stay allowed on one side: clearing the farm box too is refused.
            Raise(f.chkAutoRosterCanPlayFarm, "Click")
            Assert.True(f.chkAutoRosterCanPlayFarm.Checked)
            Assert.True(udtPlayer(intPlayer).booAutoRosterCanPlayFarm)

            ' At the league's limit the box is cleared again for the player left unprotected.
            Pick(f.lstPlayer3, Skaters(3)(1))
            ' With the limit equal to the current count, the next protection is refused.
            udtLeague.intMaxProtectPlayerPerTeamForExpansion = udtTeam(1).intExpansionNumberProtect
            Raise(f.chkProtected, "Click")
            Assert.False(f.chkProtected.Checked)
            Assert.False(udtPlayer(Skaters(3)(1)).booProtected)
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub CaptainAndAssistantButtonsNameTheSelectedSkater()
        Dim f = OpenRoster()
        Try
            Dim lstPro = Skaters(3)
            Dim intFarm As Short = Skaters(1)(0)
            Pick(f.lstPlayer3, lstPro(0))
            ' The farm pick sets the farm captain, separate from the pro slots; one assistant
            ' fills slot 1 and leaves slot 2 at 0.
            f.cmdCaptain.PerformClick()
            Pick(f.lstPlayer3, lstPro(1))
            f.cmdAssistant.PerformClick()
            Pick(f.lstPlayer1, intFarm)
            f.cmdCaptain.PerformClick()

            Assert.Equal({lstPro(0), lstPro(1), 0S}, {udtTeam(1).intCaptain, udtTeam(1).intAssistant(1), udtTeam(1).intAssistant(2)})
            Assert.Equal(intFarm, udtTeam(1).udtFarm.intCaptain)
            Assert.Equal(udtPlayer(lstPro(0)).strName & " (C)", RowText(f.lstPlayer3, lstPro(0)))
            Assert.Equal(udtPlayer(lstPro(1)).strName & " (A)", RowText(f.lstPlayer3, lstPro(1)))
            Assert.Equal(udtPlayer(intFarm).strName & " (C)", RowText(f.lstPlayer1, intFarm))
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub ASecondAssistantTakesSlotTwoAndLeavesTheCaptaincy()
        Dim f = OpenRoster()
        Try
            Dim lstPro = Skaters(3)
            ' The captain made an assistant leaves the captaincy empty rather than holding both
            ' roles.
            udtTeam(1).intCaptain = lstPro(1)
            Pick(f.lstPlayer3, lstPro(0))
            f.cmdAssistant.PerformClick()
            Pick(f.lstPlayer3, lstPro(1))
            f.cmdAssistant.PerformClick()
            Assert.Equal({lstPro(0), lstPro(1), 0S}, {udtTeam(1).intAssistant(1), udtTeam(1).intAssistant(2), udtTeam(1).intCaptain})

            ' With both slots taken a third skater is refused, and the farm slots stay untouched.
            Pick(f.lstPlayer3, lstPro(2))
            f.cmdAssistant.PerformClick()
            Assert.Equal({lstPro(0), lstPro(1), 0S, 0S}, {udtTeam(1).intAssistant(1), udtTeam(1).intAssistant(2), udtTeam(1).udtFarm.intAssistant(1), udtTeam(1).udtFarm.intAssistant(2)})
            ' The refused skater's row gets no marker.
            Assert.Equal(udtPlayer(lstPro(2)).strName, RowText(f.lstPlayer3, lstPro(2)))
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub AGoalieShowsHisOwnRatingsAndIsNeverCaptain()
        Dim f = OpenRoster()
        Try
            ' The first row numbered above 10000 is a goalie.
            Dim intGoalie As Integer = Numbers(f.lstPlayer3).First(Function(n) n > 10000)
            Pick(f.lstPlayer3, intGoalie)
            Assert.Equal({strGoalerStat(0, 1), CStr(udtGoaler(intGoalie - 10000).intStats(1))}, {f.lblStatLabel1.Text, f.lblStat1.Text})
            ' For a goalie OV moves to label 16, and labels 17 and 18 are hidden.
            Assert.Equal({"OV", CStr(Overall(intGoalie))}, {f.lblStatLabel16.Text, f.lblStat16.Text})
            Assert.False(f.lblStat17.Visible Or f.lblStat18.Visible)
            Assert.Equal("G", f.lblPosition.Text)
            Assert.False(f.cmdCaptain.Enabled Or f.cmdAssistant.Enabled)

            ' Even a click that reaches the handlers names him nothing.
            Raise(f.cmdCaptain, "Click")
            Raise(f.cmdAssistant, "Click")
            Assert.Equal({0S, 0S}, {udtTeam(1).intCaptain, udtTeam(1).intAssistant(1)})
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub SendToWaiverQueuesTheSelectedPlayer()
        Dim f = OpenRoster()
        Try
            Dim intPlayer As Short = Skaters(3)(0)
            Pick(f.lstPlayer3, intPlayer)
            f.cmdSendToWaiver.PerformClick()
            ' The player must appear in one of the team's ten waiver slots and his suspension is
            ' set to 99.
            Assert.Contains(intPlayer, Enumerable.Range(1, 10).Select(Function(i) udtTeam(1).intWaiverSend(i)))
            Assert.Equal(99S, udtPlayer(intPlayer).intSuspension)
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub ExitGoesBackToTheTeamForm()
        Dim f = OpenRoster()
        Try
            Assert.True(f.Visible)
            ' While the roster is shown frmTeam is hidden; Exit swaps them back.
            Assert.False(Forms.frmTeam.Visible)
            f.cmdExit.PerformClick()
            Assert.False(f.Visible)
            Assert.True(Forms.frmTeam.Visible)
        Finally
            CloseRoster(f)
        End Try
    End Sub

    <Fact>
    Public Sub MovingBetweenProAndFarmLeavesTheCaptainAndAssistantSlotsOfTheSideLeft()
        ' No form is opened: the move routine is called directly on the freshly loaded league.
        LoadSample()
        Dim lstFarm = Skaters(1)
        Dim intPro As Short = Skaters(3)(0)
        udtTeam(1).udtFarm.intCaptain = lstFarm(0)
        udtTeam(1).udtFarm.intAssistant(1) = lstFarm(1)
        ' The assist stats get nonzero values so their survival below can be told apart from the
        ' cleared slots.
        udtTeam(1).udtFarm.intAssist(1) = 5
        udtTeam(1).intAssistant(2) = intPro
        udtTeam(1).intAssist(2) = 7

        ' Status 3 moves the farm captain and assistant up to the pro side, and status 1 moves the
        ' pro assistant down to the farm.
        VerifyMovePlayereDay1(lstFarm(0), 3)
        VerifyMovePlayereDay1(lstFarm(1), 3)
        VerifyMovePlayereDay1(intPro, 1)
        Assert.Equal({3S, 3S, 1S}, {udtPlayer(lstFarm(0)).intStatus(1), udtPlayer(lstFarm(1)).intStatus(1), udtPlayer(intPro).intStatus(1)})
        Assert.Equal({0S, 0S, 0S}, {udtTeam(1).udtFarm.intCaptain, udtTeam(1).udtFarm.intAssistant(1), udtTeam(1).intAssistant(2)})
        ' The assists statistics are not the assistant slots.
        Assert.Equal({5S, 7S}, {udtTeam(1).udtFarm.intAssist(1), udtTeam(1).intAssist(2)})
    End Sub

    <Fact>
    Public Sub ALeagueWithoutFullRatingsShowsItsSevenRatingsOnly()
        Dim f = OpenRoster()
        Try
            ' As OpenClientFile sets them for a league without full ratings.
            udtLeague.booFullRating = False
            ' Both stat counts are set to the coach count, as in a league without full ratings.
            ConIntPlayerStat = ConIntCoachStat
            ConIntGoalerStat = ConIntCoachStat
            Dim lblStat() As Label = CType(ControlArrayUtils.getControlArray(f, "lblStat", ""), Label())
            Dim lblStatLabel() As Label = CType(ControlArrayUtils.getControlArray(f, "lblStatLabel", ""), Label())
            Dim intGoalie As Integer = Numbers(f.lstPlayer3).First(Function(n) n > 10000)
            Pick(f.lstPlayer3, intGoalie)
            ' Labels come from row 1 of the stat name tables instead of row 0; the goalie's
            ' seventh rating sits at label 7 and OV at label 8.
            Assert.Equal({strGoalerStat(1, 7), CStr(udtGoaler(intGoalie - 10000).intStats(7)), "OV", CStr(Overall(intGoalie))}, {lblStatLabel(7).Text, lblStat(7).Text, lblStatLabel(8).Text, lblStat(8).Text})
            Pick(f.lstPlayer3, Skaters(3)(0))
            Assert.Equal(strPlayerStat(1, 1), lblStatLabel(1).Text)
            ' Control array entries can be Nothing, so they are skipped; seven ratings and OV make
            ' 8 visible labels.
            Assert.Equal(8, lblStat.Count(Function(l) l IsNot Nothing AndAlso l.Visible))
        Finally
            CloseRoster(f)
        End Try
    End Sub
End Class
