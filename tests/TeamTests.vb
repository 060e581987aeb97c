''' <summary>
''' frmTeam and the forms it opens (finance, coach, team news, prospects) on the sample league.
''' </summary>
Public Class TeamTests
    ''' <summary>
    ''' Opens the sample league with frmMain shown once before, as in the program, so that a form
    ''' closing back to frmMain does not run frmMain's Load (which empties the league) later.
    ''' </summary>
    Private Shared Sub OpenSample()
        Answering(Sub() Forms.frmMain.Show())
        LoadSample()
    End Sub

    ''' <summary>Shows frmTeam for the team, as frmMain does once the password is checked.</summary>
    Private Shared Function ShowTeam(intTeam As Short) As frmTeam
        intTeamSelect = intTeam
        Assert.Empty(Answering(Sub() Forms.frmTeam.Show()))
        Return Forms.frmTeam
    End Function

    ''' <summary>Raises the control's protected On... event method (Click, Leave, LostFocus) under Answering.</summary>
    Private Shared Function Raise(ctl As Control, strEvent As String) As List(Of String)
        ' GetType(Control) is searched because OnClick, OnLeave and OnLostFocus are protected
        ' members of Control, not of the concrete box. A misspelt event name makes GetMethod
        ' return Nothing, so Invoke fails with a NullReferenceException.
        Return Answering(Sub() GetType(Control).GetMethod("On" & strEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty}))
    End Function

    ''' <summary>Types the text in the box and leaves it (or loses focus); returns the messages shown.</summary>
    Private Shared Function Enter(txt As TextBox, strText As String, Optional strEvent As String = "Leave") As List(Of String)
        txt.Text = strText
        ' Setting Text alone runs no validation. Only the Leave or LostFocus raised next makes the
        ' form check and store the value, which is what the assertions then read back.
        Return Raise(txt, strEvent)
    End Function

    Private Shared Function Items(lst As ListBox) As String()
        ' Turns the list entries into strings so they can be compared with an expected array or
        ' searched with Array.IndexOf.
        Return lst.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    Private Shared Sub CallHandler(frm As Form, strName As String)
        ' Calls a private event handler by name with a Nothing sender and empty arguments. It
        ' reaches handlers such as menu clicks that have no button to press.
        frm.GetType().GetMethod(strName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TeamWithAPasswordOpensFromMainOnlyWithIt()
        OpenSample()
        ' This global flag is switched on so the warnings the tests expect are raised. The Finally
        ' block switches it off again so later tests start without it.
        booWarnMessage = True
        Try
            intTeamSelect = 3
            ' The password arrives through the input box that Answering fills. A wrong word yields
            ' only the error text and leaves frmTeam hidden, while the right one opens it and
            ' hides frmMain.
            Assert.Equal({"Password is incorrect!"}, Answering(Sub() CallHandler(Forms.frmMain, "mnuViewTeam_Click"), input:="pick"))
            Assert.False(Forms.frmTeam.Visible)
            Assert.Empty(Answering(Sub() CallHandler(Forms.frmMain, "mnuViewTeam_Click"), input:="puck"))
            Dim frm As frmTeam = Forms.frmTeam
            Assert.True(frm.Visible)
            Assert.False(Forms.frmMain.Visible)
            ' The boxes and labels are filled from sample team 3, including the coach labels for
            ' the pro and farm sides and the division and conference names.
            Assert.Equal({"Greywater Lynx", "GWL", "The Den", "Greywater", "Joel Varga", "Greywater Kits", "Victor Hale", "Ray Moreau", "Valley", "North Conference"},
                         {frm.txtTeamName.Text, frm.txtAbbre.Text, frm.txtArena.Text, frm.txtProCity.Text, frm.txtGm.Text, frm.txtFarmTeamName.Text, frm.lblCoach.Text, frm.lblFarmCoach.Text, frm.lblDivisionPro.Text, frm.lblConferencePro.Text})
            ' Exit hands control back to frmMain, which is why OpenSample showed frmMain once
            ' first.
            frm.cmdExit.PerformClick()
            Assert.True(Forms.frmMain.Visible)
        Finally
            booWarnMessage = False
        End Try
    End Sub

    <Fact>
    Public Sub TeamEditsAreStoredAndBadEntriesRefused()
        OpenSample()
        booWarnMessage = True
        Try
            Dim frm = ShowTeam(1)
            Assert.Equal({"Abbreviation must be 3 characters long!"}, Enter(frm.txtAbbre, "BH"))
            Assert.Equal({"Only numbers, letters and spaces are allowed in that textbox!"}, Enter(frm.txtTeamName, "Brookhaven <Otters>"))
            Assert.Equal({"No Valid Input!"}, Enter(frm.txtProMorale, "high"))
            ' Each refused entry leaves the stored record untouched, so abbreviation, name and
            ' morale keep their sample values.
            Assert.Equal({"BHO", "Brookhaven Otters", "50"}, {udtTeam(1).strAbbre, udtTeam(1).strName, CStr(udtTeam(1).intMorale)})

            Dim messages As New List(Of String)
            messages.AddRange(Enter(frm.txtAbbre, "BRV"))
            messages.AddRange(Enter(frm.txtTeamName, "Brookhaven Beavers"))
            messages.AddRange(Enter(frm.txtArena, "Beaver Dam"))
            messages.AddRange(Enter(frm.txtProCity, "North Brookhaven"))
            messages.AddRange(Enter(frm.txtGm, "Jo Lind"))
            messages.AddRange(Enter(frm.txtMessenger, "jolind"))
            messages.AddRange(Enter(frm.txtEmail, "jo@brookhaven.example"))
            messages.AddRange(Enter(frm.txtProMorale, "0"))
            messages.AddRange(Enter(frm.txtFarmTeamName, "Millbrook Kits"))
            messages.AddRange(Enter(frm.txtFarmAbbre, "MBK"))
            messages.AddRange(Enter(frm.txtFarmCity, "Millbrook Falls"))
            messages.AddRange(Enter(frm.txtFarmMorale, "77"))
            Assert.Empty(messages)
            With udtTeam(1)
                Assert.Equal({"BRV", "Brookhaven Beavers", "Beaver Dam", "North Brookhaven", "Jo Lind", "jolind", "jo@brookhaven.example", "1", "Millbrook Kits", "MBK", "Millbrook Falls", "77"},
                             {.strAbbre, .strName, .strArena, .strCity, .strGM, .strMessenger, .strEmail, CStr(.intMorale), .udtFarm.strName, .udtFarm.strAbbre, .udtFarm.strCity, CStr(.udtFarm.intMorale)})
            End With
            Assert.Equal("1", frm.txtProMorale.Text)
            ' Renaming the team also refreshes frmMain's division list, so the change shows there
            ' without reopening the league.
            Assert.Contains("Brookhaven Beavers", Items(Forms.frmMain.lstDivision1))
            frm.Close()
        Finally
            booWarnMessage = False
        End Try
    End Sub

    <Fact>
    Public Sub FullFarmAndStatsResetAreSetForTheTeam()
        OpenSample()
        Dim frm = ShowTeam(1)
        ' Each Click toggles the farm's full-farm flag: the first sets it and the second clears
        ' it.
        Assert.Empty(Raise(frm.chkFullFarm, "Click"))
        Assert.True(udtTeam(1).udtFarm.booFullFarm)
        Raise(frm.chkFullFarm, "Click")
        Assert.False(udtTeam(1).udtFarm.booFullFarm)

        ' Answering No leaves the reset flag false. The plain Answering calls that follow use the
        ' default answer, which confirms, so both reset flags end true.
        Assert.Equal({"Are you sure you want to Reset your pro team stats?"}, Answering(Sub() frm.cmdResetProStats.PerformClick(), DialogResult.No))
        Assert.False(udtTeam(1).booProGMResetStat)
        Answering(Sub() frm.cmdResetProStats.PerformClick())
        Answering(Sub() frm.cmdResetFarmStats.PerformClick())
        Assert.True(udtTeam(1).booProGMResetStat And udtTeam(1).booFarmGMResetStat)
        frm.Close()
    End Sub

    <Fact>
    Public Sub FiredCoachesAreReplacedThroughChangeCoach()
        OpenSample()
        Dim frm = ShowTeam(1)
        ' Firing asks for confirmation, and the default answer accepts it. After both firings the
        ' team has coach ID 0 on both sides and coaches 1 and 2 are back at team 0.
        Assert.Equal({"Are you sure you want to fire Irene Walsh?"}, Answering(Sub() frm.cmdFireFarm.PerformClick()))
        Answering(Sub() frm.cmdFirePro.PerformClick())
        Assert.Equal({0, 0, 0, 0}, {udtTeam(1).intCoachID, udtTeam(1).udtFarm.intCoachID, udtCoach(1).intTeam, udtCoach(2).intTeam})
        ' With no pro coach, the label is blank and the fire button is disabled, so a coach can't
        ' be fired twice.
        Assert.Equal({"", "", "False"}, {frm.lblCoach.Text, frm.lblFarmCoach.Text, CStr(frm.cmdFirePro.Enabled)})

        Answering(Sub() frm.cmdChangeCoach.PerformClick())
        Dim frmCoach = Forms.frmCoach
        ' After the firings only these four coaches are listed, each with the suffix that marks
        ' them free to hire.
        Assert.Equal({"Dale Kerr-Available", "Frank Ulrich-Available", "Gordon Pike-Available", "Irene Walsh-Available"}, Items(frmCoach.lstCoach))
        frmCoach.lstCoach.SelectedIndex = 3
        ' The hire prompt names the team, salary and years, and the default answer accepts.
        ' frmCoach then hides and frmTeam is shown again.
        Assert.Equal({"Brookhaven Otters wants to hire Irene Walsh for $300,000 for 1 year(s)?"}, Answering(Sub() frmCoach.cmdHireCoach.PerformClick()))
        Assert.False(frmCoach.Visible)

        Answering(Sub() frm.cmdFarmChangeCoach.PerformClick())
        frmCoach = Forms.frmCoach
        frmCoach.lstCoach.SelectedIndex = 2
        Answering(Sub() frmCoach.cmdHireCoach.PerformClick())
        ' Index 3 in the pro list was coach 2 and index 2 in the farm list was coach 1. Both now
        ' record team 1, and the fire buttons are enabled again.
        Assert.Equal({2, 1, 1, 1}, {udtTeam(1).intCoachID, udtTeam(1).udtFarm.intCoachID, udtCoach(1).intTeam, udtCoach(2).intTeam})
        Assert.Equal({"Irene Walsh", "Gordon Pike", "True", "True"}, {frm.lblCoach.Text, frm.lblFarmCoach.Text, CStr(frm.cmdFirePro.Enabled), CStr(frm.cmdFireFarm.Enabled)})
        Assert.True(frm.Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub HiringReleasesTheFormerCoachAndNeedsAContract()
        OpenSample()
        ' Coach 13 is given a contract of 2 before the form opens, so the hire further down
        ' succeeds.
        udtCoach(13).intContract = 2
        booWarnMessage = True
        Try
            Dim frm = ShowTeam(2)
            Answering(Sub() frm.cmdChangeCoach.PerformClick())
            Dim frmCoach = Forms.frmCoach
            frmCoach.lstCoach.SelectedIndex = 0
            ' The coach at index 0 is refused with a message and the hire goes no further.
            Assert.Equal({"Dale Kerr does not have a valid contract."}, Answering(Sub() frmCoach.cmdHireCoach.PerformClick()))
            frmCoach.lstCoach.SelectedIndex = 1
            Answering(Sub() frmCoach.cmdHireCoach.PerformClick(), DialogResult.No)
            ' After answering No, team 2 still has coach 3, and coaches 13 and 14 remain free.
            Assert.Equal({3, 2, 0, 0}, {udtTeam(2).intCoachID, udtCoach(3).intTeam, udtCoach(13).intTeam, udtCoach(14).intTeam})
            Assert.True(frmCoach.Visible)
            Answering(Sub() frmCoach.cmdHireCoach.PerformClick())
            ' Accepting hires coach 13 and releases the former pro coach 3 to team 0.
            Assert.Equal({13, 2, 0}, {udtTeam(2).intCoachID, udtCoach(13).intTeam, udtCoach(3).intTeam})
            Assert.Equal("Frank Ulrich", frm.lblCoach.Text)

            Answering(Sub() frm.cmdFarmChangeCoach.PerformClick())
            frmCoach = Forms.frmCoach
            ' Picks the entry by its text, because the list order depends on which coaches are
            ' free at this point.
            frmCoach.lstCoach.SelectedIndex = Array.IndexOf(Items(frmCoach.lstCoach), "Lars Engel-Available")
            ' With warnings on, both the offer and a success message are shown.
            Assert.Equal({"Ellis Deckhands wants to hire Lars Engel for $950,000 for 3 year(s)?", "Ellis Deckhands successfully hires Lars Engel."},
                         Answering(Sub() frmCoach.cmdHireCoach.PerformClick()))
            ' The farm now has coach 3, the pro coach released above, and the former farm coach 4
            ' has been released to team 0.
            Assert.Equal({3, 2, 0}, {udtTeam(2).udtFarm.intCoachID, udtCoach(3).intTeam, udtCoach(4).intTeam})
            frm.Close()
        Finally
            booWarnMessage = False
        End Try
    End Sub

    <Fact>
    Public Sub FinanceShowsTheTeamFiguresAndClosesBackToTheTeam()
        OpenSample()
        Dim frm = ShowTeam(3)
        Assert.Empty(Answering(Sub() frm.cmdFinance.PerformClick()))
        Dim frmFinance = Forms.frmTeamFinance
        Assert.True(frmFinance.Visible)
        Assert.False(frm.Visible)
        ' The figures come from sample team 3. Money is formatted as currency with LocalFormat,
        ' and the pro payroll is computed with PayrollPro so the expected text follows that
        ' function.
        Assert.Equal({"Greywater Lynx Finance", 5000000.ToString("C", LocalFormat), 1380000.ToString("C", LocalFormat), PayrollPro(3, 1, False).ToString("C", LocalFormat), "17050", "100", "200", "40"},
                     {frmFinance.lblTeamName.Text, frmFinance.lblFinance.Text, frmFinance.lblCoachSalaries.Text, frmFinance.lblProPlayerSalaries.Text, frmFinance.lblArenaCapacityTotal.Text, frmFinance.txtTicket1.Text, frmFinance.txtTicket5.Text, frmFinance.txtProSeasonTicket.Text})
        ' The client edition lets the GM change ticket prices only, and only where the league allows it.
        Assert.Equal({True, True, False, False, False}, {frmFinance.txtTicket1.Enabled, frmFinance.txtFarmTicket1.Enabled, frmFinance.txtArenaCapacity1.Enabled, frmFinance.txtProSeasonTicket.Enabled, frmFinance.txtProTeamPopularity.Enabled})
        ' Closing frmTeamFinance brings frmTeam back.
        frmFinance.cmdExit.PerformClick()
        Assert.True(frm.Visible)
        Assert.False(frmFinance.Visible)

        ' Once the league forbids GM ticket changes, the next opening of the finance form disables
        ' the ticket boxes as well.
        udtLeague.booGMCanChangeTicketPrice = False
        frm.cmdFinance.PerformClick()
        Assert.False(Forms.frmTeamFinance.txtTicket1.Enabled)
        Forms.frmTeamFinance.cmdExit.PerformClick()

        ' A player under the league's injury line is paid nothing, suspended or not.
        udtLeague.intInjuryPayroll = 80
        udtLeague.booSuspensionPayroll = True
        ' Takes two team-3 players under contract, one whose first status value is 2 or more and
        ' one whose value is 1 or less. Both get a condition of 50, below the injury line of 80
        ' set above.
        Dim udtHurt = {udtPlayer.First(Function(p) p IsNot Nothing AndAlso p.booUse AndAlso p.intTeam = 3 AndAlso p.intContract > 0 AndAlso p.intStatus(1) >= 2),
                       udtPlayer.First(Function(p) p IsNot Nothing AndAlso p.booUse AndAlso p.intTeam = 3 AndAlso p.intContract > 0 AndAlso p.intStatus(1) <= 1)}
        For Each p In udtHurt : p.sngCondition = 50 : Next
        frm.cmdFinance.PerformClick()
        Dim strHurt = {Forms.frmTeamFinance.lblProPlayerSalaries.Text, Forms.frmTeamFinance.lblFarmPlayerSalaries.Text}
        Forms.frmTeamFinance.cmdExit.PerformClick()
        ' The salary text is captured first and then compared after a suspension is added, so the
        ' labels must not change.
        For Each p In udtHurt : p.intSuspension = 3 : Next
        Assert.Empty(Answering(Sub() frm.cmdFinance.PerformClick()))
        Assert.Equal(strHurt, {Forms.frmTeamFinance.lblProPlayerSalaries.Text, Forms.frmTeamFinance.lblFarmPlayerSalaries.Text})
        Forms.frmTeamFinance.Close()
        frm.Close()
    End Sub

    ''' <summary>
    ''' Each level's price is kept between the levels around it. The expected values show level 2's
    ''' 150 stored as 99, level 3's 10 raised to 26, level 4's 50 lowered to 25, and farm level 2's
    ''' 40 stored as 34.
    ''' </summary>
    <Fact>
    Public Sub TicketPricesFallFromLevel1To4WithinTheLeagueMaxima()
        OpenSample()
        Dim frm = ShowTeam(2)
        frm.cmdFinance.PerformClick()
        Dim frmFinance = Forms.frmTeamFinance
        Dim messages As New List(Of String)
        messages.AddRange(Enter(frmFinance.txtTicket2, "150"))
        messages.AddRange(Enter(frmFinance.txtTicket3, "10"))
        messages.AddRange(Enter(frmFinance.txtTicket4, "50"))
        messages.AddRange(Enter(frmFinance.txtFarmTicket2, "40"))
        Assert.Empty(messages)
        ' An entry over the league maximum is stored as that maximum, 999 here, and the message
        ' names the level and the limit.
        Assert.Equal({"The value you have entered is higher than the Pro Maximum Ticket Price Level 1 of 999."}, Enter(frmFinance.txtTicket1, "1500"))
        Assert.Equal({"The value you have entered is higher than the Farm Maximum Ticket Price Level 1 of 999."}, Enter(frmFinance.txtFarmTicket1, "1200"))
        Assert.Equal({999, 99, 26, 25, 999, 34}, {udtTeam(2).intTicketPrice(1), udtTeam(2).intTicketPrice(2), udtTeam(2).intTicketPrice(3), udtTeam(2).intTicketPrice(4), udtTeam(2).udtFarm.intTicketPrice(1), udtTeam(2).udtFarm.intTicketPrice(2)})
        Assert.Equal({"999", "99", "26", "25"}, {frmFinance.txtTicket1.Text, frmFinance.txtTicket2.Text, frmFinance.txtTicket3.Text, frmFinance.txtTicket4.Text})
        ' With the level-1 maximum raised to the Short limit, 32500 is still expected to be stored
        ' as 32000.
        udtLeague.intMaxTicketPrice1 = 32767
        Enter(frmFinance.txtTicket1, "32500")
        Assert.Equal(32000, udtTeam(2).intTicketPrice(1))
        ' Text that isn't a number is refused with a message, and the stored level-4 price stays
        ' 25.
        Assert.Equal({"No Valid Input!"}, Enter(frmFinance.txtTicket4, "cheap"))
        Assert.Equal(25, udtTeam(2).intTicketPrice(4))
        ' A price of 0 is kept like any other, also where the level above is 1.
        Enter(frmFinance.txtTicket4, "0")
        Enter(frmFinance.txtTicket3, "1")
        ' Entering 20 below a level 3 of 1 ends with the box showing 0. Likewise, farm level 2
        ' shows 0 after 5 is entered under a farm level 1 of 1.
        Enter(frmFinance.txtTicket4, "20")
        Enter(frmFinance.txtFarmTicket2, "0")
        Enter(frmFinance.txtFarmTicket1, "1")
        Enter(frmFinance.txtFarmTicket2, "5")
        Assert.Equal({"1", "0", "1", "0"}, {frmFinance.txtTicket3.Text, frmFinance.txtTicket4.Text, frmFinance.txtFarmTicket1.Text, frmFinance.txtFarmTicket2.Text})
        frmFinance.Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub FullModeEditsArenaCapacitySeasonTicketsAndPopularity()
        OpenSample()
        ' FullSTHS turns on the arena, season-ticket and popularity boxes. The Finally block sets
        ' it back so the other finance tests see the limited form.
        FullSTHS = True
        Try
            Dim frm = ShowTeam(2)
            frm.cmdFinance.PerformClick()
            Dim frmFinance = Forms.frmTeamFinance
            Assert.Equal({True, True, True, True}, {frmFinance.txtArenaCapacity1.Enabled, frmFinance.txtFarmSeasonTicket.Enabled, frmFinance.txtProTeamPopularity.Enabled, frmFinance.txtFarmTeamPopularity.Enabled})
            Dim messages As New List(Of String)
            messages.AddRange(Enter(frmFinance.txtArenaCapacity1, "2500"))
            messages.AddRange(Enter(frmFinance.txtFarmArenaCapacity2, "1500"))
            ' The season-ticket and popularity boxes are checked on LostFocus rather than Leave,
            ' so the test raises that event for them.
            messages.AddRange(Enter(frmFinance.txtProSeasonTicket, "150", "LostFocus"))
            messages.AddRange(Enter(frmFinance.txtFarmSeasonTicket, "12.5", "LostFocus"))
            messages.AddRange(Enter(frmFinance.txtProTeamPopularity, "1234", "LostFocus"))
            Assert.Empty(messages)
            With udtTeam(2)
                ' The pro season ticket of 150 is stored as 100 and the popularity of 1234 as 999.
                ' The farm's 12.5 keeps its fraction.
                Assert.Equal({2500, 1500, 100, 12.5, 999}, {CSng(.lngArenaCapacity(1)), CSng(.udtFarm.lngArenaCapacity(2)), .sngSeasonTicket, .udtFarm.sngSeasonTicket, .sngTeamPopularity})
            End With
            ' Changing one capacity level updates the matching total label at once: the pro total
            ' reads 17550 and the farm total 3500.
            Assert.Equal({"17550", "3500"}, {frmFinance.lblArenaCapacityTotal.Text, frmFinance.lblFarmArenaCapacityTotal.Text})
            frmFinance.Close()
            frm.Close()
        Finally
            FullSTHS = False
        End Try
    End Sub

    <Fact>
    Public Sub CoachListSearchesEditsStatsAndEntersANewCoach()
        OpenSample()
        booWarnMessage = True
        Try
            ' Cleared before frmCoach is shown on its own, outside frmTeam's change-coach buttons.
            intFormOpening = 0
            Dim frmCoach = Forms.frmCoach
            Assert.Empty(Answering(Sub() frmCoach.Show()))
            Assert.Equal(14, frmCoach.lstCoach.Items.Count)
            ' Searching with an upper-case surname still selects the mixed-case entry and fills
            ' its stat boxes.
            Assert.Empty(Answering(Sub() frmCoach.cmdSearch.PerformClick(), input:="ULRICH"))
            Assert.Equal({"Frank Ulrich-Available", "88", "45"}, {frmCoach.lstCoach.SelectedItem.ToString(), frmCoach.txtStats5.Text, frmCoach.txtStats7.Text})
            Assert.Equal({"Coaches not found!"}, Answering(Sub() frmCoach.cmdSearch.PerformClick(), input:="Zamboni"))

            Assert.Empty(Enter(frmCoach.txtStats1, "55"))
            Assert.Empty(Enter(frmCoach.txtStats7, "90"))
            Assert.Equal({"No Valid Input!"}, Enter(frmCoach.txtStats3, "x"))
            Assert.Empty(Enter(frmCoach.txtStats3, "70"))
            ' The coach found by the search is in slot 13. Only stats 1, 3 and 7 change, and the
            ' refused "x" is not stored.
            Assert.Equal("55 68 70 69 88 74 90", String.Join(" ", Enumerable.Range(1, 7).Select(Function(i) udtCoach(13).intStats(i))))

            ' The first click switches to entry mode: the caption becomes Save Coach, the boxes
            ' are cleared and enabled, and Erase is disabled.
            frmCoach.cmdNew.PerformClick()
            Assert.Equal({"Save Coach", "", "", "True", "True", "False"}, {frmCoach.cmdNew.Text, frmCoach.txtName.Text, frmCoach.txtStats7.Text, CStr(frmCoach.txtName.Enabled), CStr(frmCoach.txtStats7.Enabled), CStr(frmCoach.cmdErase.Enabled)})
            Dim txtStats() As TextBox = CType(ControlArrayUtils.getControlArray(frmCoach, "txtStats", ""), TextBox())
            frmCoach.txtName.Text = "Nina Holm"
            frmCoach.txtCountry.Text = "NOR"
            frmCoach.txtAge.Text = "40"
            frmCoach.txtSalary.Text = "750000"
            frmCoach.txtContract.Text = "3"
            For i As Integer = 1 To 7
                txtStats(i).Text = CStr(60 + i)
            Next
            ' The second click saves the coach into slot 15, the next one after the 14 sample
            ' coaches. The new coach is free (team 0), is selected in the list, and the caption
            ' returns to New Coach.
            Assert.Empty(Answering(Sub() frmCoach.cmdNew.PerformClick()))
            With udtCoach(15)
                Assert.Equal({"True", "15", "0", "Nina Holm", "NOR", "40", "750000", "3", "61 62 63 64 65 66 67"},
                             {CStr(.booUse), CStr(.intNumber), CStr(.intTeam), .strName, .strCountry, CStr(.intAge), CStr(.lngSalary), CStr(.intContract), String.Join(" ", Enumerable.Range(1, 7).Select(Function(i) .intStats(i)))})
            End With
            Assert.Equal({"Nina Holm-Available", "New Coach"}, {frmCoach.lstCoach.SelectedItem.ToString(), frmCoach.cmdNew.Text})
            frmCoach.Close()
        Finally
            booWarnMessage = False
        End Try
    End Sub

    <Fact>
    Public Sub NewCoachTakesTheFirstFreeSlotWithinTheLeagueLimits()
        OpenSample()
        ' Emptying slot 14 leaves a gap, so the new coach should take slot 14 rather than 15.
        udtCoach(14) = New TypeCoach
        booWarnMessage = True
        Try
            intFormOpening = 0
            Dim frmCoach = Forms.frmCoach
            Answering(Sub() frmCoach.Show())
            frmCoach.lstCoach.SelectedIndex = Array.IndexOf(Items(frmCoach.lstCoach), "Frank Ulrich-Available")
            frmCoach.cmdNew.PerformClick()
            ' Boxes left while the new coach is entered leave the coach shown before alone.
            Dim messages As New List(Of String)
            messages.AddRange(Enter(frmCoach.txtAge, "30"))
            messages.AddRange(Enter(frmCoach.txtStats2, "40"))
            messages.AddRange(Enter(frmCoach.txtSalary, "99000000"))
            messages.AddRange(Enter(frmCoach.txtContract, "9"))
            Assert.Empty(messages)
            frmCoach.txtName.Text = "Ola Berg"
            frmCoach.cmdNew.PerformClick()
            ' Coach 13, shown before New was pressed, keeps its age, stat, salary and contract.
            Assert.Equal({63, 68, 1000000, 0}, {CInt(udtCoach(13).intAge), CInt(udtCoach(13).intStats(2)), CInt(udtCoach(13).lngSalary), CInt(udtCoach(13).intContract)})
            With udtCoach(14)
                Assert.True(.booUse)
                ' The entries went to the new coach instead. A salary of 99,000,000 is stored as
                ' 12,000,000 and a contract of 9 as 5, and slot 15 stays unused.
                Assert.Equal({14, 30, 40, 12000000, 5}, {CInt(.intNumber), CInt(.intAge), CInt(.intStats(2)), CInt(.lngSalary), CInt(.intContract)})
            End With
            Assert.False(udtCoach(15).booUse)
            frmCoach.Close()
        Finally
            booWarnMessage = False
        End Try
    End Sub

    <Fact>
    Public Sub TeamNewsAreWrittenSelectedAndDeleted()
        OpenSample()
        Dim frm = ShowTeam(3)
        ' Team news hides frmTeam and opens on the team's first message.
        frm.cmdTeamNews.PerformClick()
        Dim frmMessage = Forms.frmMessage
        Assert.False(frm.Visible)
        Assert.Equal({"New captain", "The Lynx will name their captain before the first game."}, {frmMessage.txtTitle.Text, frmMessage.txtMessage.Text})

        frmMessage.cmdNew.PerformClick()
        Assert.Equal({"", "", "False"}, {frmMessage.txtTitle.Text, frmMessage.txtMessage.Text, CStr(frmMessage.cmdNew.Enabled)})
        Assert.Equal({"Invalid Characters were found. The following characters are not accepted : < > &"}, Enter(frmMessage.txtMessage, "We want a <b>center</b> & a wing.", "LostFocus"))
        ' After the refusal, focus is put back in the message box so the text can be corrected.
        Assert.True(frmMessage.txtMessage.Focused)
        Assert.Empty(Enter(frmMessage.txtTitle, "Trade talk", "LostFocus"))
        Assert.Empty(Enter(frmMessage.txtMessage, "We want a center and a wing.", "LostFocus"))
        frmMessage.cmdSave.PerformClick()
        With udtTeam(3).udtMessage(2)
            ' The saved message goes to slot 2, the first free one, and its owner is set to the
            ' team's GM.
            Assert.Equal({"True", "Trade talk", "We want a center and a wing.", "Joel Varga"}, {CStr(.booUse), .strTitle, .strMessage, .strOwner})
        End With
        Assert.Equal(2, frmMessage.lstCurrentMessage.Items.Count)
        ' List entries end with " - " and the title, which the later lookups rely on.
        Assert.EndsWith(" - Trade talk", frmMessage.lstCurrentMessage.SelectedItem.ToString())

        ' New, then picking an existing item, edits that item rather than adding another.
        frmMessage.cmdNew.PerformClick()
        frmMessage.lstCurrentMessage.SelectedIndex = Array.FindIndex(Items(frmMessage.lstCurrentMessage), Function(s) s.EndsWith(" - New captain"))
        Assert.Equal("New captain", frmMessage.txtTitle.Text)
        frmMessage.txtTitle.Text = "Captain named"
        frmMessage.cmdSave.PerformClick()
        Assert.Equal("Captain named", udtTeam(3).udtMessage(1).strTitle)
        frmMessage.cmdDelete.PerformClick()
        ' Deleting clears the slot's use flag. The list and boxes then move to the remaining
        ' message.
        Assert.False(udtTeam(3).udtMessage(1).booUse)
        Assert.Equal({"Trade talk"}, Items(frmMessage.lstCurrentMessage).Select(Function(s) s.Substring(s.LastIndexOf(" - ") + 3)))
        Assert.Equal("Trade talk", frmMessage.txtTitle.Text)
        frmMessage.cmdExit.PerformClick()
        Assert.True(frm.Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ProspectsListTheTeamsOwnWithSearchAndDetails()
        OpenSample()
        booWarnMessage = True
        Try
            Dim frm = ShowTeam(4)
            ' Prospects hides frmTeam and lists only the prospects of team 4.
            frm.cmdProspect.PerformClick()
            Dim frmProspect = Forms.frmProspect
            Assert.False(frm.Visible)
            Assert.Equal({"Sean Quill"}, Items(frmProspect.lstProspect))
            Assert.Equal("Red Mesa Scorpions - 1 Prospects", frmProspect.lblTeamName.Text)
            ' Opened from frmTeam, the prospect form is read-only: Add and the name box are
            ' disabled.
            Assert.False(frmProspect.cmdAdd.Enabled Or frmProspect.txtName.Enabled)
            ' A lower-case search finds the prospect and fills the detail boxes.
            Assert.Empty(Answering(Sub() frmProspect.cmdSearch.PerformClick(), input:="quill"))
            Assert.Equal({"Sean Quill", "Red Mesa Scorpions", "2025", "2", "Goalie, junior"},
                         {frmProspect.txtName.Text, frmProspect.txtTeam.Text, frmProspect.txtDraftYear.Text, frmProspect.txtOverallPick.Text, frmProspect.txtInformation.Text})
            Assert.Equal({"Prospect not found!"}, Answering(Sub() frmProspect.cmdSearch.PerformClick(), input:="Henrik"))
            frmProspect.cmdExit.PerformClick()
            Assert.True(frm.Visible)
            frm.Close()
        Finally
            booWarnMessage = False
        End Try
    End Sub

    <Fact>
    Public Sub ANewsItemSavedRightAfterAnotherTakesItsOwnSlot()
        OpenSample()
        Dim frm = ShowTeam(3)
        frm.cmdTeamNews.PerformClick()
        Dim frmMessage = Forms.frmMessage
        frmMessage.cmdNew.PerformClick()
        frmMessage.txtTitle.Text = "Camp update"
        frmMessage.txtMessage.Text = "Camp opens Monday."
        frmMessage.cmdSave.PerformClick()
        frmMessage.cmdNew.PerformClick()
        ' A Save right after New, with nothing typed yet, still creates slot 3 instead of
        ' overwriting slot 2.
        frmMessage.cmdSave.PerformClick()
        Assert.Equal(3S, CType(frmMessage.lstCurrentMessage.SelectedItem, ListBoxClass).intNumber)
        frmMessage.txtTitle.Text = "Line change"
        frmMessage.cmdSave.PerformClick()
        ' Editing the selected item and saving writes to slot 3 only, and slot 2 keeps the camp
        ' message.
        Assert.Equal({"Camp update", "Camp opens Monday.", "Line change"}, {udtTeam(3).udtMessage(2).strTitle, udtTeam(3).udtMessage(2).strMessage, udtTeam(3).udtMessage(3).strTitle})
        frmMessage.cmdExit.PerformClick()
        frm.Close()
    End Sub
End Class
