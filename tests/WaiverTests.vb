''' <summary>
''' Issue 9: the waiver form opened from the main window, and the rules of WaiverShowInterest and
''' WaiverDeadLine. In the sample, slot 1 holds Otto Brandvold (C/LW) of team 1 and slot 2 the
''' goalie Wes Calloway of team 2.
''' </summary>
Public Class WaiverTests
    ''' <summary>Opens the waivers of the team (one without a password) from the main window.</summary>
    Private Function OpenWaiver(intTeam As Short) As frmWaiver
        ' The shared intTeamSelect must be set before the menu click, because the opened form
        ' follows it: with team 1 selected, the title check in the first test expects Brookhaven
        ' Otters.
        intTeamSelect = intTeam
        Forms.frmMain.mnuWaiver.PerformClick()
        Assert.True(Forms.frmWaiver.Visible)
        ' The main window stays hidden while the waiver form is open. Exit shows it again, as the
        ' first test checks after cmdExit.
        Assert.False(Forms.frmMain.Visible)
        Return Forms.frmWaiver
    End Function

    ''' <summary>Selects the entry and clicks Claim with the messages on; returns what they said.</summary>
    Private Function Claim(frm As frmWaiver, intIndex As Integer) As List(Of String)
        frm.lstWaiver.SelectedIndex = intIndex
        ' The warning flag is switched on so the refusal and confirmation boxes appear and
        ' Answering can record them. It is switched off again in Finally, even when the click
        ' throws, so later calls run without boxes.
        booWarnMessage = True
        Try
            Return Answering(Sub() frm.cmdClaim.PerformClick())
        Finally
            booWarnMessage = False
        End Try
    End Function

    Private Sub ShowMainThenLoadSample()
        ' The main window's Load starts the variables afresh, so it is shown before the league opens.
        Forms.frmMain.Show()
        ' Pending messages are processed so the main window's Load has finished before LoadSample
        ' opens the league. If Load ran later, it would wipe the loaded league.
        Application.DoEvents()
        LoadSample()
    End Sub

    <Fact>
    Public Sub WaiverFormListsTheEntriesClaimsOneAndClosesToTheMainWindow()
        ShowMainThenLoadSample()
        Dim frm As frmWaiver = OpenWaiver(1)
        Try
            Assert.Equal(strFormTitle & " - Brookhaven Otters - Waivers", frm.Text)
            ' The expected overall values are taken from the player indexes stored in the waiver
            ' slots, so they match whatever ratings the sample writer produced.
            Dim intOtto As Short = udtLeague.udtWaiver(1).intPlayer, intWes As Short = udtLeague.udtWaiver(2).intPlayer
            Assert.Equal({"Otto Brandvold(C)(LW) / " & Overall(intOtto) & " OV / From Brookhaven Otters / Day 1",
                          "Wes Calloway(G) / " & Overall(intWes) & " OV / From Port Ellis Mariners / Day 1"},
                         frm.lstWaiver.Items.Cast(Of ListBoxClass).Select(Function(o) o.strName))
            ' Each list item carries its waiver slot number, 1 and 2, rather than the player
            ' index.
            Assert.Equal({1S, 2S}, frm.lstWaiver.Items.Cast(Of ListBoxClass).Select(Function(o) o.intNumber))

            ' List index 1 is waiver slot 2 (Wes). The claim stores team 1 as that slot's claimant
            ' and puts the slot number 2 in the team's first pick slot.
            Assert.Equal({"Brookhaven Otters show interest in Wes Calloway from waiver."}, Claim(frm, 1))
            Assert.Equal(1S, udtLeague.udtWaiver(2).intToTeam)
            Assert.Equal(2S, udtTeam(1).intWaiverPick(1))
            Assert.EndsWith(" / Day 1 / Claimed by Brookhaven Otters", CType(frm.lstWaiver.Items(1), ListBoxClass).strName)
            Assert.DoesNotContain("Claimed", CType(frm.lstWaiver.Items(0), ListBoxClass).strName)

            frm.cmdExit.PerformClick()
            Assert.False(frm.Visible)
            Assert.True(Forms.frmMain.Visible)
        Finally
            ' The default form instance is shared across tests, so it is closed even when an
            ' assertion fails.
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClaimOnAClaimedEntryOrWithAFullRosterIsRefused()
        ShowMainThenLoadSample()
        Dim frm As frmWaiver = OpenWaiver(1)
        ' Team 1 claims Otto first, so team 4 then meets an entry already claimed by a team with
        ' priority.
        Claim(frm, 0)
        frm.Close()
        frm = OpenWaiver(4)
        Try
            Assert.Equal({"Red Mesa Scorpions cannot claim Otto Brandvold from waivers because " & Environment.NewLine & "Brookhaven Otters has already claimed him and has priority."}, Claim(frm, 0))
            Assert.Equal(1S, udtLeague.udtWaiver(1).intToTeam)
            Assert.Equal(0S, udtTeam(4).intWaiverPick(1))

            ' The maximum is set equal to team 4's current count, so one more player would exceed
            ' it and the claim is refused, leaving the entry unclaimed.
            udtLeague.intMaximumPlayerPerTeam = NumberOfPlayerinTeam(4)
            Assert.Equal({"This can’t be done because Red Mesa Scorpions would be over the Maximum Players per Team option."}, Claim(frm, 1))
            Assert.Equal(0S, udtLeague.udtWaiver(2).intToTeam)
            Assert.Equal(0S, udtTeam(4).intWaiverPick(1))
            Assert.DoesNotContain("Claimed", CType(frm.lstWaiver.Items(1), ListBoxClass).strName)

            ' A maximum below the current count is refused the same way.
            udtLeague.intMaximumPlayerPerTeam = NumberOfPlayerinTeam(4) - 1S
            Assert.Equal({"This can’t be done because Red Mesa Scorpions would be over the Maximum Players per Team option."}, Claim(frm, 1))
            Assert.Equal(0S, udtLeague.udtWaiver(2).intToTeam)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WaiverDeadLineFollowsTheSeasonAndTheLongerSchedule()
        LoadSample()
        Assert.False(WaiverDeadLine())                ' season not started
        udtLeague.booSeasonStarted = True
        udtLeague.booPreSeason = True
        udtLeague.intNextDay = 80
        Assert.False(WaiverDeadLine())                ' preseason
        udtLeague.booPreSeason = False
        udtLeague.booPlayOffStarted = True
        Assert.True(WaiverDeadLine())                 ' playoffs
        udtLeague.booPlayOffStarted = False
        udtLeague.intProScheduleTotalDay = 60
        udtLeague.intFarmScheduleTotalDay = 82
        udtLeague.intWaiverDeadLine = 50              ' 50 % of the longer schedule: day 41
        udtLeague.intNextDay = 41
        Assert.False(WaiverDeadLine())
        ' The longer schedule is the farm's 82 days, and 82 × 50 / 100 = 41. Day 41 is still open,
        ' and day 42 is past the deadline.
        udtLeague.intNextDay = 42
        Assert.True(WaiverDeadLine())
        ' Past the deadline, the claim is refused and the slot's claimant stays 0.
        Assert.False(WaiverShowInterest(1, 1, False))
        Assert.Equal(0S, udtLeague.udtWaiver(1).intToTeam)
        ' At 100 %, the deadline moves to day 82, so day 42 is open again.
        udtLeague.intWaiverDeadLine = 100
        Assert.False(WaiverDeadLine())
    End Sub

    <Fact>
    Public Sub WaiverShowInterestRecordsClaimsInTheTeamsTenPickSlots()
        LoadSample()
        udtLeague.booWaivers = False
        Assert.False(WaiverShowInterest(1, 1, False))
        Assert.Equal(0S, udtLeague.udtWaiver(1).intToTeam)
        udtLeague.booWaivers = True

        Dim booDone As Boolean = True
        ' Slot 0 is not an entry. booDone starts True, so the next assertion proves the call
        ' itself returned False.
        Assert.Equal({"General Error"}, Answering(Sub() booDone = WaiverShowInterest(1, 0, False)))
        Assert.False(booDone)

        ' The claim takes the first empty slot; with all ten taken it stays but raises General Error.
        For intSlot As Short = 1 To 9
            ' Pick slots 1 to 9 are filled so that only slot 10 is empty.
            udtTeam(1).intWaiverPick(intSlot) = 400
        Next
        Assert.True(WaiverShowInterest(1, 1, False))
        Assert.Equal(1S, udtTeam(1).intWaiverPick(10))
        ' With all ten pick slots taken, the claim still records team 1 on entry 2 and returns
        ' True, but it also shows General Error.
        Assert.Equal({"General Error"}, Answering(Sub() booDone = WaiverShowInterest(2, 1, False)))
        Assert.True(booDone)
        Assert.Equal(1S, udtLeague.udtWaiver(2).intToTeam)
    End Sub

    <Fact>
    Public Sub WaiverListHidesTheOverallWhenTheLeagueDoes()
        ShowMainThenLoadSample()
        ' The option is changed after the league loads and before the form opens, and the list
        ' built on opening leaves out the overall.
        udtLeague.booShowOverall = False
        Dim frm As frmWaiver = OpenWaiver(1)
        Try
            Assert.Equal("Otto Brandvold(C)(LW) / From Brookhaven Otters / Day 1", CType(frm.lstWaiver.Items(0), ListBoxClass).strName)
        Finally
            frm.Close()
        End Try
    End Sub
End Class
