' Exports the league's skaters, goalies, coaches and, in full mode, referees to CSV rating files;
' builds an STR rating file from those CSVs; projects one team's remaining-season expenses,
' salary-cap figure and revenue; and computes a weighted overall rating for a skater or goalie.
' OutputSTRFile depends on OutputRatingCSV. It calls that method in silent mode, then passes the
' same path prefix plus each fixed file name to the rating loaders, so both methods must build the
' prefix the same way. Every method works from the shared Variable state (league settings, player,
' goalie, coach, referee and team arrays). Exceptions are reported through CatchError rather than
' propagated.
Partial Module MainFunction
    ''' <summary>
    ''' Writes PlayersRatings.csv (skaters, then goalies), CoachesRatings.csv and, only when
    ''' FullSTHS is set, RefereeRatings.csv, all named from one output prefix. Passing True skips
    ''' both the confirmation prompt and the completion message, which lets OutputSTRFile run it
    ''' silently. If an exception occurs, it goes to CatchError and the method ends, so any files
    ''' after the failing one are not produced.
    ''' </summary>
    Public Sub OutputRatingCSV(Optional ByVal BooSkipQuestion As Boolean = False)
        Try
            ' The answer to the prompt is stored in Variable.intMsgBox; any answer other than Yes
            ' leaves before a file is touched.
            If BooSkipQuestion = False Then
                Variable.intMsgBox = MsgQ("Are you sure you want to output a Rating CSV file of your league?", MessageBoxIcon.Asterisk)
                If Variable.intMsgBox <> MsgBoxResult.Yes Then Exit Sub
            End If

            Dim intPlayer As Short
            Dim intStats As Short
            Dim strFileName As String 'Path et nom du fichier output
            Dim tWriter As System.IO.TextWriter
            Dim intPosition As Short

            ' The prefix ends in a dash, giving names such as "<output name>-PlayersRatings.csv".
            ' In full mode the configured CSV/XML folder is joined directly to the output name, so
            ' that folder string must already end with a separator; otherwise the application
            ' folder is used.
            If Variable.FullSTHS Then
                strFileName = Variable.udtLeague.strCSVXMLOutputFolder & Variable.udtLeague.strOutputName & "-"
            Else
                strFileName = My.Application.Info.DirectoryPath & "\" & Variable.udtLeague.strOutputName & "-"
            End If

            DirectoryTree(strFileName)

            ' StreamWriter is opened with append False, so an existing file of the same name is
            ' overwritten; the text is written as UTF-8.
            tWriter = New System.IO.StreamWriter(strFileName & "PlayersRatings.csv", False, System.Text.Encoding.UTF8)

            tWriter.Write("Name,Position,Country,Rookie,Year,Month,Day,Weight,Height,Contract,Salary,UrlLink,")
            ' The header has twelve fixed columns, then sixteen stat columns. The loop writes
            ' Stats 1 to Stats 15, each with a trailing comma. When the loop ends, intStats is 16,
            ' so the following WriteLine closes the header with "Stats 16" and no trailing comma.
            For intStats = 1 To 15
                tWriter.Write("Stats " & CStr(intStats) & ",")
            Next
            tWriter.WriteLine("Stats " & CStr(intStats))

            ' Skater slots run from 1 to 10000. Slots with booUse False produce no row, so rows
            ' follow slot order with the unused gaps left out.
            For intPlayer = 1 To 10000
                If Variable.udtPlayer(intPlayer).booUse = True Then
                    With Variable.udtPlayer(intPlayer)
                        ' Position is written as a bit mask: booPos(2)=1, booPos(3)=2,
                        ' booPos(1)=4, booPos(4)=8. A skater flagged for booPos(1) and booPos(4)
                        ' gets 4+8=12, and one with no flags gets 0. Skater values stay within 0
                        ' to 15, which leaves 16 free for goalies.
                        intPosition = 0
                        If .booPos(2) = True Then intPosition += 1
                        If .booPos(3) = True Then intPosition += 2
                        If .booPos(1) = True Then intPosition += 4
                        If .booPos(4) = True Then intPosition += 8

                        tWriter.Write(.strName & "," & CStr(intPosition) & "," & .strCountry & ",")
                        If .booRookie = True Then
                            tWriter.Write("Y")
                        Else
                            tWriter.Write("N")
                        End If
                        ' The birth date is split into year, month and day. The day is formatted
                        ' as two digits and then converted to Short, so a day such as "05" is
                        ' written as 5. The Salary column takes the first element of lngSalary.
                        tWriter.Write("," & CStr(Year(.intAgeDate)) & "," & CStr(Month(.intAgeDate)) & "," & CStr(CType(Format(.intAgeDate, "dd"), Short)) & "," & CStr(.intWeight) & "," & CStr(.intHeight) & "," & CStr(.intContract) & "," & CStr(.lngSalary(1)) & "," & .strURLLink & ",")
                        ' Each skater gets sixteen stats, each cast to Short before writing: stats
                        ' 1 to 15 with trailing commas, then stat 16 ending the row.
                        For intStats = 1 To 15
                            tWriter.Write(CStr(CType(.intStats(intStats), Short)) & ",")
                        Next
                        tWriter.WriteLine(CStr(CType(.intStats(16), Short)))
                    End With
                End If
            Next

            ' Goalie slots 1 to 1000 are appended to the same file with the fixed position value
            ' 16.
            For intPlayer = 1 To 1000
                If Variable.udtGoaler(intPlayer).booUse = True Then
                    With Variable.udtGoaler(intPlayer)
                        tWriter.Write(.strName & ",16," & .strCountry & ",")
                        If .booRookie = True Then
                            tWriter.Write("Y")
                        Else
                            tWriter.Write("N")
                        End If
                        ' For goalies, the tenth column, which the header names Salary, is filled
                        ' from strSkaterPosition.
                        tWriter.Write("," & CStr(Year(.intAgeDate)) & "," & CStr(Month(.intAgeDate)) & "," & CStr(CType(Format(.intAgeDate, "dd"), Short)) & "," & CStr(.intWeight) & "," & CStr(.intHeight) & "," & CStr(.intContract) & "," & CStr(.strSkaterPosition) & "," & .strURLLink & ",")
                        ' Goalies have 14 stats. The literal "0,0" fills stat columns 15 and 16,
                        ' so a goalie row has the same 28 columns as the header and as a skater
                        ' row.
                        For intStats = 1 To 14
                            tWriter.Write(CStr(CType(.intStats(intStats), Short)) & ",")
                        Next
                        tWriter.WriteLine("0,0")
                    End With
                End If
            Next

            ' The player file is closed before the coach file is opened, which flushes its
            ' buffered text; the same writer variable is then reused for the next file.
            tWriter.Close()
            tWriter = Nothing
            tWriter = New System.IO.StreamWriter(strFileName & "CoachesRatings.csv", False, System.Text.Encoding.UTF8)
            ' The header has twelve columns: five fixed fields and seven stats. These match the
            ' six comma-terminated stats plus the final one written in each row.
            tWriter.WriteLine("Name,Country,Age,Contract,Salary,Physical,Defense,Offense,Discpline,Exp,Lead,Potential")

            ' Coach slots run from 1 to 500. Age and salary are written as single values, unlike
            ' the date split and lngSalary array used for players.
            For intPlayer = 1 To 500
                If Variable.udtCoach(intPlayer).booUse = True Then
                    With Variable.udtCoach(intPlayer)
                        tWriter.Write(.strName & "," & .strCountry & ",")
                        tWriter.Write(CStr(.intAge) & "," & CStr(.intContract) & "," & CStr(.lngSalary) & ",")
                        For intStats = 1 To 6
                            tWriter.Write(CStr(.intStats(intStats)) & ",")
                        Next
                        tWriter.WriteLine(CStr(.intStats(7)))
                    End With
                End If
            Next

            tWriter.Close()
            tWriter = Nothing
            ' Referee ratings are produced only in full mode, and OutputSTRFile applies the same
            ' condition when it loads them.
            If Variable.FullSTHS Then
                tWriter = New System.IO.StreamWriter(strFileName & "RefereeRatings.csv", False, System.Text.Encoding.UTF8)
                tWriter.WriteLine("Name,Referee,Linesmen")

                ' Referee slots run from 1 to 250. Each used referee gets a Y/N flag for the
                ' referee role and one for the linesman role.
                For intPlayer = 1 To 250
                    If Variable.udtReferee(intPlayer).booUse = True Then
                        With Variable.udtReferee(intPlayer)
                            tWriter.Write(.strName & ",")
                            If .booReferee = True Then
                                tWriter.Write("Y,")
                            Else
                                tWriter.Write("N,")
                            End If
                            If .booLinesman = True Then
                                tWriter.WriteLine("Y")
                            Else
                                tWriter.WriteLine("N")
                            End If
                        End With
                    End If
                Next

                tWriter.Close()
                tWriter = Nothing
            End If

            ' Silent callers get no completion message. The message shows the path prefix, not a
            ' single file name.
            If BooSkipQuestion = False Then
                MsgI("Output done in " & strFileName, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a .str rating file from the current league. It exports the CSVs silently, hands each
    ''' CSV path to the matching Add...ToRating routine with the creator name set to the league
    ''' owner, deletes the CSVs and saves the result. Only one confirmation is asked, because
    ''' OutputRatingCSV is called with True.
    ''' </summary>
    Public Sub OutputSTRFile()
        Try
            Variable.intMsgBox = MsgQ("Are you sure you want to output a Rating STR file of your league?", MessageBoxIcon.Asterisk)
            If Variable.intMsgBox <> MsgBoxResult.Yes Then Exit Sub

            Dim strFileName As String 'Path et nom du fichier output

            ' This prefix must match the one OutputRatingCSV builds, because the files that method
            ' writes are located here by name alone.
            If Variable.FullSTHS Then
                strFileName = Variable.udtLeague.strCSVXMLOutputFolder & Variable.udtLeague.strOutputName & "-"
            Else
                strFileName = My.Application.Info.DirectoryPath & "\" & Variable.udtLeague.strOutputName & "-"
            End If

            OutputRatingCSV(True)
            ' The utility arrays are reset before loading, so nothing left from an earlier
            ' operation mixes in. They are reset again after the file is saved.
            ResetUtilityArray()
            udtRatingCreator.strCreatorName = Variable.strLeagueOwner
            udtRatingCreator.strComment = "Based on " & Variable.udtLeague.strName & " league rating"
            ' Every loader receives False. The referee file is passed only in full mode, because
            ' only then is it written.
            AddPlayerToRatingV2(strFileName & "PlayersRatings.csv", False)
            AddCoachToRating(strFileName & "CoachesRatings.csv", False)
            If Variable.FullSTHS Then AddRefereeToRating(strFileName & "RefereeRatings.csv", False)

            ' The intermediate CSVs are removed once loading is done. The Exists checks skip any
            ' file that is not there, such as the referee file outside full mode.
            If System.IO.File.Exists(strFileName & "PlayersRatings.csv") = True Then System.IO.File.Delete(strFileName & "PlayersRatings.csv")
            If System.IO.File.Exists(strFileName & "CoachesRatings.csv") = True Then System.IO.File.Delete(strFileName & "CoachesRatings.csv")
            If System.IO.File.Exists(strFileName & "RefereeRatings.csv") = True Then System.IO.File.Delete(strFileName & "RefereeRatings.csv")

            ' Unlike the CSVs, the .str file is always written to the application folder, named
            ' after the league output name with no dash.
            SaveRatingFile(My.Application.Info.DirectoryPath & "\" & Variable.udtLeague.strOutputName & ".str")
            ResetUtilityArray()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a TypeFinanceData for one team with per-day expenses, projected season expenses, a
    ''' salary-cap figure and projected revenue. The fields stay at their defaults when the team
    ''' slot is unused, the team has fewer than 2 scheduled games, or the league is in preseason.
    ''' After an exception, CatchError runs and Nothing is returned.
    ''' </summary>
    Public Function ReturnFinanceInformation(ByVal intTeam As Short) As TypeFinanceData
        Dim udtFinanceData As TypeFinanceData
        Try
            udtFinanceData = New TypeFinanceData
            ' Remaining days include the next day itself. With 82 total days and intNextDay at 80,
            ' days 80, 81 and 82 remain, giving 3.
            Dim intProRemainingDay As Short = (Variable.udtLeague.intProScheduleTotalDay - Variable.udtLeague.intNextDay) + 1
            Dim intFarmRemainingDay As Short
            ' The farm count uses the farm schedule when one exists. With no farm schedule, it
            ' borrows the pro schedule only if the farm is deactivated but still paid and a pro
            ' schedule exists; otherwise the farm has 0 remaining days.
            If Variable.udtLeague.intFarmScheduleTotalDay > 0 Then
                intFarmRemainingDay = (Variable.udtLeague.intFarmScheduleTotalDay - Variable.udtLeague.intNextDay) + 1
            ElseIf Variable.udtLeague.booFarm = False And Variable.udtLeague.booPaidFarmEvenIfDesactivate = True And Variable.udtLeague.intProScheduleTotalDay > 0 Then
                intFarmRemainingDay = (Variable.udtLeague.intProScheduleTotalDay - Variable.udtLeague.intNextDay) + 1
            Else
                intFarmRemainingDay = 0
            End If
            ' Once intNextDay passes the schedule's last day, the difference turns negative, so
            ' both counts are floored at 0.
            If intProRemainingDay < 0 Then intProRemainingDay = 0
            If intFarmRemainingDay < 0 Then intFarmRemainingDay = 0

            If Variable.udtTeam(intTeam).booUse = True Then
                'financial per game during season, 1 = day
                If Variable.udtTeam(intTeam).intScheduleGameInAYear >= 2 And Variable.udtLeague.booPreSeason = False Then

                    ' Per-day expenses are taken from ExpensePerDaysPro and ExpensePerDaysFarm
                    ' with the second argument True and the last False. The season estimates
                    ' multiply these by the remaining days and convert with CUInt; for example,
                    ' 50,000 per day over 3 days gives 150,000.
                    udtFinanceData.lngProExpensePerDays = ExpensePerDaysPro(intTeam, True, 1, False)
                    udtFinanceData.lngFarmExpensePerDays = ExpensePerDaysFarm(intTeam, True, 1, False)
                    udtFinanceData.lngProEstimatedSeasonExpense = CUInt(udtFinanceData.lngProExpensePerDays * intProRemainingDay)
                    udtFinanceData.lngFarmEstimatedSeasonExpense = CUInt(udtFinanceData.lngFarmExpensePerDays * intFarmRemainingDay)
                    'Salary cap calculation
                    udtFinanceData.lngProSalaryCapPerDays = 0
                    udtFinanceData.lngFarmSalaryCapPerDays = 0
                    ' The salary-cap figure depends on the league mode. Modes 3 and 6 add
                    ' PayrollPro, then PayrollFarm if booFarmPayRoll is set, then PayrollCoach if
                    ' booCoachinPayRoll is set; the two modes differ only in the middle argument,
                    ' 1 versus 0. In these modes the PerDays fields hold those payroll results
                    ' rather than daily amounts.
                    If Variable.udtLeague.intSalaryCap = 3 Then 'variable salary no limit
                        udtFinanceData.lngProSalaryCapPerDays = PayrollPro(intTeam, 1, True)
                        If Variable.udtLeague.booFarmPayRoll = True Then udtFinanceData.lngFarmSalaryCapPerDays = PayrollFarm(intTeam, 1, True)
                        udtFinanceData.lngSalaryCap = udtFinanceData.lngProSalaryCapPerDays + udtFinanceData.lngFarmSalaryCapPerDays
                        If Variable.udtLeague.booCoachinPayRoll = True Then udtFinanceData.lngSalaryCap += PayrollCoach(intTeam)
                    ElseIf Variable.udtLeague.intSalaryCap = 6 Then 'variable salary limit
                        udtFinanceData.lngProSalaryCapPerDays = PayrollPro(intTeam, 0, True)
                        If Variable.udtLeague.booFarmPayRoll = True Then udtFinanceData.lngFarmSalaryCapPerDays = PayrollFarm(intTeam, 0, True)
                        udtFinanceData.lngSalaryCap = udtFinanceData.lngProSalaryCapPerDays + udtFinanceData.lngFarmSalaryCapPerDays
                        If Variable.udtLeague.booCoachinPayRoll = True Then udtFinanceData.lngSalaryCap += PayrollCoach(intTeam)
                    ElseIf Variable.udtLeague.intSalaryCap = 1 Or Variable.udtLeague.intSalaryCap = 2 Then 'no variable salary limit
                        ' Modes 1/2 and 4/5 project spending instead: recorded payroll plus the
                        ' per-day amount times the remaining days. Here the coach flag is passed
                        ' into the per-day call. Example: recorded payroll 30,000,000, per-day
                        ' 200,000 and 10 pro days left give 32,000,000 before the farm part, which
                        ' is added only when booFarmPayRoll is set.
                        udtFinanceData.lngProSalaryCapPerDays = ExpensePerDaysPro(intTeam, Variable.udtLeague.booCoachinPayRoll, 1, True)
                        udtFinanceData.lngFarmSalaryCapPerDays = ExpensePerDaysFarm(intTeam, Variable.udtLeague.booCoachinPayRoll, 1, True)
                        udtFinanceData.lngSalaryCap = Variable.udtTeam(intTeam).lngPayroll
                        udtFinanceData.lngSalaryCap = udtFinanceData.lngSalaryCap + (udtFinanceData.lngProSalaryCapPerDays * intProRemainingDay)
                        If Variable.udtLeague.booFarmPayRoll = True Then udtFinanceData.lngSalaryCap = udtFinanceData.lngSalaryCap + (udtFinanceData.lngFarmSalaryCapPerDays * intFarmRemainingDay) + Variable.udtTeam(intTeam).udtFarm.lngPayroll
                    ElseIf Variable.udtLeague.intSalaryCap = 4 Or Variable.udtLeague.intSalaryCap = 5 Then 'Not variable salary limit
                        ' This branch repeats the projection of modes 1/2 with 0 in place of 1 as
                        ' the third argument. Any mode not listed gives a cap of 0.
                        udtFinanceData.lngProSalaryCapPerDays = ExpensePerDaysPro(intTeam, Variable.udtLeague.booCoachinPayRoll, 0, True)
                        udtFinanceData.lngFarmSalaryCapPerDays = ExpensePerDaysFarm(intTeam, Variable.udtLeague.booCoachinPayRoll, 0, True)
                        udtFinanceData.lngSalaryCap = Variable.udtTeam(intTeam).lngPayroll
                        udtFinanceData.lngSalaryCap = udtFinanceData.lngSalaryCap + (udtFinanceData.lngProSalaryCapPerDays * intProRemainingDay)
                        If Variable.udtLeague.booFarmPayRoll = True Then udtFinanceData.lngSalaryCap = udtFinanceData.lngSalaryCap + (udtFinanceData.lngFarmSalaryCapPerDays * intFarmRemainingDay) + Variable.udtTeam(intTeam).udtFarm.lngPayroll
                    Else
                        udtFinanceData.lngSalaryCap = 0
                    End If
                    ' Bonus amounts from lngSpecialSalaryCap(1) are added whatever the mode,
                    ' including on top of the 0 from an unlisted mode.
                    If Variable.udtLeague.booBonusinPayroll = True Then udtFinanceData.lngSalaryCap += Variable.udtTeam(intTeam).lngSpecialSalaryCap(1)
                    'revenue calculation
                    If Variable.udtTeam(intTeam).intHomeGP(0) > 0 And Variable.udtLeague.booPreSeason = False And Variable.udtTeam(intTeam).intScheduleGameInAYear >= 2 Then
                        'calculate the farm team revenue
                        If Variable.udtLeague.booFarmFinance = True Then
                            ' Farm revenue is projected from the average income per home game
                            ' played so far. The check for at least one farm home game keeps the
                            ' division from having a zero divisor.
                            If Variable.udtTeam(intTeam).udtFarm.intHomeGP(0) > 0 Then
                                If Variable.udtTeam(intTeam).udtFarm.intScheduleHomeGameInAYear > 0 Then
                                    ' The projection is (scheduled home games − home games played)
                                    ' × (total income ÷ home games played), converted with CInt,
                                    ' which rounds halves to even. When the schedule gives no
                                    ' home-game count, half of the team's total games stands in
                                    ' for it.
                                    udtFinanceData.lngFarmEstimatedRevenue = CInt((Variable.udtTeam(intTeam).udtFarm.intScheduleHomeGameInAYear - Variable.udtTeam(intTeam).udtFarm.intHomeGP(0)) * (Variable.udtTeam(intTeam).udtFarm.lngTotalIncome / Variable.udtTeam(intTeam).udtFarm.intHomeGP(0)))
                                Else
                                    udtFinanceData.lngFarmEstimatedRevenue = CInt(((Variable.udtTeam(intTeam).udtFarm.intScheduleGameInAYear / 2) - Variable.udtTeam(intTeam).udtFarm.intHomeGP(0)) * (Variable.udtTeam(intTeam).udtFarm.lngTotalIncome / Variable.udtTeam(intTeam).udtFarm.intHomeGP(0)))
                                End If
                            Else
                                udtFinanceData.lngFarmEstimatedRevenue = 0
                            End If
                        Else
                            udtFinanceData.lngFarmEstimatedRevenue = 0
                        End If
                        ' Example: 41 scheduled home games, 20 played and 2,000,000 income give 21
                        ' × 100,000 = 2,100,000. If intScheduleHomeGameInAYear is 0 and the year
                        ' has 82 games, 82 / 2 = 41 is used instead.
                        If Variable.udtTeam(intTeam).intScheduleHomeGameInAYear > 0 Then
                            udtFinanceData.lngProEstimatedRevenue = CInt((Variable.udtTeam(intTeam).intScheduleHomeGameInAYear - Variable.udtTeam(intTeam).intHomeGP(0)) * (Variable.udtTeam(intTeam).lngTotalIncome / Variable.udtTeam(intTeam).intHomeGP(0)))
                        Else
                            udtFinanceData.lngProEstimatedRevenue = CInt(((Variable.udtTeam(intTeam).intScheduleGameInAYear / 2) - Variable.udtTeam(intTeam).intHomeGP(0)) * (Variable.udtTeam(intTeam).lngTotalIncome / Variable.udtTeam(intTeam).intHomeGP(0)))
                        End If
                    Else
                        ' With no home game played yet, or in preseason, there is no basis for a
                        ' projection, so both revenues are set to 0.
                        udtFinanceData.lngProEstimatedRevenue = 0
                        udtFinanceData.lngFarmEstimatedRevenue = 0
                    End If

                End If
            End If

            Return udtFinanceData
        Catch ex As Exception
            CatchError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns a rating equal to a weighted sum divided by 100, capped at 99. Numbers up to 10000
    ''' address udtPlayer slots; 10001 to 11000 address udtGoaler slots after subtracting 10000, so
    ''' 10005 is goalie 5. Retired entries score 0, and an exception returns 1.
    ''' </summary>
    Public Function Overall(ByVal intPlayer As Short) As Short
        Try
            Dim intOverall As Single

            If intPlayer <= 10000 Then
                If Variable.udtPlayer(intPlayer).booRetire = True Then Return 0
                If Variable.udtPlayer(intPlayer).booPos(2) = True Or Variable.udtPlayer(intPlayer).booPos(3) = True Or Variable.udtPlayer(intPlayer).booPos(1) = True Or Variable.udtPlayer(intPlayer).booPos(4) = True Then
                    ' Skaters who can play D use weight row 1 or row 2. Forwards without D use
                    ' row 3 or row 4. A skater with no position skips every branch and keeps 0.
                    If Variable.udtPlayer(intPlayer).booPos(4) = True Then
                        ' A skater who can play booPos(4) is split between rows 1 and 2 by stats
                        ' 10 and 11 against stat 12. With stat 10 at 60, stat 11 at 70 and stat 12
                        ' at 64, the average of 65 is at least 64, so row 1 is used; with stat 12
                        ' at 66, row 2 is used.
                        If (Variable.udtPlayer(intPlayer).intStats(11) + Variable.udtPlayer(intPlayer).intStats(10)) / 2 >= Variable.udtPlayer(intPlayer).intStats(12) Then
                            ' Each of the 17 stats is multiplied by its weight in columns 1 to 17
                            ' of the chosen intOverall row.
                            For intIndex As Short = 1 To 17
                                intOverall = intOverall + (Variable.udtPlayer(intPlayer).intStats(intIndex) * Variable.udtLeague.intOverall(1, intIndex))
                            Next
                            ' Columns 18 to 24 weight seven league-wide values (fight, goals,
                            ' injury, morale, penalty, shots, hits). These come from the farm set
                            ' when intStatus(1) is 2 or more and from the pro set otherwise, and
                            ' the same pattern repeats for every row.
                            If Variable.udtPlayer(intPlayer).intStatus(1) >= 2 Then '2 or more it's farm
                                intOverall = intOverall + (Variable.udtLeague.intFarmFight * Variable.udtLeague.intOverall(1, 18))
                                intOverall = intOverall + (Variable.udtLeague.intFarmGoals * Variable.udtLeague.intOverall(1, 19))
                                intOverall = intOverall + (Variable.udtLeague.intFarmInjury * Variable.udtLeague.intOverall(1, 20))
                                intOverall = intOverall + (Variable.udtLeague.intFarmMorale * Variable.udtLeague.intOverall(1, 21))
                                intOverall = intOverall + (Variable.udtLeague.intFarmPenalty * Variable.udtLeague.intOverall(1, 22))
                                intOverall = intOverall + (Variable.udtLeague.intFarmShots * Variable.udtLeague.intOverall(1, 23))
                                intOverall = intOverall + (Variable.udtLeague.intFarmHits * Variable.udtLeague.intOverall(1, 24))
                            Else
                                intOverall = intOverall + (Variable.udtLeague.intProFight * Variable.udtLeague.intOverall(1, 18))
                                intOverall = intOverall + (Variable.udtLeague.intProGoals * Variable.udtLeague.intOverall(1, 19))
                                intOverall = intOverall + (Variable.udtLeague.intProInjury * Variable.udtLeague.intOverall(1, 20))
                                intOverall = intOverall + (Variable.udtLeague.intProMorale * Variable.udtLeague.intOverall(1, 21))
                                intOverall = intOverall + (Variable.udtLeague.intProPenalty * Variable.udtLeague.intOverall(1, 22))
                                intOverall = intOverall + (Variable.udtLeague.intProShots * Variable.udtLeague.intOverall(1, 23))
                                intOverall = intOverall + (Variable.udtLeague.intProHits * Variable.udtLeague.intOverall(1, 24))
                            End If
                        Else
                            For intIndex As Short = 1 To 17
                                intOverall = intOverall + (Variable.udtPlayer(intPlayer).intStats(intIndex) * Variable.udtLeague.intOverall(2, intIndex))
                            Next
                            If Variable.udtPlayer(intPlayer).intStatus(1) >= 2 Then '2 or more it's farm
                                intOverall = intOverall + (Variable.udtLeague.intFarmFight * Variable.udtLeague.intOverall(2, 18))
                                intOverall = intOverall + (Variable.udtLeague.intFarmGoals * Variable.udtLeague.intOverall(2, 19))
                                intOverall = intOverall + (Variable.udtLeague.intFarmInjury * Variable.udtLeague.intOverall(2, 20))
                                intOverall = intOverall + (Variable.udtLeague.intFarmMorale * Variable.udtLeague.intOverall(2, 21))
                                intOverall = intOverall + (Variable.udtLeague.intFarmPenalty * Variable.udtLeague.intOverall(2, 22))
                                intOverall = intOverall + (Variable.udtLeague.intFarmShots * Variable.udtLeague.intOverall(2, 23))
                                intOverall = intOverall + (Variable.udtLeague.intFarmHits * Variable.udtLeague.intOverall(2, 24))
                            Else
                                intOverall = intOverall + (Variable.udtLeague.intProFight * Variable.udtLeague.intOverall(2, 18))
                                intOverall = intOverall + (Variable.udtLeague.intProGoals * Variable.udtLeague.intOverall(2, 19))
                                intOverall = intOverall + (Variable.udtLeague.intProInjury * Variable.udtLeague.intOverall(2, 20))
                                intOverall = intOverall + (Variable.udtLeague.intProMorale * Variable.udtLeague.intOverall(2, 21))
                                intOverall = intOverall + (Variable.udtLeague.intProPenalty * Variable.udtLeague.intOverall(2, 22))
                                intOverall = intOverall + (Variable.udtLeague.intProShots * Variable.udtLeague.intOverall(2, 23))
                                intOverall = intOverall + (Variable.udtLeague.intProHits * Variable.udtLeague.intOverall(2, 24))
                            End If
                        End If
                    ElseIf Variable.udtPlayer(intPlayer).intStats(11) >= Variable.udtPlayer(intPlayer).intStats(12) Then
                        For intIndex As Short = 1 To 17
                            intOverall = intOverall + (Variable.udtPlayer(intPlayer).intStats(intIndex) * Variable.udtLeague.intOverall(3, intIndex))
                        Next
                        If Variable.udtPlayer(intPlayer).intStatus(1) >= 2 Then '2 or more it's farm
                            intOverall = intOverall + (Variable.udtLeague.intFarmFight * Variable.udtLeague.intOverall(3, 18))
                            intOverall = intOverall + (Variable.udtLeague.intFarmGoals * Variable.udtLeague.intOverall(3, 19))
                            intOverall = intOverall + (Variable.udtLeague.intFarmInjury * Variable.udtLeague.intOverall(3, 20))
                            intOverall = intOverall + (Variable.udtLeague.intFarmMorale * Variable.udtLeague.intOverall(3, 21))
                            intOverall = intOverall + (Variable.udtLeague.intFarmPenalty * Variable.udtLeague.intOverall(3, 22))
                            intOverall = intOverall + (Variable.udtLeague.intFarmShots * Variable.udtLeague.intOverall(3, 23))
                            intOverall = intOverall + (Variable.udtLeague.intFarmHits * Variable.udtLeague.intOverall(3, 24))
                        Else
                            intOverall = intOverall + (Variable.udtLeague.intProFight * Variable.udtLeague.intOverall(3, 18))
                            intOverall = intOverall + (Variable.udtLeague.intProGoals * Variable.udtLeague.intOverall(3, 19))
                            intOverall = intOverall + (Variable.udtLeague.intProInjury * Variable.udtLeague.intOverall(3, 20))
                            intOverall = intOverall + (Variable.udtLeague.intProMorale * Variable.udtLeague.intOverall(3, 21))
                            intOverall = intOverall + (Variable.udtLeague.intProPenalty * Variable.udtLeague.intOverall(3, 22))
                            intOverall = intOverall + (Variable.udtLeague.intProShots * Variable.udtLeague.intOverall(3, 23))
                            intOverall = intOverall + (Variable.udtLeague.intProHits * Variable.udtLeague.intOverall(3, 24))
                        End If
                    Else
                        For intIndex As Short = 1 To 17
                            intOverall = intOverall + (Variable.udtPlayer(intPlayer).intStats(intIndex) * Variable.udtLeague.intOverall(4, intIndex))
                        Next
                        If Variable.udtPlayer(intPlayer).intStatus(1) >= 2 Then '2 or more it's farm
                            intOverall = intOverall + (Variable.udtLeague.intFarmFight * Variable.udtLeague.intOverall(4, 18))
                            intOverall = intOverall + (Variable.udtLeague.intFarmGoals * Variable.udtLeague.intOverall(4, 19))
                            intOverall = intOverall + (Variable.udtLeague.intFarmInjury * Variable.udtLeague.intOverall(4, 20))
                            intOverall = intOverall + (Variable.udtLeague.intFarmMorale * Variable.udtLeague.intOverall(4, 21))
                            intOverall = intOverall + (Variable.udtLeague.intFarmPenalty * Variable.udtLeague.intOverall(4, 22))
                            intOverall = intOverall + (Variable.udtLeague.intFarmShots * Variable.udtLeague.intOverall(4, 23))
                            intOverall = intOverall + (Variable.udtLeague.intFarmHits * Variable.udtLeague.intOverall(4, 24))
                        Else
                            intOverall = intOverall + (Variable.udtLeague.intProFight * Variable.udtLeague.intOverall(4, 18))
                            intOverall = intOverall + (Variable.udtLeague.intProGoals * Variable.udtLeague.intOverall(4, 19))
                            intOverall = intOverall + (Variable.udtLeague.intProInjury * Variable.udtLeague.intOverall(4, 20))
                            intOverall = intOverall + (Variable.udtLeague.intProMorale * Variable.udtLeague.intOverall(4, 21))
                            intOverall = intOverall + (Variable.udtLeague.intProPenalty * Variable.udtLeague.intOverall(4, 22))
                            intOverall = intOverall + (Variable.udtLeague.intProShots * Variable.udtLeague.intOverall(4, 23))
                            intOverall = intOverall + (Variable.udtLeague.intProHits * Variable.udtLeague.intOverall(4, 24))
                        End If
                    End If
                End If
            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                ' intPlayer is passed ByVal, so removing the offset does not change the caller's
                ' value.
                intPlayer = intPlayer - 10000
                If Variable.udtGoaler(intPlayer).booRetire = True Then Return 0
                ' Goalies use row 5 for 15 stats only, so columns 16 and 17 of that row are never
                ' read. Columns 18 to 24 are still applied, as they are for skaters.
                For intIndex As Short = 1 To 15
                    intOverall = intOverall + (Variable.udtGoaler(intPlayer).intStats(intIndex) * Variable.udtLeague.intOverall(5, intIndex))
                Next
                If Variable.udtGoaler(intPlayer).intStatus(1) >= 2 Then '2 or more it's farm
                    intOverall = intOverall + (Variable.udtLeague.intFarmFight * Variable.udtLeague.intOverall(5, 18))
                    intOverall = intOverall + (Variable.udtLeague.intFarmGoals * Variable.udtLeague.intOverall(5, 19))
                    intOverall = intOverall + (Variable.udtLeague.intFarmInjury * Variable.udtLeague.intOverall(5, 20))
                    intOverall = intOverall + (Variable.udtLeague.intFarmMorale * Variable.udtLeague.intOverall(5, 21))
                    intOverall = intOverall + (Variable.udtLeague.intFarmPenalty * Variable.udtLeague.intOverall(5, 22))
                    intOverall = intOverall + (Variable.udtLeague.intFarmShots * Variable.udtLeague.intOverall(5, 23))
                    intOverall = intOverall + (Variable.udtLeague.intFarmHits * Variable.udtLeague.intOverall(5, 24))
                Else
                    intOverall = intOverall + (Variable.udtLeague.intProFight * Variable.udtLeague.intOverall(5, 18))
                    intOverall = intOverall + (Variable.udtLeague.intProGoals * Variable.udtLeague.intOverall(5, 19))
                    intOverall = intOverall + (Variable.udtLeague.intProInjury * Variable.udtLeague.intOverall(5, 20))
                    intOverall = intOverall + (Variable.udtLeague.intProMorale * Variable.udtLeague.intOverall(5, 21))
                    intOverall = intOverall + (Variable.udtLeague.intProPenalty * Variable.udtLeague.intOverall(5, 22))
                    intOverall = intOverall + (Variable.udtLeague.intProShots * Variable.udtLeague.intOverall(5, 23))
                    intOverall = intOverall + (Variable.udtLeague.intProHits * Variable.udtLeague.intOverall(5, 24))
                End If
            Else
                ' An out-of-range number is reported through GeneralError. If execution continues,
                ' the sum is still 0, so the result is 0.
                GeneralError()
            End If

            ' The Single sum is converted to Short on assignment, before the cap is applied. A sum
            ' of 7,550 gives 75.5, which rounds to 76; a sum of 9,960 gives 99.6, which rounds to
            ' 100 and is then capped to 99. No lower bound is applied.
            Overall = intOverall / 100
            If Overall > 99 Then Overall = 99
        Catch ex As Exception
            CatchError(ex)
            Return 1
        End Try
    End Function

End Module
