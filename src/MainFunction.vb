' Holds coach helpers that work on the shared league, team, player and goalie tables: an age
' calculation against a configurable reference date, and an automatic roster builder. AutoRoster
' first estimates the team's payroll under the league's salary cap mode. It then ranks eligible
' skaters by Overall and fills the pro lineup best-first while honouring positional minimums.
' Leftover pro players are demoted to the farm where allowed, the farm lineup is filled, and the
' same steps are repeated for goalies. Every status change goes through PlayerStatus and moves are
' logged through Transaction; the running Salary figure changes after each move, so later cap
' checks see earlier ones. Goalies share the player helpers by being passed as their index plus
' 10000.
Imports LorneDor.ClientVariable
Imports LorneDor.Variable

Partial Module MainFunction
#Region "Coach Function"
#Region "General"
#Region "Age From Date"
    ''' <summary>
    ''' Returns whole years between dtDate and a reference date, or 0 when dtDate lies after that
    ''' date or any error is caught.
    ''' </summary>
    Function AgeFromDate(ByVal dtDate As Date) As Short
        Try

            Dim TargetDate As Date

            ' The free-agent reference date is used only when output page 39 is current and its
            ' flag is set. Otherwise the league-wide date is used if enabled, else today.
            If intOutputPage = 39 And udtLeague.booFreeAgentUseDateAgeCalculation Then
                TargetDate = udtLeague.dtFreeAgentDateAgeCalculation
            ElseIf udtLeague.booUseDateAgeCalculation Then
                TargetDate = udtLeague.dtDateAgeCalculation
            Else
                TargetDate = Date.Now
            End If

            ' Days are divided by 365.25 to absorb leap years, and Fix truncates. So 3652 days
            ' gives 9.998 and age 9, while 3653 days gives 10.001 and age 10.
            AgeFromDate = CShort(Fix(TargetDate.Subtract(dtDate).Days / 365.25))
            ' A dtDate after the reference date yields a negative quotient, which is clamped to 0
            ' here.
            If AgeFromDate < 0 Then AgeFromDate = 0

        Catch ex As Exception : CatchError(ex) : AgeFromDate = 0 : End Try
    End Function
#End Region
#End Region
#Region "Auto Roster"
    ''' <summary>
    ''' Builds the pro and farm lineups of one team for day intDay. booVerbose only controls message
    ''' boxes. booPartial keeps current pro players on top of the ranking and skips every demotion
    ''' to the farm.
    ''' </summary>
    Sub AutoRoster(ByVal intTeam As Short, ByVal intDay As Short, ByVal booVerbose As Boolean, Optional ByVal booPartial As Boolean = False)
        Try
            ' Team indexes outside 1 to 100 and unused team slots are rejected before any status
            ' is touched.
            If intTeam < 1 Or intTeam > 100 Then GeneralError() : Exit Sub
            If udtTeam(intTeam).booUse = False Then GeneralError() : Exit Sub
            Dim booErrorForward As Boolean
            Dim booErrorForwardD As Boolean
            Dim i As Short
            ' Slots 1 to 4 track the position flags booPos(1) to booPos(4), and slot 5 tracks
            ' forwards (any of positions 1 to 3). Slot 0 is unused. The array first holds
            ' availability counts, then remaining minimums.
            Dim ErrorCHeck(5) As Integer
            Dim intCount As Integer
            Dim intTransactionCnt As Integer
            Dim strOutput As String
            Dim intContinueFarm As Integer
            Dim intNoFarmCount As Integer
            Dim ProDayLeft As Short
            Dim FarmDayLeft As Short

            Dim Salary As Integer

            strOutput = ""

            ' Days still to play include the next day. With 82 total days and next day 80, three
            ' remain. Past the end of a schedule the value is clamped to 0.
            ProDayLeft = udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1
            FarmDayLeft = udtLeague.intFarmScheduleTotalDay - udtLeague.intNextDay + 1

            If ProDayLeft < 0 Then ProDayLeft = 0
            If FarmDayLeft < 0 Then FarmDayLeft = 0

            'Salary Count of intDay
            If udtLeague.intSalaryCap = 3 Then
                ' Modes 3 and 6 take the payroll from PayrollPro and PayrollFarm, passing 1 or 0
                ' respectively. Coach and farm payroll are added only when their league flags are
                ' set.
                Salary = PayrollPro(intTeam, 1, True)

                If udtLeague.booCoachinPayRoll Then
                    Salary = Salary + PayrollCoach(intTeam)
                End If

                If udtLeague.booFarmPayRoll Then
                    Salary = Salary + PayrollFarm(intTeam, 1, True)
                End If

            ElseIf udtLeague.intSalaryCap = 6 Then
                Salary = PayrollPro(intTeam, 0, True)

                If udtLeague.booCoachinPayRoll Then
                    Salary = Salary + PayrollCoach(intTeam)
                End If

                If udtLeague.booFarmPayRoll Then
                    Salary = Salary + PayrollFarm(intTeam, 0, True)
                End If

            ElseIf udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 2 Then
                ' Modes 1 and 2 project the season: current payroll plus the daily expense times
                ' the remaining pro days. For example, 40,000,000 plus 200,000 times 10 days gives
                ' 42,000,000.
                Salary = udtTeam(intTeam).lngPayroll + ExpensePerDaysPro(intTeam, udtLeague.booCoachinPayRoll, 1, True) * ProDayLeft

                If udtLeague.booFarmPayRoll Then
                    Salary = Salary + udtTeam(intTeam).udtFarm.lngPayroll + ExpensePerDaysFarm(intTeam, udtLeague.booCoachinPayRoll, 1, True) * FarmDayLeft
                End If

            ElseIf udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 5 Then
                Salary = udtTeam(intTeam).lngPayroll + ExpensePerDaysPro(intTeam, udtLeague.booCoachinPayRoll, 0, True) * ProDayLeft

                If udtLeague.booFarmPayRoll Then
                    Salary = Salary + udtTeam(intTeam).udtFarm.lngPayroll + ExpensePerDaysFarm(intTeam, udtLeague.booCoachinPayRoll, 0, True) * FarmDayLeft
                End If

            Else
                Salary = 0
            End If

            ' When bonuses count toward the payroll, the team's first special salary cap figure is
            ' added in every mode.
            If udtLeague.booBonusinPayroll Then Salary = Salary + udtTeam(intTeam).lngSpecialSalaryCap(1)

            ResetPlaceArray()
            ' By default the farm lineup stops one player short of intFarmPlayerInGame; a
            ' full-farm league or team restores the full count.
            intContinueFarm = udtLeague.intFarmPlayerInGame - 1
            If udtLeague.booFullFarm Or udtTeam(intTeam).udtFarm.booFullFarm Then intContinueFarm = intContinueFarm + 1
            intCount = 0
            intTransactionCnt = 0
            ' Scans every skater slot, collecting this team's eligible skaters into the place
            ' arrays and clearing lineup marks of those that fail.
            For i = 1 To 10000

                If udtPlayer(i).booUse And udtPlayer(i).intTeam = intTeam Then
                    ' Condition is projected forward by the lowest recovery rate per day.
                    ' Condition 90 with rate 2.5 on day 3 gives 95 and passes. The suspension must
                    ' also be below intDay, the contract positive and the salary within league
                    ' bounds.
                    If udtPlayer(i).sngCondition + sngLowestRecoveryRate * (intDay - 1) >= 95 And udtPlayer(i).intSuspension - intDay < 0 And udtPlayer(i).intContract > 0 And udtPlayer(i).lngSalary(1) >= udtLeague.lngMinimumSalary And udtPlayer(i).lngSalary(1) <= udtLeague.lngMaxSalary Then

                        ' A player with several position flags is counted in each, so these totals
                        ' can exceed the number of players.
                        If udtPlayer(i).booPos(1) Then ErrorCHeck(1) += 1
                        If udtPlayer(i).booPos(2) Then ErrorCHeck(2) += 1
                        If udtPlayer(i).booPos(3) Then ErrorCHeck(3) += 1
                        If udtPlayer(i).booPos(4) Then ErrorCHeck(4) += 1
                        intTransactionCnt = intTransactionCnt + 1

                        intPlaceNum(intTransactionCnt) = Overall(i)
                        intPlace(intTransactionCnt) = i

                        ' In partial mode, adding 100 to the ranking key lifts players already at
                        ' status 2 or 3 above every other player, so they are picked first.
                        If booPartial = True Then
                            If udtPlayer(i).intStatus(intDay) >= 2 Then
                                intPlaceNum(intTransactionCnt) += 100
                            End If
                        End If

                        'Clear another status
                    ElseIf udtPlayer(i).sngCondition < 95 Or udtPlayer(i).intSuspension <> 0 Or udtPlayer(i).lngSalary(1) < udtLeague.lngMinimumSalary Or udtPlayer(i).lngSalary(1) > udtLeague.lngMaxSalary Then
                        ' Ineligible players lose a lineup mark: status 3 drops to 2 and status 1
                        ' drops to 0, passing 100 as the day argument.
                        If udtPlayer(i).intStatus(intDay) = 3 Then PlayerStatus(i, 2, 100)
                        If udtPlayer(i).intStatus(intDay) = 1 Then PlayerStatus(i, 0, 100)
                    End If
                End If
            Next
            ' Sorts the keys ascending from index 1 over intTransactionCnt entries and moves
            ' intPlace along with them, so the best player ends at the highest index. The count is
            ' kept in slot 0, and the later loops walk downward from it.
            Array.Sort(intPlaceNum, intPlace, 1, intTransactionCnt)
            intPlaceNum(0) = intTransactionCnt

            '-- Pro Roster --
            booErrorForward = False
            ' A full farm needs 36 eligible skaters and the combined pro and farm minimums;
            ' otherwise 18 and the pro minimums. Any shortfall exits before the lineup passes run.
            ' The collected message is shown only when verbose.
            If udtLeague.booFullFarm Or udtTeam(intTeam).udtFarm.booFullFarm Then
                If intPlaceNum(0) < 36 Then booErrorForward = True : strOutput = strOutput & "Not Enough Players available!" & Environment.NewLine
                If ErrorCHeck(1) < udtLeague.intProMinC + udtLeague.intFarmMinC Then booErrorForward = True : strOutput = strOutput & "Not Enough " & strPosition(1) & " available!" & Environment.NewLine
                If ErrorCHeck(2) < udtLeague.intProMinLW + udtLeague.intFarmMinLW Then booErrorForward = True : strOutput = strOutput & "Not Enough " & strPosition(2) & " available!" & Environment.NewLine
                If ErrorCHeck(3) < udtLeague.intProMinRW + udtLeague.intFarmMinRW Then booErrorForward = True : strOutput = strOutput & "Not Enough " & strPosition(3) & " available!" & Environment.NewLine
                If ErrorCHeck(1) + ErrorCHeck(2) + ErrorCHeck(3) < udtLeague.intProMinForward + udtLeague.intFarmMinForward Then booErrorForward = True : strOutput = strOutput & "Not Enough Forward available!" & Environment.NewLine
                If ErrorCHeck(4) < udtLeague.intProMinD + udtLeague.intFarmMinD Then strOutput = strOutput & "Not Enough " & strPosition(4) & " available!" & Environment.NewLine : booErrorForward = True

            Else
                If intPlaceNum(0) < 18 Then booErrorForward = True : strOutput = strOutput & "Not Enough Players available!" & Environment.NewLine
                If ErrorCHeck(1) < udtLeague.intProMinC Then booErrorForward = True : strOutput = strOutput & "Not Enough " & strPosition(1) & " available!" & Environment.NewLine
                If ErrorCHeck(2) < udtLeague.intProMinLW Then booErrorForward = True : strOutput = strOutput & "Not Enough " & strPosition(2) & " available!" & Environment.NewLine
                If ErrorCHeck(3) < udtLeague.intProMinRW Then booErrorForward = True : strOutput = strOutput & "Not Enough " & strPosition(3) & " available!" & Environment.NewLine
                If ErrorCHeck(1) + ErrorCHeck(2) + ErrorCHeck(3) < udtLeague.intProMinForward Then booErrorForward = True : strOutput = strOutput & "Not Enough Forward available!" & Environment.NewLine
                If ErrorCHeck(4) < udtLeague.intProMinD Then strOutput = strOutput & "Not Enough " & strPosition(4) & " available!" & Environment.NewLine : booErrorForward = True
            End If


            If booErrorForward = True Then
                If booVerbose = True Then MsgE(strOutput, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' ErrorCHeck is reused to hold the pro minimums still unfilled, and it is decremented
            ' as players are picked.
            booErrorForward = False
            ErrorCHeck(1) = udtLeague.intProMinC
            ErrorCHeck(2) = udtLeague.intProMinLW
            ErrorCHeck(3) = udtLeague.intProMinRW
            ErrorCHeck(4) = udtLeague.intProMinD
            ErrorCHeck(5) = udtLeague.intProMinForward
            intCount = 0
            ' Walks from the highest ranked skater down.
            For i = intPlaceNum(0) To 1 Step -1
                If i = 0 Then Exit For
                ' In strict mode the remaining required slots fill every open lineup spot. Only a
                ' player covering a still-needed position passes; with booErrorForwardD set, any
                ' forward passes while the forward minimum is unmet.
                If booErrorForward = True Then
                    If udtPlayer(intPlace(i)).booPos(1) And ErrorCHeck(1) > 0 Then GoTo PersonOk
                    If udtPlayer(intPlace(i)).booPos(2) And ErrorCHeck(2) > 0 Then GoTo PersonOk
                    If udtPlayer(intPlace(i)).booPos(3) And ErrorCHeck(3) > 0 Then GoTo PersonOk
                    If udtPlayer(intPlace(i)).booPos(4) And ErrorCHeck(4) > 0 Then GoTo PersonOk
                    If udtPlayer(intPlace(i)).booPos(1) Or udtPlayer(intPlace(i)).booPos(2) Or udtPlayer(intPlace(i)).booPos(3) Then
                        If booErrorForwardD And ErrorCHeck(5) > 0 Then GoTo PersonOk
                    End If

                    ' A player passed over in strict mode loses a status 3 mark and is skipped.
                    If udtPlayer(intPlace(i)).intStatus(intDay) = 3 Then PlayerStatus(intPlace(i), 2, intDay)
                    GoTo NextPerson
                End If
PersonOk:
                ' Status below 2 means the player is on the farm side. Moving up must fit the cap
                ' and the player's pro flags, and it is logged.
                If udtPlayer(intPlace(i)).intStatus(intDay) < 2 Then

                    ' Modes 1, 3, 4 and 6 test against the cap value alone; modes 2 and 5 allow
                    ' the cap plus the team's finance.
                    If udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 3 Or udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 6 Then
                        If Salary + udtPlayer(intPlace(i)).lngSalary(1) > udtLeague.lngSalaryCapValue Then GoTo NextPerson

                    ElseIf udtLeague.intSalaryCap = 2 Or udtLeague.intSalaryCap = 5 Then
                        If Salary + udtPlayer(intPlace(i)).lngSalary(1) > udtLeague.lngSalaryCapValue + udtTeam(intTeam).lngFinance Then GoTo NextPerson

                    End If
                    If udtPlayer(intPlace(i)).booCanPlayPro = False Or udtPlayer(intPlace(i)).booAutoRosterCanPlayPro = False Then GoTo NextPerson
                    Transaction(udtPlayer(intPlace(i)).strName & " of " & udtTeam(intTeam).strName & " was sent to pro.", TransactionType.SendToPro)
                    ' The farm share of the salary is swapped for the full salary. With 1,000,000
                    ' and a farm percentage of 25, Salary drops 250,000 and rises 1,000,000, a net
                    ' gain of 750,000.
                    Salary = Salary - CInt(udtLeague.intFarmSalaryPct / 100 * udtPlayer(intPlace(i)).lngSalary(1))
                    Salary = Salary + CInt(udtPlayer(intPlace(i)).lngSalary(1))
                End If
                If udtPlayer(intPlace(i)).intStatus(intDay) <> 3 Then PlayerStatus(intPlace(i), 3, intDay)

                intCount = intCount + 1
                If udtPlayer(intPlace(i)).booPos(1) And ErrorCHeck(1) > 0 Then ErrorCHeck(1) = ErrorCHeck(1) - 1
                If udtPlayer(intPlace(i)).booPos(2) And ErrorCHeck(2) > 0 Then ErrorCHeck(2) = ErrorCHeck(2) - 1
                If udtPlayer(intPlace(i)).booPos(3) And ErrorCHeck(3) > 0 Then ErrorCHeck(3) = ErrorCHeck(3) - 1
                If udtPlayer(intPlace(i)).booPos(4) And ErrorCHeck(4) > 0 Then ErrorCHeck(4) = ErrorCHeck(4) - 1
                If udtPlayer(intPlace(i)).booPos(1) Or udtPlayer(intPlace(i)).booPos(2) Or udtPlayer(intPlace(i)).booPos(3) Then
                    If ErrorCHeck(5) > 0 Then ErrorCHeck(5) = ErrorCHeck(5) - 1
                End If


                ' Recomputes strict mode from the remaining slots. With 18 lineup spots and 15
                ' picked, 3 remain. If position minimums still sum to 3, only those positions
                ' pass. If only D plus forward needs reach 3, any forward also passes.
                If ErrorCHeck(1) + ErrorCHeck(2) + ErrorCHeck(3) + ErrorCHeck(4) >= udtLeague.intProPlayerInGame - intCount Then

                    booErrorForward = True
                    booErrorForwardD = False
                ElseIf ErrorCHeck(4) + ErrorCHeck(5) >= udtLeague.intProPlayerInGame - intCount Then
                    booErrorForward = True
                    booErrorForwardD = True
                Else
                    booErrorForward = False
                    booErrorForwardD = False
                End If


                ' Leaves the loop with i on the last chosen player, so the cleanup loop below
                ' starts just under it.
                If intCount >= udtLeague.intProPlayerInGame Then GoTo NextSection

NextPerson:
            Next
NextSection:

            'Uncheck the player
            For i = i - 1 To 1 Step -1

                ' Downgrades every lower-ranked player still marked 3 to 2. If the loop ran to its
                ' end, i is 0 and this loop does nothing.
                If udtPlayer(intPlace(i)).intStatus(intDay) = 3 Then PlayerStatus(intPlace(i), 2, intDay)
            Next


            '-- Farm Roster --
            If booPartial = True Then GoTo SkipFarm
            ' Demotions are skipped in partial mode, and when the league flag is set and
            ' TradeDeadLine returns True.
            If udtLeague.booSendToFarmMaxTrasactionDate And TradeDeadLine() = True Then GoTo SkipFarm

            For i = 1 To intPlaceNum(0)
                ' Only pro players left out of the lineup (status 2) are candidates for demotion.
                If udtPlayer(intPlace(i)).intStatus(intDay) = 2 Then

                    'Reach Waiver
                    If WaiverCheckPlayer(intPlace(i)) = False And Overall(intPlace(i)) <= udtLeague.intMaxFarmOv And udtPlayer(intPlace(i)).booCanPlayFarm = True And udtPlayer(intPlace(i)).booAutoRosterCanPlayFarm = True Then
                        ' A farm maximum salary of 0 disables this limit. Players above a positive
                        ' limit stay at status 2 and count as unable to go down.
                        If udtPlayer(intPlace(i)).lngSalary(1) > udtLeague.lngFarmMaxSalary And udtLeague.lngFarmMaxSalary > 0 Then
                            PlayerStatus(intPlace(i), 2, intDay)
                            intNoFarmCount = intNoFarmCount + 1

                        Else
                            PlayerStatus(intPlace(i), 1, intDay)

                            Transaction(udtPlayer(intPlace(i)).strName & " of " & udtTeam(intTeam).strName & " was sent to farm.", TransactionType.SendToFarm)
                            ' Reverses the pro adjustment. Salary 1,000,000 at 25 percent adds
                            ' 250,000 and removes 1,000,000, a net drop of 750,000.
                            Salary = Salary + CInt(udtLeague.intFarmSalaryPct / 100 * udtPlayer(intPlace(i)).lngSalary(1))
                            Salary = Salary - CInt(udtPlayer(intPlace(i)).lngSalary(1))
                        End If
                    Else
                        ' Players blocked by waivers, overall or farm flags are counted for the
                        ' roster-limit warning at the end.
                        intNoFarmCount = intNoFarmCount + 1
                    End If
                End If
            Next
SkipFarm:

            ' The farm lineup uses the same strict-mode logic with farm minimums, but it considers
            ' only players at status 1 or 0.
            booErrorForward = False
            booErrorForwardD = False
            ErrorCHeck(1) = udtLeague.intFarmMinC
            ErrorCHeck(2) = udtLeague.intFarmMinLW
            ErrorCHeck(3) = udtLeague.intFarmMinRW
            ErrorCHeck(4) = udtLeague.intFarmMinD
            ErrorCHeck(5) = udtLeague.intFarmMinForward
            intCount = 0
            For i = intPlaceNum(0) To 1 Step -1
                If i = 0 Then Exit For
                If udtPlayer(intPlace(i)).intStatus(intDay) <= 1 Then
                    If booErrorForward = True Then
                        If udtPlayer(intPlace(i)).booPos(1) And ErrorCHeck(1) > 0 Then GoTo PersonOkFarm
                        If udtPlayer(intPlace(i)).booPos(2) And ErrorCHeck(2) > 0 Then GoTo PersonOkFarm
                        If udtPlayer(intPlace(i)).booPos(3) And ErrorCHeck(3) > 0 Then GoTo PersonOkFarm
                        If udtPlayer(intPlace(i)).booPos(4) And ErrorCHeck(4) > 0 Then GoTo PersonOkFarm
                        If udtPlayer(intPlace(i)).booPos(1) Or udtPlayer(intPlace(i)).booPos(2) Or udtPlayer(intPlace(i)).booPos(3) Then
                            If booErrorForwardD And ErrorCHeck(5) > 0 Then GoTo PersonOkFarm
                        End If

                        If udtPlayer(intPlace(i)).intStatus(intDay) = 1 Then PlayerStatus(intPlace(i), 0, intDay)
                        GoTo NextPersonFarm
                    End If
PersonOkFarm:
                    If udtPlayer(intPlace(i)).intStatus(intDay) <> 1 Then PlayerStatus(intPlace(i), 1, intDay)

                    intCount = intCount + 1
                    If udtPlayer(intPlace(i)).booPos(1) And ErrorCHeck(1) > 0 Then ErrorCHeck(1) = ErrorCHeck(1) - 1
                    If udtPlayer(intPlace(i)).booPos(2) And ErrorCHeck(2) > 0 Then ErrorCHeck(2) = ErrorCHeck(2) - 1
                    If udtPlayer(intPlace(i)).booPos(3) And ErrorCHeck(3) > 0 Then ErrorCHeck(3) = ErrorCHeck(3) - 1
                    If udtPlayer(intPlace(i)).booPos(4) And ErrorCHeck(4) > 0 Then ErrorCHeck(4) = ErrorCHeck(4) - 1
                    If udtPlayer(intPlace(i)).booPos(1) Or udtPlayer(intPlace(i)).booPos(2) Or udtPlayer(intPlace(i)).booPos(3) Then
                        If ErrorCHeck(5) > 0 Then ErrorCHeck(5) = ErrorCHeck(5) - 1
                    End If

                    If ErrorCHeck(1) + ErrorCHeck(2) + ErrorCHeck(3) + ErrorCHeck(4) >= udtLeague.intFarmPlayerInGame - intCount Then

                        booErrorForward = True
                        booErrorForwardD = False
                    ElseIf ErrorCHeck(4) + ErrorCHeck(5) >= udtLeague.intFarmPlayerInGame - intCount Then
                        booErrorForward = True
                        booErrorForwardD = True
                    Else
                        booErrorForward = False
                        booErrorForwardD = False
                    End If


                    ' The stop count is intContinueFarm, while the strict-mode test above uses the
                    ' full intFarmPlayerInGame.
                    If intCount >= intContinueFarm Then GoTo NextSectionFarm
                End If
NextPersonFarm:
            Next
NextSectionFarm:

            'Uncheck the player
            For i = i - 1 To 1 Step -1

                ' Farm players below the last pick lose their status 1 mark.
                If udtPlayer(intPlace(i)).intStatus(intDay) = 1 Then PlayerStatus(intPlace(i), 0, intDay)
            Next

            ' Clears the place arrays; the skater ranking is no longer needed once the goalie pass
            ' begins.
            ResetPlaceArray()

            '-- Goaler --
            intCount = 0
            For i = 1 To 1000
                If udtGoaler(i).booUse And udtGoaler(i).intTeam = intTeam Then
                    If udtGoaler(i).sngCondition + sngLowestRecoveryRate * (intDay - 1) >= 95 And udtGoaler(i).intSuspension - intDay < 0 And udtGoaler(i).intContract > 0 And udtGoaler(i).lngSalary(1) >= udtLeague.lngMinimumSalary And udtGoaler(i).lngSalary(1) <= udtLeague.lngMaxSalary Then
                        intCount = intCount + 1
                        ' Goalies are ranked and addressed through the shared helpers by their
                        ' index plus 10000.
                        intPlaceNum(intCount) = Overall(i + 10000)
                        intPlace(intCount) = i

                        If booPartial = True Then
                            If udtGoaler(i).intStatus(intDay) >= 2 Then
                                intPlaceNum(intCount) += 100
                            End If
                        End If

                    ElseIf udtGoaler(i).intSuspension <> 0 Or udtGoaler(i).sngCondition < 95 Or udtGoaler(i).lngSalary(1) < udtLeague.lngMinimumSalary Or udtGoaler(i).lngSalary(1) > udtLeague.lngMaxSalary Then
                        If udtGoaler(i).intStatus(intDay) = 3 Then PlayerStatus(i + 10000, 2, 100)
                        If udtGoaler(i).intStatus(intDay) = 1 Then PlayerStatus(i + 10000, 0, 100)
                    End If
                End If
            Next
            Array.Sort(intPlaceNum, intPlace, 1, intCount)
            intPlaceNum(0) = intCount
            ' Goalie minimums are 4 with a full farm, else 2. Exiting here leaves the skater
            ' changes already made in place.
            If udtLeague.booFullFarm Or udtTeam(intTeam).udtFarm.booFullFarm Then
                If intPlaceNum(0) < 4 Then
                    If booVerbose = True Then MsgE("Not Enough " & strPosition(5) & " available!", MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Else
                If intPlaceNum(0) < 2 Then
                    If booVerbose = True Then MsgE("Not Enough " & strPosition(5) & " available!", MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If


            '-- Pro Roster --
            intCount = 0
            For i = intPlaceNum(0) To 1 Step -1
                ' The loop stops at 1, so this exit is never reached from the loop bounds.
                If i = 0 Then Exit Sub

                If udtGoaler(intPlace(i)).intStatus(intDay) < 2 Then
                    'Salary Cap
                    If udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 3 Or udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 6 Then
                        If Salary + udtGoaler(intPlace(i)).lngSalary(1) > udtLeague.lngSalaryCapValue Then GoTo NextPersonGoaler

                    ElseIf udtLeague.intSalaryCap = 2 Or udtLeague.intSalaryCap = 5 Then
                        If Salary + udtGoaler(intPlace(i)).lngSalary(1) > udtLeague.lngSalaryCapValue + udtTeam(intTeam).lngFinance Then GoTo NextPersonGoaler
                    End If
                    If udtGoaler(intPlace(i)).booCanPlayPro = False Or udtGoaler(intPlace(i)).booAutoRosterCanPlayPro = False Then GoTo NextPersonGoaler
                    ' The goalie is first set to status 2, then the check below raises it to 3.
                    PlayerStatus(intPlace(i) + 10000, 2, intDay)
                    Transaction(udtGoaler(intPlace(i)).strName & " of " & udtTeam(intTeam).strName & " was sent to pro.", TransactionType.SendToPro)
                    Salary = Salary - CInt(udtLeague.intFarmSalaryPct / 100 * udtGoaler(intPlace(i)).lngSalary(1))
                    Salary = Salary + CInt(udtGoaler(intPlace(i)).lngSalary(1))
                End If
                If udtGoaler(intPlace(i)).intStatus(intDay) <> 3 Then PlayerStatus(intPlace(i) + 10000, 3, intDay)

                intCount = intCount + 1

                ' Stops once intProGoalerInGame goalies are chosen; lower-ranked goalies are then
                ' downgraded from 3 to 2.
                If intCount >= udtLeague.intProGoalerInGame Then GoTo NextSectionGoaler

NextPersonGoaler:
            Next
NextSectionGoaler:
            'Uncheck the player
            For i = i - 1 To 1 Step -1
                If udtGoaler(intPlace(i)).intStatus(intDay) = 3 Then PlayerStatus(intPlace(i) + 10000, 2, intDay)
            Next

            '-- Farm Roster --
            If booPartial = True Then GoTo SkipFarmGoaler
            If udtLeague.booSendToFarmMaxTrasactionDate And TradeDeadLine() = True Then GoTo SkipFarmGoaler

            For i = 1 To intPlaceNum(0)
                If udtGoaler(intPlace(i)).intStatus(intDay) = 2 Then

                    'Reach Waiver
                    If WaiverCheckPlayer(intPlace(i) + 10000) = False And Overall(intPlace(i) + 10000) <= udtLeague.intMaxFarmOvGoaler And udtGoaler(intPlace(i)).booCanPlayFarm = True And udtGoaler(intPlace(i)).booAutoRosterCanPlayFarm = True Then
                        'Salary cap
                        If udtGoaler(intPlace(i)).lngSalary(1) > udtLeague.lngFarmMaxSalary And udtLeague.lngFarmMaxSalary > 0 Then
                            ' Unlike skaters, a goalie above the farm salary limit gets no
                            ' PlayerStatus call and simply stays at status 2.
                            intNoFarmCount = intNoFarmCount + 1

                        Else
                            PlayerStatus(intPlace(i) + 10000, 1, intDay)

                            Salary = Salary + CInt(udtLeague.intFarmSalaryPct / 100 * udtGoaler(intPlace(i)).lngSalary(1))
                            Salary = Salary - CInt(udtGoaler(intPlace(i)).lngSalary(1))

                            Transaction(udtGoaler(intPlace(i)).strName & " of " & udtTeam(intTeam).strName & " was sent to farm.", TransactionType.SendToFarm)
                        End If

                    Else
                        intNoFarmCount = intNoFarmCount + 1
                    End If
                End If
            Next
SkipFarmGoaler:

            intCount = 0
            ' Farm goalies are picked purely by rank, with no positional minimums.
            For i = intPlaceNum(0) To 1 Step -1
                If i = 0 Then Exit For
                If udtGoaler(intPlace(i)).intStatus(intDay) <= 1 Then
                    If udtGoaler(intPlace(i)).intStatus(intDay) <> 1 Then PlayerStatus(intPlace(i) + 10000, 1, intDay)

                    intCount = intCount + 1

                End If

                ' This count test sits outside the status check, so it runs on every iteration,
                ' including goalies on the pro side.
                If intCount >= udtLeague.intFarmGoalerInGame Then GoTo NextSectionFarmGoaler
            Next

NextSectionFarmGoaler:

            'Uncheck the player
            For i = i - 1 To 1 Step -1

                If udtGoaler(intPlace(i)).intStatus(intDay) = 1 Then PlayerStatus(intPlace(i) + 10000, 0, intDay)
            Next

            ' Warns when non-demotable players plus the pro lineup exceed the pro roster limit.
            ' For example, 5 plus 20 is 25, over a limit of 23. The warning is shown even when not
            ' verbose.
            If intNoFarmCount + udtLeague.intProPlayerInGame > udtLeague.intProPlayerLimit Then
                MsgE(udtTeam(intTeam).strName & " have too many players in scratch " & Environment.NewLine & "that can’t be sent to farm without being sent to waivers.", MessageBoxIcon.Warning)
            End If

            ' The closing log entry distinguishes full from partial runs. The success message
            ' appears only when verbose.
            If booPartial = False Then
                Transaction("Auto Roster Function has been run for " & udtTeam(intTeam).strName & ".", TransactionType.Team)

                If booVerbose = True Then MsgI("Auto Roster Function successful!", MessageBoxIcon.Information)
            Else
                Transaction("Auto Roster Partial Function has been run for " & udtTeam(intTeam).strName & ".", TransactionType.Team)

                If booVerbose = True Then MsgI("Partial Auto Roster Function successful!", MessageBoxIcon.Information)
            End If

        Catch ex As Exception : CatchError(ex) : End Try
    End Sub
#End Region
#End Region
End Module
