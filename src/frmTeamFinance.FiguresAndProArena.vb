' Shows and edits one team's money. UpdateFinance reads the team record udtTeam(intTeamSelect),
' the league settings udtLeague and the figures from ReturnFinanceInformation, then writes them to
' labels as currency through LocalFormat. The arena capacity, ticket price and special salary cap
' boxes each hand their text to a shared validator when they lose focus. The validator clamps the
' value, stores it in the same team record and returns it. A sentinel return (0, -1 or 999999999)
' puts focus back in the box; any other return rewrites the box with the cleaned value. The season
' ticket boxes validate inline instead, and the bank-account button and the year 1 salary cap call
' UpdateFinance again so the labels follow the stored data.
Imports System.Math

Partial Public Class frmTeamFinance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes every finance label for the selected team. Payroll labels are filled in any state.
    ''' The other labels depend first on whether the season still has games and finance is on, and
    ''' then on whether a home game has been played.
    ''' </summary>
    Sub UpdateFinance()
        Try
            Dim intProGP As Short
            Dim intFarmGP As Short

            ' Fetched once at the start, so every branch below reads the same set of estimated
            ' revenues, expenses and cap.
            Dim udtFinance As TypeFinanceData = ReturnFinanceInformation(intTeamSelect)

            ' The payroll labels come before the season check, so they still show when the
            ' estimates below are zeroed.
            lblProPlayerSalaries.Text = PayrollPro(intTeamSelect, 1, False).ToString("C", LocalFormat)
            lblFarmPlayerSalaries.Text = PayrollFarm(intTeamSelect, 1, False).ToString("C", LocalFormat)
            lblCoachSalaries.Text = PayrollCoach(intTeamSelect).ToString("C", LocalFormat)

            intProGP = (CShort((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay)) + 1)
            '20-04-18 Added all-star game but no farm schedule
            If udtLeague.intFarmScheduleTotalDay > 0 Then
                intFarmGP = (CShort((udtLeague.intFarmScheduleTotalDay - udtLeague.intNextDay)) + 1)
            Else
                'Should only affect farm teams from a franchise of a skater lock out type (e.g. 2012)
                If udtLeague.booFarm = False And udtLeague.booPaidFarmEvenIfDesactivate = True And udtLeague.intProScheduleTotalDay > 0 Then
                    intFarmGP = (CShort((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay)) + 1)
                Else
                    intFarmGP = 0
                End If
            End If
            If intProGP < 0 Then intProGP = 0
            If intFarmGP < 0 Then intFarmGP = 0

            lblFinance.Text = udtTeam(intTeamSelect).lngFinance.ToString("C", LocalFormat)

            ' If the team has fewer than two scheduled games in the year, or the league has
            ' finance switched off, every estimate shows zero. The estimated bank account then
            ' equals the current balance, because nothing more is projected.
            If udtTeam(intTeamSelect).intScheduleGameInAYear < 2 Or udtLeague.booFinance = False Then
                'Season ended or no finance
                lblProHGLeft.Text = "0"
                lblProAverageAttendance.Text = "0"
                lblProAverageIncome.Text = CLng(0).ToString("C", LocalFormat)
                lblProEstimatedRevenue.Text = CLng(0).ToString("C", LocalFormat)
                lblProExpensesPerDays.Text = CLng(0).ToString("C", LocalFormat)
                lblProEstimatedExpenses.Text = CLng(0).ToString("C", LocalFormat)
                lblFarmEstimatedRevenue.Text = CLng(0).ToString("C", LocalFormat)
                lblFarmExpensesPerDays.Text = CLng(0).ToString("C", LocalFormat)
                lblFarmEstimatedExpenses.Text = CLng(0).ToString("C", LocalFormat)
                lblEstimatedSeasonExpense.Text = CLng(0).ToString("C", LocalFormat)
                lblEstimatedBankAccount.Text = udtTeam(intTeamSelect).lngFinance.ToString("C", LocalFormat)
            Else
                ' Cap types 3 and 6 get the label without "Estimated". Every other type, including
                ' 0, keeps the estimated wording.
                If udtLeague.intSalaryCap = 3 Or udtLeague.intSalaryCap = 6 Then
                    Label16.Text = "Season Salary Cap"
                Else
                    Label16.Text = "Estimated Season Salary Cap"
                End If
                ' The averages need at least one home game played, which also keeps the divisions
                ' below from dividing by zero. The preseason flag sends control to the zero branch
                ' even when home games are on record.
                If udtTeam(intTeamSelect).intHomeGP(0) > 0 And udtLeague.booPreSeason = False Then
                    '20-03-27 Changed calculated attendance per game
                    If udtTeam(intTeamSelect).intScheduleHomeGameInAYear > 0 Then
                        ' Home games left is scheduled home games minus home games played, e.g. 41
                        ' - 10 = 31. The Integer result becomes the label text by implicit
                        ' conversion.
                        lblProHGLeft.Text = CInt(udtTeam(intTeamSelect).intScheduleHomeGameInAYear) - udtTeam(intTeamSelect).intHomeGP(0)
                    Else
                        ' With no home schedule count, half of the total schedule is used. CInt
                        ' rounds halves to even, so 82 games gives 41 but 81 games gives 40 (40.5
                        ' rounds down).
                        lblProHGLeft.Text = CInt(udtTeam(intTeamSelect).intScheduleGameInAYear / 2) - udtTeam(intTeamSelect).intHomeGP(0)
                    End If
                    ' Int drops the fraction, e.g. a total attendance of 100001 over 10 games
                    ' shows 10000.
                    lblProAverageAttendance.Text = Int(udtTeam(intTeamSelect).lngTotalAttendance / udtTeam(intTeamSelect).intHomeGP(0))
                    ' Unlike attendance, CLng rounds average income to the nearest whole amount,
                    ' with halves going to even, before formatting.
                    lblProAverageIncome.Text = CLng(udtTeam(intTeamSelect).lngTotalIncome / udtTeam(intTeamSelect).intHomeGP(0)).ToString("C", LocalFormat)

                    ' The projection is the current balance plus pro and farm estimated revenue,
                    ' minus both estimated season expenses. Example: 1,000,000 + 500,000 + 100,000
                    ' - 800,000 - 200,000 = 600,000.
                    lblEstimatedBankAccount.Text = (udtTeam(intTeamSelect).lngFinance + (udtFinance.lngProEstimatedRevenue + udtFinance.lngFarmEstimatedRevenue) - udtFinance.lngProEstimatedSeasonExpense - udtFinance.lngFarmEstimatedSeasonExpense).ToString("C", LocalFormat)
                    lblProEstimatedRevenue.Text = udtFinance.lngProEstimatedRevenue.ToString("C", LocalFormat)
                    lblFarmEstimatedRevenue.Text = udtFinance.lngFarmEstimatedRevenue.ToString("C", LocalFormat)
                Else
                    'Current day
                    lblProAverageAttendance.Text = "0"
                    ' No home game played yet, or preseason. Averages and revenue stay at zero and
                    ' the bank projection is the current balance, while the expense labels below
                    ' are still filled from udtFinance.
                    lblProAverageIncome.Text = CLng(0).ToString("C", LocalFormat)
                    lblEstimatedBankAccount.Text = udtTeam(intTeamSelect).lngFinance.ToString("C", LocalFormat)
                    lblProEstimatedRevenue.Text = CLng(0).ToString("C", LocalFormat)
                    lblFarmEstimatedRevenue.Text = CLng(0).ToString("C", LocalFormat)
                End If
                ' The expense labels are set after both branches above, so they appear even before
                ' the first home game.
                lblProExpensesPerDays.Text = udtFinance.lngProExpensePerDays.ToString("C", LocalFormat)
                lblProEstimatedExpenses.Text = udtFinance.lngProEstimatedSeasonExpense.ToString("C", LocalFormat)
                lblFarmExpensesPerDays.Text = udtFinance.lngFarmExpensePerDays.ToString("C", LocalFormat)
                lblFarmEstimatedExpenses.Text = udtFinance.lngFarmEstimatedSeasonExpense.ToString("C", LocalFormat)
                ' The season total is the pro estimated season expense plus the farm one.
                lblEstimatedSeasonExpense.Text = (udtFinance.lngProEstimatedSeasonExpense + udtFinance.lngFarmEstimatedSeasonExpense).ToString("C", LocalFormat)

                ' The cap is written here and then replaced with "N/A" further down when the
                ' league uses cap type 0, so this assignment has to stay before that check.
                lblSalaryCap.Text = udtFinance.lngSalaryCap.ToString("C", LocalFormat)
                lblProSalaryCapToDate.Text = udtTeam(intTeamSelect).lngPayroll.ToString("C", LocalFormat)
                '18-11-23 Added payroll to date with farm salary cap
                If udtLeague.booFarmPayRoll = True Then
                    lblFarmSalaryCapToDate.Text = udtTeam(intTeamSelect).udtFarm.lngPayroll.ToString("C", LocalFormat)
                Else
                    lblFarmSalaryCapToDate.Text = CLng(0).ToString("C", LocalFormat)
                End If

                ' Year-to-date expenses come straight from the stored team and farm records, not
                ' from the estimates.
                lblProYearToDateExpenses.Text = udtTeam(intTeamSelect).lngExpenseThisSeason.ToString("C", LocalFormat)
                lblFarmYearToDateExpenses.Text = udtTeam(intTeamSelect).udtFarm.lngExpenseThisSeason.ToString("C", LocalFormat)

                ' This has to follow the currency assignment of the cap above; moved earlier, the
                ' currency value would overwrite "N/A".
                If udtLeague.intSalaryCap = 0 Then
                    lblSalaryCap.Text = "N/A"
                End If

            End If

        Catch ex As Exception

            ' An exception stops the refresh part way. Labels already set keep their new text, and
            ' CatchError handles the report.
            CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Pro arena capacity, level 1. UpdateCapacity returns 0 for empty, non-numeric or failing
    ''' input. It also returns 0 when the entry is 0 itself, so a stored 0 still sends focus back to
    ''' the box.
    ''' </summary>
    Private Sub txtArenaCapacity1_Leave(sender As Object, e As EventArgs) Handles txtArenaCapacity1.Leave

        Dim shtTempValue As Short

        ' The result is clamped to at most 32000, so it fits in a Short.
        shtTempValue = CShort(UpdateCapacity(1, txtArenaCapacity1.Text))

        If shtTempValue = 0 Then
            txtArenaCapacity1.Focus()
        Else
            ' Writes back the clamped number, e.g. typing 40000 shows 32000.
            txtArenaCapacity1.Text = CStr(shtTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling as level 1, for capacity level 2.
    ''' </summary>
    Private Sub txtArenaCapacity2_Leave(sender As Object, e As EventArgs) Handles txtArenaCapacity2.Leave

        Dim shtTempValue As Short

        shtTempValue = CShort(UpdateCapacity(2, txtArenaCapacity2.Text))

        If shtTempValue = 0 Then
            txtArenaCapacity2.Focus()
        Else
            txtArenaCapacity2.Text = CStr(shtTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling as level 1, for capacity level 3.
    ''' </summary>
    Private Sub txtArenaCapacity3_Leave(sender As Object, e As EventArgs) Handles txtArenaCapacity3.Leave

        Dim shtTempValue As Short

        shtTempValue = CShort(UpdateCapacity(3, txtArenaCapacity3.Text))

        If shtTempValue = 0 Then
            txtArenaCapacity3.Focus()
        Else
            txtArenaCapacity3.Text = CStr(shtTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling as level 1, for capacity level 4.
    ''' </summary>
    Private Sub txtArenaCapacity4_Leave(sender As Object, e As EventArgs) Handles txtArenaCapacity4.Leave

        Dim shtTempValue As Short

        shtTempValue = CShort(UpdateCapacity(4, txtArenaCapacity4.Text))

        If shtTempValue = 0 Then
            txtArenaCapacity4.Focus()
        Else
            txtArenaCapacity4.Text = CStr(shtTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling as level 1, for capacity level 5.
    ''' </summary>
    Private Sub txtArenaCapacity5_Leave(sender As Object, e As EventArgs) Handles txtArenaCapacity5.Leave

        Dim shtTempValue As Short

        shtTempValue = CShort(UpdateCapacity(5, txtArenaCapacity5.Text))

        If shtTempValue = 0 Then
            txtArenaCapacity5.Focus()
        Else
            txtArenaCapacity5.Text = CStr(shtTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Stores one capacity level in lngArenaCapacity(intLevel), then recomputes the total label
    ''' from all five levels. Returns the stored value, or 0 on rejection or error.
    ''' </summary>
    Private Function UpdateCapacity(ByVal intLevel As Short, ByVal strValue As String) As Integer

        Dim shtLevel As Short
        Dim intTotal As Integer

        Try
            ' Empty text, and text that fails the NumberOnly check, return 0 before anything is
            ' stored.
            If Len(strValue) = 0 Then Return 0
            If CheckInput(strValue, InputType.NumberOnly) = False Then Return 0

            ' Clamps to 0..32000, in line with the Short that the handlers convert the result to.
            If Val(strValue) < 0 Then strValue = CStr(0)
            If Val(strValue) > 32000 Then strValue = CStr(32000)    'Max value of a short

            udtTeam(intTeamSelect).lngArenaCapacity(intLevel) = CInt(strValue)

            'Fill total value
            For shtLevel = 1 To 5
                ' Sums levels 1 to 5 from the team record, including the level just stored, e.g.
                ' 5000+3000+2000+1000+500 = 11500. intTotal is a local, so it starts at 0 on each
                ' call.
                intTotal = intTotal + udtTeam(intTeamSelect).lngArenaCapacity(shtLevel)
            Next shtLevel

            lblArenaCapacityTotal.Text = CStr(intTotal)

            ' Returns the clamped value, which is the same number just stored.
            Return CInt(strValue)

        Catch ex As Exception

            CatchError(ex)

            ' An error returns 0, the same value as a rejected entry, so the caller puts focus
            ' back in the box.
            Return 0

        End Try

    End Function

    ''' <summary>
    ''' A failure returns -1, so the box keeps focus in that case.
    ''' </summary>
    Private Sub txtTicket1_Leave(sender As Object, e As EventArgs) Handles txtTicket1.Leave

        Dim shtTempValue As Short

        ' The level number matches the box. UpdateTicket may change the price to keep the level
        ' order or the league maximum, so the box is rewritten with the stored price.
        shtTempValue = UpdateTicket(1, txtTicket1.Text)

        If shtTempValue = -1 Then
            txtTicket1.Focus()
        Else
            txtTicket1.Text = CStr(shtTempValue)
        End If

    End Sub

    Private Sub txtTicket2_Leave(sender As Object, e As EventArgs) Handles txtTicket2.Leave

        Dim shtTempValue As Short

        ' Same handling as level 1, for ticket level 2.
        shtTempValue = UpdateTicket(2, txtTicket2.Text)

        If shtTempValue = -1 Then
            txtTicket2.Focus()
        Else
            txtTicket2.Text = CStr(shtTempValue)
        End If

    End Sub

    Private Sub txtTicket3_Leave(sender As Object, e As EventArgs) Handles txtTicket3.Leave

        Dim shtTempValue As Short

        ' Same handling as level 1, for ticket level 3.
        shtTempValue = UpdateTicket(3, txtTicket3.Text)

        If shtTempValue = -1 Then
            txtTicket3.Focus()
        Else
            txtTicket3.Text = CStr(shtTempValue)
        End If

    End Sub

    Private Sub txtTicket4_Leave(sender As Object, e As EventArgs) Handles txtTicket4.Leave

        Dim shtTempValue As Short

        ' Same handling as level 1, for ticket level 4.
        shtTempValue = UpdateTicket(4, txtTicket4.Text)

        If shtTempValue = -1 Then
            txtTicket4.Focus()
        Else
            txtTicket4.Text = CStr(shtTempValue)
        End If

    End Sub

    Private Sub txtTicket5_Leave(sender As Object, e As EventArgs) Handles txtTicket5.Leave

        Dim shtTempValue As Short

        ' Same handling for the luxury box, level 5, which has no ordering rule.
        shtTempValue = UpdateTicket(5, txtTicket5.Text)

        If shtTempValue = -1 Then
            txtTicket5.Focus()
        Else
            txtTicket5.Text = CStr(shtTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Saves a ticket price for one level and returns it, or returns -1 when the text is empty,
    ''' rejected or throws. Levels 1 to 4 must stay strictly descending, and level 5 (luxury box) is
    ''' checked only against its own league maximum.
    ''' </summary>
    Private Function UpdateTicket(ByVal intLevel As Short, ByVal strValue As String) As Short

        Try

            ' Empty or non-numeric text returns -1, and nothing is stored.
            If Len(strValue) = 0 Then Return -1
            If CheckInput(strValue, InputType.NumberOnly) = False Then Return -1

            ' First clamp to 0..32000. Text whose value is beyond the Short range throws in
            ' CShort, and the catch then returns -1.
            If CShort(Val(strValue)) < 0 Then strValue = CStr(0)
            If CShort(Val(strValue)) > 32000 Then strValue = CStr(32000) 'Max value for a short

            ' Each of levels 1 to 4 must cost more than the level after it. The bounds come from
            ' the team's current intTicketPrice, so the neighbours' stored prices decide the
            ' result.
            If intLevel = 1 Then
                'Level 1 should always be more expensive than 2
                If CShort(Val(strValue)) <= udtTeam(intTeamSelect).intTicketPrice(intLevel + 1) Then strValue = CStr(udtTeam(intTeamSelect).intTicketPrice(intLevel + 1) + 1)
            ElseIf intLevel = 2 Or intLevel = 3 Then
                ' Levels 2 and 3 are first raised above the next level and then lowered below the
                ' previous one. The second rule runs last, so it wins when the gap is too narrow.
                ' Example with prices 50, 40, 30, 20: entering 25 for level 2 becomes 31, and
                ' entering 55 becomes 49.
                If CShort(Val(strValue)) <= udtTeam(intTeamSelect).intTicketPrice(intLevel + 1) Then strValue = CStr(udtTeam(intTeamSelect).intTicketPrice(intLevel + 1) + 1)
                If CShort(Val(strValue)) >= udtTeam(intTeamSelect).intTicketPrice(intLevel - 1) Then strValue = CStr(udtTeam(intTeamSelect).intTicketPrice(intLevel - 1) - 1)
            ElseIf intLevel = 4 Then
                ' Level 4 has only the neighbour above it. With level 3 at 30, entering 30 becomes
                ' 29.
                If CShort(Val(strValue)) >= udtTeam(intTeamSelect).intTicketPrice(intLevel - 1) Then strValue = CStr(udtTeam(intTeamSelect).intTicketPrice(intLevel - 1) - 1)
            End If

            ' Lowering can go below zero: if level 3 costs 0, a level 4 entry becomes -1, and this
            ' resets it to 0.
            If CShort(Val(strValue)) < 0 Then strValue = CStr(0)

            ' The league maximum is checked after the ordering, so it can still pull a price down.
            ' The user is told when the value was capped.
            If intLevel = 1 Then
                'Max ticket price level 1
                If CInt(strValue) > udtLeague.intMaxTicketPrice1 Then
                    strValue = CStr(udtLeague.intMaxTicketPrice1)
                    Msg("The value you have entered is higher than the Pro Maximum Ticket Price Level 1 of " & udtLeague.intMaxTicketPrice1 & ".", MessageBoxIcon.Error)
                End If
            ElseIf intLevel = 2 Then
                'Max ticket price level 2
                If CInt(strValue) > udtLeague.intMaxTicketPrice2 Then
                    strValue = CStr(udtLeague.intMaxTicketPrice2)
                    Msg("The value you have entered is higher than the Pro Maximum Ticket Price Level 2 of " & udtLeague.intMaxTicketPrice2 & ".", MessageBoxIcon.Error)
                End If
            ElseIf intLevel = 3 Then
                'Max ticket price level 3
                If CInt(strValue) > udtLeague.intMaxTicketPrice3 Then
                    strValue = CStr(udtLeague.intMaxTicketPrice3)
                    Msg("The value you have entered is higher than the Pro Maximum Ticket Price Level 3 of " & udtLeague.intMaxTicketPrice3 & ".", MessageBoxIcon.Error)
                End If
            ElseIf intLevel = 4 Then
                'Max ticket price level 4
                If CInt(strValue) > udtLeague.intMaxTicketPrice4 Then
                    strValue = CStr(udtLeague.intMaxTicketPrice4)
                    Msg("The value you have entered is higher than the Pro Maximum Ticket Price Level 4 of " & udtLeague.intMaxTicketPrice4 & ".", MessageBoxIcon.Error)
                End If
            ElseIf intLevel = 5 Then
                'Max ticket price luxury box
                If CInt(strValue) > udtLeague.intMaxTicketPrice5 Then
                    ' The luxury box is checked only against this maximum.
                    strValue = CStr(udtLeague.intMaxTicketPrice5)
                    Msg("The value you have entered is higher than the Pro Maximum Luxury Box Level of " & udtLeague.intMaxTicketPrice5 & ".", MessageBoxIcon.Error)
                End If
            Else
                ' Levels outside 1 to 5 call GeneralError.
                GeneralError()
            End If

            ' Stores the final price. The return value is the same number.
            udtTeam(intTeamSelect).intTicketPrice(intLevel) = CShort(Val(strValue))

            Return CShort(Val(strValue))

        Catch ex As Exception

            CatchError(ex)

            ' Any exception returns -1, so the box keeps focus.
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Pro season ticket value, accepted as a single-precision number and clamped to 0..100.
    ''' Invalid text keeps focus and leaves the stored value unchanged.
    ''' </summary>
    Private Sub txtProSeasonTicket_LostFocus(sender As Object, e As EventArgs) Handles txtProSeasonTicket.LostFocus

        Try

            If CheckInput(txtProSeasonTicket.Text, InputType.SingleNumber, False, False) = False Then
                txtProSeasonTicket.Focus()
                Exit Sub
            End If

            ' Clamping rewrites the box text first, so the stored value matches what is shown,
            ' e.g. 150 becomes 100.
            If CSng(Val(txtProSeasonTicket.Text)) < 0 Then txtProSeasonTicket.Text = CStr(0)
            If CSng(Val(txtProSeasonTicket.Text)) > 100 Then txtProSeasonTicket.Text = CStr(100)

            udtTeam(intTeamSelect).sngSeasonTicket = CSng(Val(txtProSeasonTicket.Text))

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Farm counterpart of the pro season ticket box, with the same checks and range; the value is
    ''' stored in udtFarm.sngSeasonTicket.
    ''' </summary>
    Private Sub txtFarmSeasonTicket_LostFocus(sender As Object, e As EventArgs) Handles txtFarmSeasonTicket.LostFocus

        Try

            If CheckInput(txtFarmSeasonTicket.Text, InputType.SingleNumber, False, False) = False Then
                txtFarmSeasonTicket.Focus()
                Exit Sub
            End If

            If CSng(Val(txtFarmSeasonTicket.Text)) < 0 Then txtFarmSeasonTicket.Text = CStr(0)
            If CSng(Val(txtFarmSeasonTicket.Text)) > 100 Then txtFarmSeasonTicket.Text = CStr(100)

            udtTeam(intTeamSelect).udtFarm.sngSeasonTicket = CSng(Val(txtFarmSeasonTicket.Text))

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Adds a typed amount, positive or negative, to the team's bank balance.
    ''' </summary>
    Private Sub cmdChangeFinance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeFinance.Click

        Dim strValue As String = ""

        Try
            strValue = InputBox("How much to add/remove?", My.Application.Info.ProductName)
            ' Cancel and an empty entry both return "", which exits without any change.
            If strValue = "" Then Exit Sub

            ' A leading minus (character code 45) is left out only for validation. CInt then reads
            ' the full signed text, so "-5000" lowers the balance by 5000. Both branches use the
            ' same "added" wording in the log and the message.
            If Asc(Strings.Left(strValue, 1)) = 45 Then 'Negative value 45=-
                If CheckInput(Strings.Right(strValue, Len(strValue) - 1), InputType.NumberOnly, False, False) = True Then
                    ' Order of steps: update the balance, log the transaction, refresh the labels
                    ' through UpdateFinance, then show the message.
                    udtTeam(intTeamSelect).lngFinance = udtTeam(intTeamSelect).lngFinance + CInt(strValue)
                    Transaction(CInt(strValue).ToString("C", LocalFormat) & " was added to " & udtTeam(intTeamSelect).strName & " bank account.", TransactionType.Team)
                    UpdateFinance()
                    MsgI(CInt(strValue).ToString("C", LocalFormat) & " was added to " & udtTeam(intTeamSelect).strName & " bank account.", MessageBoxIcon.Information)
                End If
            Else
                ' Without a leading minus, the whole text must pass NumberOnly. Text that fails
                ' exits with no message and no change.
                If CheckInput(strValue, InputType.NumberOnly, False, False) = True Then
                    udtTeam(intTeamSelect).lngFinance = udtTeam(intTeamSelect).lngFinance + CInt(strValue)
                    Transaction(CInt(strValue).ToString("C", LocalFormat) & " was added to " & udtTeam(intTeamSelect).strName & " bank account.", TransactionType.Team)
                    UpdateFinance()
                    MsgI(CInt(strValue).ToString("C", LocalFormat) & " was added to " & udtTeam(intTeamSelect).strName & " bank account.", MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception

            CatchError(ex)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Stores a special salary cap for year index intYear. Returns the stored value; 0 for empty
    ''' text or an exception; 999999999 for text that fails validation, which the handlers treat as
    ''' the signal to put focus back.
    ''' </summary>
    Private Function UpdateSalaryCap(ByVal intYear As Short, ByVal strValue As String) As Integer

        Try

            ' Empty text returns 0 without storing anything, and the handler then writes "0" into
            ' the box.
            If Len(strValue) = 0 Then Return 0

            ' Same minus handling as the bank-account button: the sign is left out for validation
            ' and kept for CInt, so negative caps can be stored.
            If Asc(Strings.Left(strValue, 1)) = 45 Then 'Negative value 45=-
                If CheckInput(Strings.Right(strValue, Len(strValue) - 1), InputType.NumberOnly) = False Then Return 999999999
            Else
                If CheckInput(strValue, InputType.NumberOnly) = False Then Return 999999999
            End If

            udtTeam(intTeamSelect).lngSpecialSalaryCap(intYear) = CInt(strValue)

            ' Only year 1 refreshes the finance labels.
            If intYear = 1 Then
                UpdateFinance()
            End If

            Return CInt(strValue)

        Catch ex As Exception

            CatchError(ex)

            Return 0

        End Try

    End Function

    ''' <summary>
    ''' Disabled boxes are skipped, so their stored caps stay as they are. Otherwise the year 10 box
    ''' is handled like the others.
    ''' </summary>
    Private Sub txtSalaryCapSpecial10_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial10.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial10.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(10, txtSalaryCapSpecial10.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial10.Focus()
        Else
            txtSalaryCapSpecial10.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Year 1 box. A saved value here also refreshes the finance labels through UpdateSalaryCap.
    ''' </summary>
    Private Sub txtSalaryCapSpecial1_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial1.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial1.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(1, txtSalaryCapSpecial1.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial1.Focus()
        Else
            txtSalaryCapSpecial1.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling as the other special cap boxes, for year 2.
    ''' </summary>
    Private Sub txtSalaryCapSpecial2_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial2.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial2.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(2, txtSalaryCapSpecial2.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial2.Focus()
        Else
            txtSalaryCapSpecial2.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling, for year 3.
    ''' </summary>
    Private Sub txtSalaryCapSpecial3_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial3.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial3.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(3, txtSalaryCapSpecial3.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial3.Focus()
        Else
            txtSalaryCapSpecial3.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling, for year 4.
    ''' </summary>
    Private Sub txtSalaryCapSpecial4_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial4.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial4.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(4, txtSalaryCapSpecial4.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial4.Focus()
        Else
            txtSalaryCapSpecial4.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling, for year 5.
    ''' </summary>
    Private Sub txtSalaryCapSpecial5_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial5.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial5.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(5, txtSalaryCapSpecial5.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial5.Focus()
        Else
            txtSalaryCapSpecial5.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling, for year 6.
    ''' </summary>
    Private Sub txtSalaryCapSpecial6_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial6.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial6.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(6, txtSalaryCapSpecial6.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial6.Focus()
        Else
            txtSalaryCapSpecial6.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling, for year 7.
    ''' </summary>
    Private Sub txtSalaryCapSpecial7_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial7.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial7.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(7, txtSalaryCapSpecial7.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial7.Focus()
        Else
            txtSalaryCapSpecial7.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling, for year 8.
    ''' </summary>
    Private Sub txtSalaryCapSpecial8_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial8.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial8.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(8, txtSalaryCapSpecial8.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial8.Focus()
        Else
            txtSalaryCapSpecial8.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Same handling, for year 9.
    ''' </summary>
    Private Sub txtSalaryCapSpecial9_Leave(sender As Object, e As EventArgs) Handles txtSalaryCapSpecial9.Leave

        Dim intTempValue As Integer

        If txtSalaryCapSpecial9.Enabled = False Then Exit Sub

        intTempValue = UpdateSalaryCap(9, txtSalaryCapSpecial9.Text)

        If intTempValue = 999999999 Then
            txtSalaryCapSpecial9.Focus()
        Else
            txtSalaryCapSpecial9.Text = CStr(intTempValue)
        End If

    End Sub

    ''' <summary>
    ''' Farm arena capacity, level 1, handled through UpdateFarmCapacity in the same way as the pro
    ''' boxes: a return of 0 sends focus back to the box, and any other value is written back.
    ''' </summary>
    Private Sub txtFarmArenaCapacity1_Leave(sender As Object, e As EventArgs) Handles txtFarmArenaCapacity1.Leave

        Dim shtTempValue As Short

        shtTempValue = CShort(UpdateFarmCapacity(1, txtFarmArenaCapacity1.Text))

        If shtTempValue = 0 Then
            txtFarmArenaCapacity1.Focus()
        Else
            txtFarmArenaCapacity1.Text = CStr(shtTempValue)
        End If

    End Sub
End Class
