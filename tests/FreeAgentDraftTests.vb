''' <summary>
''' Free agents (ClientfrmFreeAgent) and draft list (ClientFrmDraft) of team 1 on the sample
''' league, driven through the forms' own controls and handlers.
''' </summary>
Public Class FreeAgentDraftTests

    ''' <summary>
    ''' Returns the number the forms keep in ListBoxClass.intNumber: a skater's index in udtPlayer,
    ''' or a goalie's index in udtGoaler plus 10000, so goalie 3 comes back as 10003. Skaters are
    ''' searched first, and the lowest in-use match wins, so a name shared by two players gives the
    ''' first one. A name not in use throws instead of returning 0. The offset still fits in Short,
    ''' since goalies stop at 1000.
    ''' </summary>
    Private Shared Function Number(strName As String) As Short
        For i As Short = 1 To 10000
            If udtPlayer(i).booUse And udtPlayer(i).strName = strName Then Return i
        Next
        For i As Short = 1 To 1000
            If udtGoaler(i).booUse And udtGoaler(i).strName = strName Then Return i + 10000S
        Next
        Throw New Exception("no player " & strName)
    End Function

    ''' <summary>
    ''' Item numbers in display order, widened to Integer. Pick depends on this order because it
    ''' turns a number into an index, while assertions that ignore order sort the result first. An
    ''' item that is not a ListBoxClass makes the cast throw.
    ''' </summary>
    Private Shared Function Numbers(lst As ListBox) As List(Of Integer)
        Return lst.Items.Cast(Of ListBoxClass)().Select(Function(o) CInt(o.intNumber)).ToList()
    End Function

    Private Shared Sub Pick(lst As ListBox, intNumber As Integer)
        ' IndexOf gives -1 for a number not listed, and that clears the selection instead of
        ' failing. Setting SelectedIndex raises SelectedIndexChanged, so the form's own handler
        ' runs as it would on a user's pick.
        lst.SelectedIndex = Numbers(lst).IndexOf(intNumber)
    End Sub

    ''' <summary>Runs a private handler of the form, as its control's event does.</summary>
    Private Shared Sub Raise(frm As Form, strHandler As String)
        ' The handler gets Nothing as its sender, so only handlers that ignore the sender can be
        ' driven this way. A misspelt name makes GetMethod return Nothing and Invoke fail with
        ' NullReferenceException. An exception inside the handler arrives wrapped in
        ' TargetInvocationException.
        frm.GetType().GetMethod(strHandler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>Types into a box and leaves it.</summary>
    Private Shared Sub Type(frm As Form, txt As TextBox, strText As String)
        ' The text must be in place before the Leave handler runs, because the handler reads it
        ' and may rewrite it, as when 15000000 is brought down to 12000000. The handler is found
        ' by the name pattern txtName_Leave.
        txt.Text = strText
        Raise(frm, txt.Name & "_Leave")
    End Sub

    ''' <summary>A user's click: a check box flips, then its Click event runs.</summary>
    Private Shared Sub Click(ctl As Control)
        ' OnClick is protected, so it is reached by reflection on Control. Clicking the same check
        ' box twice returns it to its first state, which the filter steps below use to turn a
        ' filter on and then off again.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    Private Shared Sub DoubleClick(ctl As Control)
        ' This only raises DoubleClick and leaves the selection unchanged, so callers Pick the row
        ' first.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    Private Shared Function OpenFreeAgents() As ClientfrmFreeAgent
        ' intTeamSelect is set before Show, so the form opens for team 1, the team every test acts
        ' as.
        intTeamSelect = 1
        Forms.ClientfrmFreeAgent.Show()
        Return Forms.ClientfrmFreeAgent
    End Function

    Private Shared Function OpenDraft() As ClientFrmDraft
        intTeamSelect = 1
        Forms.ClientFrmDraft.Show()
        Return Forms.ClientFrmDraft
    End Function

    ''' <summary>Closes a form the way the user does; its close shows frmTeam, which is let go.</summary>
    Private Shared Sub CloseForm(frm As Form)
        ' This is called from Finally blocks after tests that may already have closed the form,
        ' and Close on a disposed form throws ObjectDisposedException, hence the check. Disposing
        ' frmTeam stops it from staying open into the next test. That matters because all tests
        ' share the module-level league arrays and run one at a time, as AssemblyInfo disables
        ' parallel runs.
        If Not frm.IsDisposed Then frm.Close()
        Forms.frmTeam.Dispose()
    End Sub

    Private Shared Function Offers() As List(Of TypeFreeAgentClient)
        ' Scans slots 0 to 100 of team 1's offer array and keeps the slots in use. It reads the
        ' global array, so it shows only what the form has written back.
        Return Enumerable.Range(0, 101).Select(Function(i) udtTeam(1).udtFreeAgents(CShort(i))).Where(Function(o) o.booUse).ToList()
    End Function

    <Fact>
    Public Sub FreeAgentListFiltersAndSearch()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Try
            Dim intRadek = Number("Radek Soucek"), intCody = Number("Cody Merrill"), intVolkov = Number("Andrei Volkov")
            ' The expected list is every in-use skater and goalie with team 0, with goalies offset
            ' by 10000 as in Number. Both sides are sorted, so only membership is compared.
            Dim lstFree = Enumerable.Range(1, 10000).Where(Function(i) udtPlayer(i).booUse And udtPlayer(i).intTeam = 0).Concat(
                Enumerable.Range(1, 1000).Where(Function(i) udtGoaler(i).booUse And udtGoaler(i).intTeam = 0).Select(Function(i) i + 10000))
            Assert.Equal(lstFree.OrderBy(Function(i) i), Numbers(frm.lstPlayers).OrderBy(Function(i) i))
            ' A goalie's row text carries (G), his status and NoTeam after the name.
            Assert.Contains(frm.lstPlayers.Items.Cast(Of ListBoxClass)(), Function(o) o.strName = "Andrei Volkov (G) / UFA / NoTeam")

            ' With this filter on, Cody Merrill leaves the list and Radek Soucek stays. The second
            ' click restores the full list before offers are typed.
            Click(frm.chkOnlyShowOtherTeamUFAPlayers)
            Assert.DoesNotContain(intCody, Numbers(frm.lstPlayers))
            Assert.Contains(intRadek, Numbers(frm.lstPlayers))
            Click(frm.chkOnlyShowOtherTeamUFAPlayers)

            ' Volkov gets an amount and a duration, Radek only an amount. With the with-offer
            ' filter on, the list holds Volkov alone.
            Pick(frm.lstPlayers, intVolkov)
            Type(frm, frm.txtOffer, "900000")
            Type(frm, frm.txtDuration, "2")
            Pick(frm.lstPlayers, intRadek)
            Type(frm, frm.txtOffer, "800000")
            Click(frm.chkShowPlayerWithOffer)
            Assert.Equal({CInt(intVolkov)}, Numbers(frm.lstPlayers))
            Click(frm.chkShowPlayerWithOffer)

            ' The search prompt is answered with "fortier", and the search finds Jamie Fortier
            ' from this lowercase part of his name. booWarnMessage is still False here, so no
            ' message is expected from Answering.
            Answering(Sub() frm.cmdSearch.PerformClick(), input:="fortier")
            Assert.Equal(Number("Jamie Fortier"), CType(frm.lstPlayers.SelectedItem, ListBoxClass).intNumber)
            ' Turned on so that the not-found message is captured and returned. Finally turns it
            ' off again, because every test shares the flag.
            booWarnMessage = True
            Assert.Equal({"Players not found!"}, Answering(Sub() frm.cmdSearch.PerformClick(), input:="Nobody"))
        Finally
            booWarnMessage = False
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PickingAPlayerShowsHisRatingsAgeAndStatus()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Try
            Dim intRadek = Number("Radek Soucek")
            Pick(frm.lstPlayers, intRadek)
            ' Skater layout: 17 ratings in lblStat1 to lblStat17, with CK first, and the overall
            ' in the 18th label. Expected values come from the same arrays and from the Overall
            ' and AgeFromDate helpers, so this checks where the form places them rather than the
            ' numbers themselves.
            Assert.Equal("CK", frm.lblStatLabel1.Text)
            Assert.Equal(CInt(udtPlayer(intRadek).intStats(1)).ToString(), frm.lblStat1.Text)
            Assert.Equal(CInt(udtPlayer(intRadek).intStats(17)).ToString(), frm.lblStat17.Text)
            Assert.Equal("OV", frm.lblStatLabel18.Text)
            Assert.Equal(Overall(intRadek).ToString(), frm.lblStat18.Text)
            Assert.True(frm.lblStat18.Visible)
            Assert.Equal("Age : " & AgeFromDate(udtPlayer(intRadek).intAgeDate), frm.lblAge.Text)
            Assert.Equal("Status : UFA", frm.lblStatus.Text)
            Assert.True(frm.txtOffer.Enabled And frm.txtDuration.Enabled And frm.txtBonus.Enabled And frm.txtComment.Enabled)
            Assert.True(frm.chkCanPlayPro.Enabled And frm.chkCanPlayFarm.Enabled And frm.chkNoTrade.Enabled And frm.chkProSalaryInFarm.Enabled)
            Assert.Equal(udtPlayer(intRadek).booCanPlayPro, frm.chkCanPlayPro.Checked)
            Assert.Equal(udtPlayer(intRadek).booCanPlayFarm, frm.chkCanPlayFarm.Checked)
            ' Radek has no offer yet, so the amount box shows 0.
            Assert.Equal("0", frm.txtOffer.Text)

            Dim intVolkov = Number("Andrei Volkov")
            Pick(frm.lstPlayers, intVolkov)
            ' Goalie layout: 15 ratings with SK first, the overall in the 16th label, and the 17th
            ' and 18th labels hidden.
            Assert.Equal("SK", frm.lblStatLabel1.Text)
            Assert.Equal(CInt(udtGoaler(intVolkov - 10000).intStats(15)).ToString(), frm.lblStat15.Text)
            Assert.Equal("OV", frm.lblStatLabel16.Text)
            Assert.Equal(Overall(intVolkov).ToString(), frm.lblStat16.Text)
            Assert.False(frm.lblStat17.Visible Or frm.lblStatLabel18.Visible)
            Assert.Equal("Age : " & AgeFromDate(udtGoaler(intVolkov - 10000).intAgeDate), frm.lblAge.Text)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub OfferWithEveryTermReachesTheTeamOnClose()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Dim messages As List(Of String)
        Try
            Dim intPer = Number("Per Ahlgren")
            Pick(frm.lstPlayers, intPer)
            Type(frm, frm.txtOffer, "1100000")
            Type(frm, frm.txtBonus, "1500000")
            Type(frm, frm.txtDuration, "3")
            Type(frm, frm.txtComment, "Top line role")
            ' Each click flips the box from the value loaded for Per. booCanPlayFarm ending False
            ' shows it was loaded True, while chkCanPlayPro, which is never clicked, stays True.
            Click(frm.chkCanPlayFarm)
            Click(frm.chkNoTrade)
            Click(frm.chkProSalaryInFarm)
            booWarnMessage = True
            ' 6,000,000 less the bonus is under 5,000,000: a warning, and the form still closes.
            messages = Answering(Sub() frm.Close())
            ' The warning does not stop the close, and the offer reaches udtTeam(1).udtFreeAgents.
            Assert.True(frm.IsDisposed)
            Assert.Single(messages)
            Assert.StartsWith("Your team finance will be below", messages(0))
            Dim o = Assert.Single(Offers())
            Assert.Equal(intPer, o.intPlayerNumber)
            Assert.Equal(1S, o.intTeam)
            Assert.Equal(1100000UI, o.lngOffer)
            Assert.Equal(1500000UI, o.lngBonus)
            Assert.Equal(3S, o.intDuration)
            Assert.Equal("Top line role", o.strComment)
            Assert.True(o.booCanPlayPro)
            Assert.False(o.booCanPlayFarm)
            Assert.True(o.booNoTrade)
            Assert.True(o.booProSalaryinFarm)
        Finally
            booWarnMessage = False
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub OfferOutsideTheLeagueLimitsIsBroughtIntoRange()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Try
            Pick(frm.lstPlayers, Number("Jamie Fortier"))
            booWarnMessage = True
            ' Both boxes are typed inside one Answering call, so both messages come back in typing
            ' order: salary first, then duration. 15000000 becomes 12000000 and 9 becomes 5.
            Dim messages = Answering(Sub()
                                         Type(frm, frm.txtOffer, "15000000")
                                         Type(frm, frm.txtDuration, "9")
                                     End Sub)
            Assert.Equal("12000000", frm.txtOffer.Text)
            Assert.Equal("5", frm.txtDuration.Text)
            Assert.Equal(2, messages.Count)
            Assert.StartsWith("Maximum Salary is", messages(0))
            Assert.Equal("Maximum Contract Duration is 5 years.", messages(1))
            ' An amount below the minimum is raised, here from 100000 to 500000, with a message of
            ' its own.
            messages = Answering(Sub() Type(frm, frm.txtOffer, "100000"))
            Assert.Equal("500000", frm.txtOffer.Text)
            Assert.StartsWith("Minimum Salary is", Assert.Single(messages))
            ' Turned off before closing so the close records no message. The stored offer holds
            ' the adjusted 500000 and 5, not the typed values.
            booWarnMessage = False
            frm.Close()
            Dim o = Assert.Single(Offers())
            Assert.Equal(500000UI, o.lngOffer)
            Assert.Equal(5S, o.intDuration)
        Finally
            booWarnMessage = False
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub OffersStayWithTheirPlayersAndShowAgainOnReopen()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Dim intRadek = Number("Radek Soucek"), intVolkov = Number("Andrei Volkov")
        Try
            Pick(frm.lstPlayers, intRadek)
            Type(frm, frm.txtOffer, "2000000")
            Type(frm, frm.txtDuration, "3")
            Click(frm.chkNoTrade)
            Pick(frm.lstPlayers, intVolkov)
            ' Volkov has no offer yet, so his boxes show 0 and unchecked rather than Radek's
            ' values. Radek's values come back when he is picked again.
            Assert.Equal("0", frm.txtOffer.Text)
            Assert.False(frm.chkNoTrade.Checked)
            Type(frm, frm.txtOffer, "1300000")
            Type(frm, frm.txtDuration, "2")
            Pick(frm.lstPlayers, intRadek)
            Assert.Equal("2000000", frm.txtOffer.Text)
            Assert.True(frm.chkNoTrade.Checked)
            frm.Close()
            ' Sorted by player number. Volkov, a goalie, is numbered above 10000, so Radek always
            ' comes first.
            Assert.Equal({(intRadek, 2000000UI, 3S), (intVolkov, 1300000UI, 2S)},
                         Offers().Select(Function(o) (o.intPlayerNumber, o.lngOffer, o.intDuration)).OrderBy(Function(t) t.Item1))

            ' The reopened form reads the offers back from udtTeam(1).udtFreeAgents. frm now holds
            ' the new form, so Finally closes this one.
            frm = OpenFreeAgents()
            Pick(frm.lstPlayers, intVolkov)
            Assert.Equal("1300000", frm.txtOffer.Text)
            Assert.Equal("2", frm.txtDuration.Text)
            Pick(frm.lstPlayers, intRadek)
            Assert.Equal("2000000", frm.txtOffer.Text)
            Assert.True(frm.chkNoTrade.Checked)
            Click(frm.chkShowPlayerWithOffer)
            Assert.Equal({CInt(intRadek), CInt(intVolkov)}, Numbers(frm.lstPlayers).OrderBy(Function(i) i))
            frm.Close()
            ' The second close leaves the same two offers and adds no copies.
            Assert.Equal(2, Offers().Count)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub IncompleteOfferIsNotStored()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Try
            ' Radek gets only an amount, Fortier only a duration and Cody nothing. Only Per gets
            ' both, and his is the one offer stored.
            Pick(frm.lstPlayers, Number("Radek Soucek"))
            Type(frm, frm.txtOffer, "2000000")
            Pick(frm.lstPlayers, Number("Jamie Fortier"))
            Type(frm, frm.txtDuration, "2")
            Pick(frm.lstPlayers, Number("Cody Merrill"))
            Pick(frm.lstPlayers, Number("Per Ahlgren"))
            Type(frm, frm.txtOffer, "900000")
            Type(frm, frm.txtDuration, "1")
            frm.Close()
            Assert.True(frm.IsDisposed)
            Assert.Equal(Number("Per Ahlgren"), Assert.Single(Offers()).intPlayerNumber)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CloseIsRefusedPastTheOfferCountOrTheTeamMoney()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Try
            ' This is set after the form is open, so the limit applies when closing: two complete
            ' offers exceed 1, and the close is refused with the form still shown.
            udtLeague.intMaxFreeAgentOffer = 1
            Pick(frm.lstPlayers, Number("Radek Soucek"))
            Type(frm, frm.txtOffer, "2000000")
            Type(frm, frm.txtDuration, "3")
            Pick(frm.lstPlayers, Number("Jamie Fortier"))
            Type(frm, frm.txtOffer, "1500000")
            Type(frm, frm.txtDuration, "2")
            booWarnMessage = True
            Assert.Equal({"There is more that 1 offers!"}, Answering(Sub() frm.Close()))
            Assert.False(frm.IsDisposed)
            Assert.True(frm.Visible)

            udtLeague.intMaxFreeAgentOffer = 10
            ' A bonus equal to all of team 1's money is refused at close, and the form stays open
            ' with its offers.
            Type(frm, frm.txtBonus, CStr(udtTeam(1).lngFinance))
            Dim messages = Answering(Sub() frm.Close())
            Assert.StartsWith("You don’t have enough money to pay all the bonus", Assert.Single(messages))
            Assert.False(frm.IsDisposed)

            ' With the bonus back to 0, the close goes through silently and both offers are
            ' stored.
            Type(frm, frm.txtBonus, "0")
            Assert.Empty(Answering(Sub() frm.Close()))
            Assert.True(frm.IsDisposed)
            Assert.Equal(2, Offers().Count)

            ' In season, the offers the league holds for the team count against what it may still sign.
            udtLeague.BooOffSeason = False
            udtLeague.intMaximumUnassignedPlayerInSeasonByTeam = 2
            udtLeague.udtFreeAgents(1).booUse = True : udtLeague.udtFreeAgents(1).intTeam = 1
            udtLeague.udtFreeAgents(2).booUse = True : udtLeague.udtFreeAgents(2).intTeam = 1
            frm = OpenFreeAgents()
            ' A limit of 2 with two league-held offers for team 1 leaves 2 - 2 = 0 new offers.
            Assert.Equal("You can make 0 new offers to players you do not owned.", frm.lblMaxOffer.Text)
            Pick(frm.lstPlayers, Number("Per Ahlgren"))
            Type(frm, frm.txtOffer, "1000000")
            Type(frm, frm.txtDuration, "1")
            Assert.Equal({"There is more that 2 offers!"}, Answering(Sub() frm.Close()))
            ' A duration of 0 leaves Per's offer incomplete, and the close then passes with no
            ' message.
            Type(frm, frm.txtDuration, "0")
            Assert.Empty(Answering(Sub() frm.Close()))
        Finally
            booWarnMessage = False
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ResetOffersClearsTheTeamOffersAndTheBoxes()
        LoadSample()
        Dim intRadek = Number("Radek Soucek")
        ' This offer is placed before the form opens, so the form must load it from the team's
        ' array.
        With udtTeam(1).udtFreeAgents(1)
            .booUse = True : .intPlayerNumber = intRadek : .intTeam = 1 : .lngOffer = 2000000 : .intDuration = 3
        End With
        Dim frm = OpenFreeAgents()
        Try
            Pick(frm.lstPlayers, intRadek)
            Assert.Equal("2000000", frm.txtOffer.Text)
            ' Declining the confirmation leaves the offer and the enabled boxes as they were.
            Answering(Sub() frm.cmdReset.PerformClick(), DialogResult.No)
            Assert.Single(Offers())
            Assert.True(frm.txtOffer.Enabled)

            ' Confirming clears team 1's offers, sets the boxes to 0 and disables them.
            Answering(Sub() frm.cmdReset.PerformClick(), DialogResult.Yes)
            Assert.Empty(Offers())
            Assert.False(frm.txtOffer.Enabled Or frm.txtDuration.Enabled Or frm.txtBonus.Enabled Or frm.txtComment.Enabled)
            Assert.False(frm.chkCanPlayPro.Enabled Or frm.chkNoTrade.Enabled)
            Assert.Equal("0", frm.txtOffer.Text)
            ' Leaving Radek and coming back still shows 0, so the form keeps nothing of the
            ' cleared offer.
            Pick(frm.lstPlayers, Number("Per Ahlgren"))
            Pick(frm.lstPlayers, intRadek)
            Assert.Equal("0", frm.txtOffer.Text)
            frm.Close()
            Assert.Empty(Offers())
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SalaryRequestShowsThePlayersValueWhereTheLeagueAllowsIt()
        LoadSample()
        Dim frm = OpenFreeAgents()
        Try
            ' The button's state follows the flag at the time a player is picked, so a new Pick
            ' follows each change of the flag.
            udtLeague.booAllowFreePlayerRequestInSTHSClient = False
            Pick(frm.lstPlayers, Number("Jamie Fortier"))
            Assert.False(frm.cmdPlayerSalaryRequest.Enabled)
            udtLeague.booAllowFreePlayerRequestInSTHSClient = True
            Pick(frm.lstPlayers, Number("Radek Soucek"))
            Assert.True(frm.cmdPlayerSalaryRequest.Enabled)
            booWarnMessage = True
            Dim messages = Answering(Sub() frm.cmdPlayerSalaryRequest.PerformClick())
            Assert.Matches("^Radek Soucek value is : .+ for \d+ year\(s\)\.$", Assert.Single(messages))

            ' A player of 39 whose peers sign for a year is still asked to sign for one.
            udtLeague.booUseDateAgeCalculation = False
            udtPlayer(Number("Radek Soucek")).intAgeDate = Date.Now.AddYears(-39).AddDays(-30)
            ' Every player with a contract is set to one year, and Nothing entries are skipped.
            For Each p In udtPlayer.Where(Function(x) x IsNot Nothing AndAlso x.intContract > 0) : p.intContract = 1 : Next
            Assert.EndsWith(" for 1 year(s).", Assert.Single(Answering(Sub() frm.cmdPlayerSalaryRequest.PerformClick())))
        Finally
            booWarnMessage = False
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickOpensThePlayerInEditPlayers()
        LoadSample()
        ' With the fantasy draft on and the entry draft off, the draft form lists players by their
        ' numbers.
        udtLeague.udtFantasyDraft.booStart = True
        udtLeague.udtEntryDraft.booStart = False
        Dim frm = OpenFreeAgents()
        Dim frmDraft As ClientFrmDraft = Nothing
        Try
            Pick(frm.lstPlayers, Number("Per Ahlgren"))
            ' From the free-agent list, a double-click records the player and intFormOpening 4,
            ' hides the form and shows frmEditPlayers.
            DoubleClick(frm.lstPlayers)
            Assert.Equal(Number("Per Ahlgren"), intPlayerSelect)
            Assert.Equal(4S, intFormOpening)
            Assert.True(Forms.frmEditPlayers.Visible)
            Assert.False(frm.Visible)
            Forms.frmEditPlayers.Close()
            CloseForm(frm)

            frmDraft = OpenDraft()
            ' Volkov is chosen first, so the draft list has a row 0 to double-click later.
            Pick(frmDraft.lstPlayers, Number("Andrei Volkov"))
            frmDraft.cmdChoose.PerformClick()
            Pick(frmDraft.lstPlayers, Number("Cody Merrill"))
            DoubleClick(frmDraft.lstPlayers)
            Assert.Equal(Number("Cody Merrill"), intPlayerSelect)
            Assert.Equal(5S, intFormOpening)
            Assert.True(Forms.frmEditPlayers.Visible)
            Assert.False(frmDraft.Visible)
            Forms.frmEditPlayers.Close()
            frmDraft.lstDraftList.SelectedIndex = 0
            DoubleClick(frmDraft.lstDraftList)
            Assert.Equal(Number("Andrei Volkov"), intPlayerSelect)
            Assert.True(Forms.frmEditPlayers.Visible)
            Forms.frmEditPlayers.Close()
        Finally
            ' Covers a failure before the earlier Close calls, so no edit window outlives the
            ' test.
            If Not Forms.frmEditPlayers.IsDisposed Then Forms.frmEditPlayers.Close()
            CloseForm(frm)
            If frmDraft IsNot Nothing Then CloseForm(frmDraft)
        End Try
    End Sub

    <Fact>
    Public Sub EntryDraftListChooseMoveRemoveAndKeepTheOrder()
        LoadSample()
        Dim frm = OpenDraft()
        Try
            ' Entrants are the non-blank names in entry draft slots 1 to 750. Both sides are
            ' sorted, so only the names are compared.
            Dim strEntrants = Enumerable.Range(1, 750).Select(Function(i) udtLeague.udtEntryDraft.strName(CShort(i))).Where(Function(s) FullTrim(s) <> "")
            Assert.Equal(strEntrants.OrderBy(Function(s) s), frm.lstPlayers.Items.Cast(Of ListBoxClass)().Select(Function(o) o.strName).OrderBy(Function(s) s))
            Assert.False(frm.chkPosition1.Enabled Or frm.chkPosition5.Enabled)

            Answering(Sub() frm.cmdSearch.PerformClick(), input:="holm")
            Assert.Equal("Viktor Holm", CType(frm.lstPlayers.SelectedItem, ListBoxClass).strName)
            frm.cmdChoose.PerformClick()
            For Each strName In {"Owen Tremblay", "Eli Marston"}
                ' FindStringExact matches a row's displayed text, which here is the entrant's
                ' name.
                frm.lstPlayers.SelectedIndex = frm.lstPlayers.FindStringExact(strName)
                frm.cmdChoose.PerformClick()
            Next
            Dim Order = Function() frm.lstDraftList.Items.Cast(Of ListBoxClass)().Select(Function(o) o.strName).ToArray()
            Assert.Equal({"Viktor Holm", "Owen Tremblay", "Eli Marston"}, Order())
            Assert.Equal("3 Players List", frm.lblTotal.Text)

            ' The last row has Down disabled and the first row has Up disabled.
            frm.lstDraftList.SelectedIndex = 2
            Assert.False(frm.cmdDown.Enabled)
            frm.cmdUp.PerformClick()
            Assert.Equal({"Viktor Holm", "Eli Marston", "Owen Tremblay"}, Order())
            frm.lstDraftList.SelectedIndex = 0
            Assert.False(frm.cmdUp.Enabled)
            frm.cmdDown.PerformClick()
            Assert.Equal({"Eli Marston", "Viktor Holm", "Owen Tremblay"}, Order())
            ' Removing Viktor Holm at index 1 leaves the selection at index 1, which is now Owen
            ' Tremblay.
            frm.cmdRemove.PerformClick()
            Assert.Equal({"Eli Marston", "Owen Tremblay"}, Order())
            Assert.Equal(1, frm.lstDraftList.SelectedIndex)
            Assert.Equal("2 Players List", frm.lblTotal.Text)

            frm.Close()
            ' In the entry draft, intDraftOrder holds slot numbers into udtEntryDraft.strName, and
            ' the slot after the last choice is 0.
            Assert.Equal({"Eli Marston", "Owen Tremblay"}, {udtLeague.udtEntryDraft.strName(udtTeam(1).intDraftOrder(1)), udtLeague.udtEntryDraft.strName(udtTeam(1).intDraftOrder(2))})
            Assert.Equal(0S, udtTeam(1).intDraftOrder(3))
            frm = OpenDraft()
            Assert.Equal({"Eli Marston", "Owen Tremblay"}, Order())
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub FantasyDraftListFiltersPositionsAndKeepsTheOrderAcrossReopen()
        LoadSample()
        udtLeague.udtFantasyDraft.booStart = True
        udtLeague.udtEntryDraft.booStart = False
        Dim frm = OpenDraft()
        Dim intVolkov = Number("Andrei Volkov"), intFortier = Number("Jamie Fortier"), intAhlgren = Number("Per Ahlgren")
        Try
            Assert.Contains(intVolkov, Numbers(frm.lstPlayers))
            Assert.Equal(5, frm.lstPlayers.Items.Count)
            ' Unchecking the fifth box drops the goalie Volkov, and unchecking the fourth drops
            ' Fortier. Ahlgren is still listed after the second box is unchecked and gone after
            ' the third.
            Click(frm.chkPosition5)
            Assert.DoesNotContain(intVolkov, Numbers(frm.lstPlayers))
            Click(frm.chkPosition4)
            Assert.DoesNotContain(intFortier, Numbers(frm.lstPlayers))
            Click(frm.chkPosition2)
            Assert.Contains(intAhlgren, Numbers(frm.lstPlayers))
            Click(frm.chkPosition3)
            Assert.DoesNotContain(intAhlgren, Numbers(frm.lstPlayers))
            ' Both boxes are checked again so Fortier and Volkov can be picked.
            Click(frm.chkPosition4)
            Click(frm.chkPosition5)
            For Each intNumber In {intFortier, intVolkov}
                Pick(frm.lstPlayers, intNumber)
                frm.cmdChoose.PerformClick()
            Next
            frm.Close()
            ' Here intDraftOrder holds player numbers, with Volkov's 10000 offset, and not name
            ' slots as in the entry draft.
            Assert.Equal({intFortier, intVolkov}, {udtTeam(1).intDraftOrder(1), udtTeam(1).intDraftOrder(2)})

            frm = OpenDraft()
            ' The reopened form rebuilds the draft list from intDraftOrder in the saved order.
            Assert.Equal({CInt(intFortier), CInt(intVolkov)}, Numbers(frm.lstDraftList))
            Assert.Equal("Andrei Volkov", CType(frm.lstDraftList.Items(1), ListBoxClass).strName)
            Assert.Equal("2 Players List", frm.lblTotal.Text)
        Finally
            CloseForm(frm)
        End Try
    End Sub
End Class
