' Computes daily salary costs for a team's pro and farm rosters, counts scheduled games for one
' team or for a pair of teams, and matches a name against a fixed list. Every function reads
' shared module state (udtTeam, udtPlayer, udtGoaler, udtCoach, the two schedule arrays and the
' udtLeague settings) and writes none of it. Players are split by intStatus(1): 2 or more is
' charged by ExpensePerDaysPro and 1 or less by ExpensePerDaysFarm. For those farm players,
' booProSalaryinFarm moves the percentage-based cost over to the pro side. Bad team numbers go to
' GeneralError and exceptions go to CatchError, after which each function returns 0 or False.
Partial Module MainFunction
    ''' <summary>
    ''' Returns the pro side's salary for season index intSalaryYearCheck, plus the pro coach if
    ''' asked, spread over intProScheduleTotalDay and rounded to an Integer. booSalaryCapCheck
    ''' switches to cap rules: excluded players are skipped, and farm players paid as pros are
    ''' counted at a percentage or as the buried excess instead of full salary. Example: 8,200,000
    ''' in payroll over 82 days returns 100,000.
    ''' </summary>
    Public Function ExpensePerDaysPro(intTeam As Short, booIncludeCoach As Boolean, intSalaryYearCheck As Short, booSalaryCapCheck As Boolean) As Integer
        ' Team numbers outside 1 to 100, or a team slot whose booUse is off, report a general
        ' error and yield 0 before the team is used any further.
        Try
            'Verif
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError()
                Return 0
            End If
            If udtTeam(intTeam).booUse = False Then
                GeneralError()
                Return 0
            End If
            ' Once playoffs start no regular-season salary is charged, and a zero day count leaves
            ' nothing to divide by, so both cases return 0 early.
            If udtLeague.booPlayOffStarted = True Or udtLeague.intProScheduleTotalDay = 0 Then Return 0

            'Var
            Dim intIndexI As Short
            ' Total kept in whole units as UInteger; the Double results of the percentage branches
            ' are rounded to a whole number as they are added.
            Dim lngPayroll As UInteger
            ' Holds the part of a salary above udtLeague.lngBuriedContract, used only by the
            ' buried-contract branch.
            Dim sngBuried As Single
            intIndexI = 1
            ' Scans udtPlayer slots 1 to 10000; slots that are unused, belong to another team or
            ' have intContract 0 are skipped.
            Do
                If udtPlayer(intIndexI).booUse = True And udtPlayer(intIndexI).intTeam = intTeam And udtPlayer(intIndexI).intContract > 0 Then 'Clé
                    ' An intStatus(1) of 2 or more puts the player on the pro side, where the full
                    ' salary counts; below that, only players flagged booProSalaryinFarm are
                    ' charged here.
                    If udtPlayer(intIndexI).intStatus(1) >= 2 Then

                        If booSalaryCapCheck = True Then 'Si c'est utile

                            ' booExcludeFromPayroll matters only under cap counting; the non-cap
                            ' branch below charges excluded players like anyone else.
                            If udtPlayer(intIndexI).booExcludeFromPayroll = False Then ' Si c'est pas un exclu
                                ' A player whose sngCondition is below intInjuryPayroll costs
                                ' nothing; with a threshold of 80, a player at 75 is skipped and
                                ' one at 80 is charged.
                                If udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                    lngPayroll += udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) : End If
                                ' A suspended player is first added and then subtracted by the
                                ' same amount, so the player nets zero when booSuspensionPayroll
                                ' is on. The condition test is repeated so that the subtraction
                                ' only undoes an addition that actually happened.
                                If udtPlayer(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                    lngPayroll -= udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)
                                End If
                            Else 'Si c'est un exclu
                            End If
                        Else 'Si c'est pas utile

                            ' Without cap counting, every pro-side player in good enough condition
                            ' is charged the full salary.
                            If udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                lngPayroll += udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) : End If
                            If udtPlayer(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                lngPayroll -= udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)
                            End If

                        End If

                    ElseIf udtPlayer(intIndexI).booProSalaryinFarm = True Then 'Dans la ligue mineure
                        ' Farm players flagged booProSalaryinFarm are charged to the pro team;
                        ' under cap counting the amount depends on
                        ' boo1WayContractSalaryCapLeagueMinimumSalary.
                        If booSalaryCapCheck = True Then 'Si c'est utile

                            If udtPlayer(intIndexI).booExcludeFromPayroll = False Then ' Si c'est pas un exclu
                                ' With that flag off, a fixed percentage of the salary counts. For
                                ' example, a salary of 1,000,000 with int1WayContractSalaryCapPct
                                ' at 50 adds 500,000.
                                If udtLeague.boo1WayContractSalaryCapLeagueMinimumSalary = False Then
                                    If udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                        lngPayroll += udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100 : End If
                                    If udtPlayer(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                        lngPayroll -= udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100
                                    End If
                                Else 'Si c'est limiter à 2,5 ou zéro
                                    ' With the flag on, only the amount above lngBuriedContract
                                    ' counts, floored at zero. For example, a 1,500,000 salary
                                    ' with 1,000,000 buried adds 500,000, while a 900,000 salary
                                    ' adds nothing.
                                    sngBuried = CSng(udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)) - udtLeague.lngBuriedContract
                                    If sngBuried < 0 Then sngBuried = 0
                                    If udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                        lngPayroll += sngBuried : End If
                                    If udtPlayer(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                        lngPayroll -= sngBuried
                                    End If
                                End If
                            Else
                            End If
                        Else
                            ' Without cap counting, a farm player paid as a pro is charged the
                            ' full salary.
                            If udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                lngPayroll += udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) : End If
                            If udtPlayer(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                lngPayroll -= udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)
                            End If
                        End If
                    End If
                End If
                intIndexI += 1
            Loop Until intIndexI > 10000

            intIndexI = 1
            ' udtGoaler slots 1 to 1000 go through exactly the same rules as the udtPlayer loop
            ' above and add into the same total.
            Do
                If udtGoaler(intIndexI).booUse = True And udtGoaler(intIndexI).intTeam = intTeam And udtGoaler(intIndexI).intContract > 0 Then 'Clé
                    If udtGoaler(intIndexI).intStatus(1) >= 2 Then

                        If booSalaryCapCheck = True Then 'Si c'est utile

                            If udtGoaler(intIndexI).booExcludeFromPayroll = False Then ' Si c'est pas un exclu
                                If udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                    lngPayroll += udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) : End If
                                If udtGoaler(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                    lngPayroll -= udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)
                                End If
                            Else 'Si c'est un exclu
                            End If
                        Else 'Si c'est pas utile

                            If udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                lngPayroll += udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) : End If
                            If udtGoaler(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                lngPayroll -= udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)
                            End If

                        End If

                    ElseIf udtGoaler(intIndexI).booProSalaryinFarm = True Then 'Dans la ligue mineure
                        If booSalaryCapCheck = True Then 'Si c'est utile

                            If udtGoaler(intIndexI).booExcludeFromPayroll = False Then 'Si c'est pas un exclu
                                If udtLeague.boo1WayContractSalaryCapLeagueMinimumSalary = False Then
                                    If udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                        lngPayroll += udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100 : End If
                                    If udtGoaler(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                        lngPayroll -= udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100
                                    End If
                                Else 'Si c'est limiter à 2,5 ou zéro
                                    sngBuried = CSng(udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)) - udtLeague.lngBuriedContract
                                    If sngBuried < 0 Then sngBuried = 0
                                    If udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                        lngPayroll += sngBuried : End If
                                    If udtGoaler(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                        lngPayroll -= sngBuried
                                    End If
                                End If
                            Else
                            End If
                        Else
                            If udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                lngPayroll += udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) : End If
                            If udtGoaler(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then 'Si il est suspendu
                                lngPayroll -= udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)
                            End If
                        End If
                    End If
                End If
                intIndexI += 1
            Loop Until intIndexI > 1000

            ' The pro coach's salary is added once, in full, when booIncludeCoach is set and the
            ' league has not disabled pro coaches; an intCoachID of 0 means there is no coach to
            ' charge.
            If booIncludeCoach = True And udtLeague.booProCoachDisabled = False Then
                If udtTeam(intTeam).intCoachID <> 0 Then
                    If udtCoach(udtTeam(intTeam).intCoachID).booUse = True Then
                        lngPayroll += udtCoach(udtTeam(intTeam).intCoachID).lngSalary
                    Else
                        ' A coach ID pointing at an unused udtCoach slot is reported, but the
                        ' calculation carries on without that salary.
                        GeneralError()
                    End If
                End If
            End If

            ' The "/" division gives a Double, which is rounded to the nearest Integer on return.
            ' For example, 1,000,000 over 82 days returns 12,195.
            If udtLeague.intProScheduleTotalDay <> 0 Then
                Return lngPayroll / udtLeague.intProScheduleTotalDay
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Any exception during the scan is reported through CatchError, and the expense reads
            ' as 0.
            CatchError(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the farm side's salary for season index intSalaryYearCheck, plus the farm coach if
    ''' asked. The total is spread over the farm schedule length, or over the pro schedule when the
    ''' farm league is off but still paid. Farm players normally cost intFarmSalaryPct percent of
    ''' their salary, but cost the full salary once their pro games reach
    ''' intFarmPlayerPayAsProAfterXGame.
    ''' </summary>
    Public Function ExpensePerDaysFarm(intTeam As Short, booIncludeCoach As Boolean, intSalaryYearCheck As Short, booSalaryCapCheck As Boolean) As Integer
        ' Same team checks as ExpensePerDaysPro: numbers outside 1 to 100 or an unused slot report
        ' a general error and give 0.
        Try
            'Verif
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError()
                Return 0
            End If
            If udtTeam(intTeam).booUse = False Then
                GeneralError()
                Return 0
            End If
            ' These four tests return 0 whenever no day count can divide the total: playoffs under
            ' way, an active farm league with no farm days, a disabled farm league that is not
            ' paid, or a disabled but paid farm league with no pro days.
            If udtLeague.booPlayOffStarted Then Return 0
            If udtLeague.booFarm = True And udtLeague.intFarmScheduleTotalDay = 0 Then Return 0
            If udtLeague.booFarm = False And udtLeague.booPaidFarmEvenIfDesactivate = False Then Return 0
            If udtLeague.booFarm = False And udtLeague.booPaidFarmEvenIfDesactivate = True And udtLeague.intProScheduleTotalDay = 0 Then Return 0

            'Var
            Dim intIndexI As Short
            ' UInteger total; the percentage amounts are converted to Single and then rounded to
            ' whole units when they are added.
            Dim lngPayroll As UInteger
            intIndexI = 1
            Do
                If udtPlayer(intIndexI).booUse = True And udtPlayer(intIndexI).intTeam = intTeam Then 'Clé
                    ' Only an intStatus(1) of 1 or less with a contract counts here, which is the
                    ' complement of the pro side's 2 or more.
                    If udtPlayer(intIndexI).intStatus(1) <= 1 And udtPlayer(intIndexI).intContract > 0 Then 'Dans la ligue mineur.
                        If booSalaryCapCheck = True Then 'Si c'est utile

                            If udtPlayer(intIndexI).booExcludeFromPayroll = False Then ' Si c'est pas un exclu
                                If udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                    ' Once intProGP(0) reaches intFarmPlayerPayAsProAfterXGame,
                                    ' the full salary counts; a setting of 0 turns this rule off.
                                    ' With the setting at 20, a player with 20 pro games is
                                    ' charged in full and one with 19 is not.
                                    If udtPlayer(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        lngPayroll += udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)
                                    Else
                                        ' Below that threshold the farm percentage applies, and
                                        ' "/" keeps the fraction, so 25 / 100 is 0.25. For
                                        ' example, a 600,000 salary adds 150,000. Players flagged
                                        ' booProSalaryinFarm add nothing here, because
                                        ' ExpensePerDaysPro charges them.
                                        If udtPlayer(intIndexI).booProSalaryinFarm = False Then lngPayroll += CSng(udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                    End If
                                End If
                                ' The suspension rule mirrors the additions tier for tier, so a
                                ' suspended player in counted condition nets zero when
                                ' booSuspensionPayroll is on.
                                If udtPlayer(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                    If udtPlayer(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        lngPayroll -= udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)
                                    Else
                                        If udtPlayer(intIndexI).booProSalaryinFarm = False Then lngPayroll -= CSng(udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                    End If
                                End If
                            Else 'Si c'est un exclu
                            End If

                        Else 'Si c'est pas utile

                            ' Without cap counting the same tiers apply, but booExcludeFromPayroll
                            ' is ignored.
                            If udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                If udtPlayer(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    lngPayroll += udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)
                                Else
                                    If udtPlayer(intIndexI).booProSalaryinFarm = False Then lngPayroll += CSng(udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                End If
                            End If
                            If udtPlayer(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtPlayer(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                If udtPlayer(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    lngPayroll -= udtPlayer(intIndexI).lngSalary(intSalaryYearCheck)
                                Else
                                    If udtPlayer(intIndexI).booProSalaryinFarm = False Then lngPayroll -= CSng(udtPlayer(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                End If
                            End If

                        End If
                    End If
                End If
                intIndexI += 1
            Loop Until intIndexI > 10000

            intIndexI = 1
            ' udtGoaler slots 1 to 1000 follow the same farm rules and add into the same total.
            Do
                If udtGoaler(intIndexI).booUse = True And udtGoaler(intIndexI).intTeam = intTeam Then 'Clé
                    If udtGoaler(intIndexI).intStatus(1) <= 1 And udtGoaler(intIndexI).intContract > 0 Then 'Dans la ligue mineur.
                        If booSalaryCapCheck = True Then 'Si c'est utile

                            If udtGoaler(intIndexI).booExcludeFromPayroll = False Then ' Si c'est pas un exclu
                                If udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                    If udtGoaler(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        lngPayroll += udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)
                                    Else
                                        If udtGoaler(intIndexI).booProSalaryinFarm = False Then lngPayroll += CSng(udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                    End If
                                End If
                                If udtGoaler(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                    If udtGoaler(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        lngPayroll -= udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)
                                    Else
                                        If udtGoaler(intIndexI).booProSalaryinFarm = False Then lngPayroll -= CSng(udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                    End If
                                End If
                            Else 'Si c'est un exclu
                            End If

                        Else 'Si c'est pas utile

                            If udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                If udtGoaler(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    lngPayroll += udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)
                                Else
                                    If udtGoaler(intIndexI).booProSalaryinFarm = False Then lngPayroll += CSng(udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                End If
                            End If
                            If udtGoaler(intIndexI).intSuspension > 0 And udtLeague.booSuspensionPayroll And udtGoaler(intIndexI).sngCondition >= udtLeague.intInjuryPayroll Then
                                If udtGoaler(intIndexI).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    lngPayroll -= udtGoaler(intIndexI).lngSalary(intSalaryYearCheck)
                                Else
                                    If udtGoaler(intIndexI).booProSalaryinFarm = False Then lngPayroll -= CSng(udtGoaler(intIndexI).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100))
                                End If
                            End If

                        End If
                    End If
                End If
                intIndexI += 1
            Loop Until intIndexI > 1000

            ' The farm coach comes from udtTeam(intTeam).udtFarm.intCoachID and is gated by
            ' booFarmCoachDisabled rather than by the pro setting.
            If booIncludeCoach = True And udtLeague.booFarmCoachDisabled = False Then
                If udtTeam(intTeam).udtFarm.intCoachID <> 0 Then
                    If udtCoach(udtTeam(intTeam).udtFarm.intCoachID).booUse = True Then
                        lngPayroll += udtCoach(udtTeam(intTeam).udtFarm.intCoachID).lngSalary
                    Else
                        ' An unused coach slot is reported, but the total keeps going without that
                        ' salary.
                        GeneralError()
                    End If
                End If
            End If

            ' The farm day count is used when it is positive. Otherwise a disabled but paid farm
            ' league borrows the pro day count; for example, 1,640,000 over 164 pro days gives
            ' 10,000.
            If udtLeague.intFarmScheduleTotalDay > 0 Then
                Return lngPayroll / udtLeague.intFarmScheduleTotalDay
            Else
                If udtLeague.booFarm = False And udtLeague.booPaidFarmEvenIfDesactivate = True And udtLeague.intProScheduleTotalDay > 0 Then
                    Return lngPayroll / udtLeague.intProScheduleTotalDay
                Else
                    Return 0
                End If
            End If
        Catch ex As Exception
            ' Exceptions are reported through CatchError, and the expense reads as 0.
            CatchError(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Counts entries in the pro or farm schedule (slots 1 to 5000) whose booUse is set and in
    ''' which intTeam is either the home or the visitor team.
    ''' </summary>
    Public Function HowManyGameLeft(intTeam As Short, booPro As Boolean) As Short
        ' The function name serves as the running counter: it starts at 0, each match adds 1, and
        ' the final count is returned implicitly. A bad team, an unfinished schedule or an
        ' exception gives 0.
        Try
            'Verif
            HowManyGameLeft = 0
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError()
                Return 0
            End If
            If udtTeam(intTeam).booUse = False Then
                GeneralError()
                Return 0
            End If

            'Var
            Dim intIndexI As Short
            If booPro = True Then
                ' Until booProScheduleDone is set, the schedule array is not read at all.
                If udtLeague.booProScheduleDone = False Then Return 0
                intIndexI = 1
                Do
                    If udtProSchedule(intIndexI).booUse = True Then
                        ' A game counts once for the team, whether the team plays at home or as
                        ' visitor.
                        If udtProSchedule(intIndexI).intHomeTeam = intTeam Or udtProSchedule(intIndexI).intVisitorTeam = intTeam Then HowManyGameLeft += 1
                    End If
                    intIndexI += 1
                Loop Until intIndexI > 5000
            Else
                ' The farm path is identical to the pro path but is gated on booFarmScheduleDone
                ' and reads udtFarmSchedule.
                If udtLeague.booFarmScheduleDone = False Then Return 0
                intIndexI = 1
                Do
                    If udtFarmSchedule(intIndexI).booUse = True Then
                        If udtFarmSchedule(intIndexI).intHomeTeam = intTeam Or udtFarmSchedule(intIndexI).intVisitorTeam = intTeam Then HowManyGameLeft += 1
                    End If
                    intIndexI += 1
                Loop Until intIndexI > 5000
            End If
        Catch ex As Exception
            CatchError(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Counts used schedule entries in which intTeam1 and intTeam2 meet in either home/visitor
    ''' order, in the pro or the farm schedule. Both teams must be in 1 to 100 and in use, and an
    ''' unfinished schedule gives 0.
    ''' </summary>
    Public Function HowManyGameTeamVsTeam(intTeam1 As Short, intTeam2 As Short, booPro As Boolean) As Integer
        Try
            'Verif
            HowManyGameTeamVsTeam = 0
            If intTeam1 < 1 Or intTeam1 > 100 Or intTeam2 < 1 Or intTeam2 > 100 Then
                GeneralError()
                Return 0
            End If
            If udtTeam(intTeam1).booUse = False Or udtTeam(intTeam2).booUse = False Then
                GeneralError()
                Return 0
            End If

            'Var
            Dim intIndexI As Short
            If booPro = True Then
                If udtLeague.booProScheduleDone = False Then Return 0
                intIndexI = 1
                Do
                    If udtProSchedule(intIndexI).booUse = True Then
                        ' The two tests cover both orders, and for two different teams a game can
                        ' match only one of them, so each meeting counts once. For example, A at
                        ' home against B twice plus B at home against A once gives 3.
                        If udtProSchedule(intIndexI).intHomeTeam = intTeam1 Then
                            If udtProSchedule(intIndexI).intVisitorTeam = intTeam2 Then HowManyGameTeamVsTeam += 1
                        End If
                        If udtProSchedule(intIndexI).intVisitorTeam = intTeam1 Then
                            If udtProSchedule(intIndexI).intHomeTeam = intTeam2 Then HowManyGameTeamVsTeam += 1
                        End If
                    End If
                    intIndexI += 1
                Loop Until intIndexI > 5000
            Else
                ' The farm path mirrors the pro path, gated on booFarmScheduleDone.
                If udtLeague.booFarmScheduleDone = False Then Return 0
                intIndexI = 1
                Do
                    If udtFarmSchedule(intIndexI).booUse = True Then
                        If udtFarmSchedule(intIndexI).intHomeTeam = intTeam1 Then
                            If udtFarmSchedule(intIndexI).intVisitorTeam = intTeam2 Then HowManyGameTeamVsTeam += 1
                        End If
                        If udtFarmSchedule(intIndexI).intVisitorTeam = intTeam1 Then
                            If udtFarmSchedule(intIndexI).intHomeTeam = intTeam2 Then HowManyGameTeamVsTeam += 1
                        End If
                    End If
                    intIndexI += 1
                Loop Until intIndexI > 5000
            End If
        Catch ex As Exception
            CatchError(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns True when strName, trimmed, equals one of the 109 fixed entries, also trimmed;
    ''' otherwise, or on an exception, it returns False.
    ''' </summary>
    Public Function PirateCheck(strName As String) As Boolean
        Try
            ' An upper bound of 108 gives indexes 0 to 108, one for each assignment below.
            Dim strBanList(108) As String
            Dim intIndexI As Integer
            PirateCheck = False

            ' Each entry is compared as a whole string; repeated entries change nothing, because
            ' the first match ends the search.
            strBanList(0) = "55-OwenHarrow"
            strBanList(1) = "20-LucienPratte"
            strBanList(2) = "34-GavinMerrow"
            strBanList(3) = "48-PavelKorinsky"
            strBanList(4) = "32-ReidHolloway"
            strBanList(5) = "76-BrennaWhitlock"
            strBanList(6) = "20-OttoBranwell"
            strBanList(7) = "20-TrentOakes"
            strBanList(8) = "61-Pierre-YvesDorval"
            strBanList(9) = "20-RolandBessette"
            strBanList(10) = "17-FelixGrenon"
            strBanList(11) = "30-MathisVallee"
            strBanList(12) = "65-BluefinStudio"
            strBanList(13) = "24-ArmandFortier"
            strBanList(14) = "64-Jean-MarcLandry"
            strBanList(15) = "17-ToriBeckett"
            strBanList(16) = "70-ClémentVézina"
            strBanList(17) = "53-WadeCorliss"
            strBanList(18) = "25-Paul-EmileDufresne"
            strBanList(19) = "91-RafaelOrtega"
            strBanList(20) = "32-NoelBarrette"
            strBanList(21) = "99-KarlStenmark"
            strBanList(22) = "44-SylvieLachance"
            strBanList(23) = "77-ThierryBoisvert-Lamy"
            strBanList(24) = "99-AdrienFauche"
            strBanList(25) = "27-Jean-DenisRiopel"
            strBanList(26) = "21-CalebArsenault"
            strBanList(27) = "87-DeanMorrow"
            strBanList(28) = "20-VictorHamelin"
            strBanList(29) = "56-OttoBranwell"
            strBanList(30) = "88-Pierre-LucSavard"
            strBanList(31) = "34-YvanDesrosiers"
            strBanList(32) = "56-IlzeKalnina"
            strBanList(33) = "22-GrantWhitfield"
            strBanList(34) = "18-Tavikoro"
            strBanList(35) = "88-Pierre-LucSavard"
            strBanList(36) = "48-KurtWallenberg"
            strBanList(37) = "69-TomasVrabel"
            strBanList(38) = "47-LoicMarceau"
            strBanList(39) = "30-VictorHamelin"
            strBanList(40) = "98-RossDunmore"
            strBanList(41) = "88-HugoMarchand"
            strBanList(42) = "53-BenoitDrouin"
            strBanList(43) = "74-RemiLaplante"
            strBanList(44) = "93-PeterHalvorsen"
            strBanList(45) = "56-DenisCaron"
            strBanList(46) = "65-IgorVolkonsky"
            strBanList(47) = "31-SergeLauzon"
            strBanList(48) = "14-CobaltTelecom"
            strBanList(49) = "18-KevinRoberge"
            strBanList(50) = "85-PineGraphix"
            strBanList(51) = "36-GordonHale"
            strBanList(52) = "47-LaurentGingras"
            strBanList(53) = "42-JosÃ©-LuisFarrow"
            strBanList(54) = "42-José-LuisFarrow"
            strBanList(55) = "44-NormandThibault"
            strBanList(56) = "53-DanaHollowr"
            strBanList(57) = "64-FabienCoutu"
            strBanList(58) = "54-RicoBellamy"
            strBanList(59) = "90-AngusMcRae"
            strBanList(60) = "11-TravisNolan"
            strBanList(61) = "79-4410elmstreet"
            strBanList(62) = "31-LiseFournel"
            strBanList(63) = "82-NigelAshcombe"
            strBanList(64) = "99-VincentCalloway"
            strBanList(65) = "60-MaximeDurocher"
            strBanList(66) = "81-JoelFenwick"
            strBanList(67) = "54-GillesBerube"
            strBanList(68) = "57-HenriValcourt"
            strBanList(69) = "31-XavierLaroche"
            strBanList(70) = "97-OskarVolkmar"
            strBanList(71) = "60-MaximeDurocher"
            strBanList(72) = "31-ArnaudPerrault"
            strBanList(73) = "18-DinoCastelli"
            strBanList(74) = "43-MarioBouchard"
            strBanList(75) = "83-LucPelletier"
            strBanList(76) = "88-ErikSundqvist"
            strBanList(77) = "70-ClÃ©mentVÃ©zina"
            strBanList(78) = "11-RaymondGauvin"
            strBanList(79) = "70-Paul-Henri Vautour"
            strBanList(80) = "36-ElliotCrane"
            strBanList(81) = "47-NadiaBrassard"
            strBanList(82) = "46-YvesMorency"
            strBanList(83) = "38-GuyTherrien"
            strBanList(84) = "55-BlakeHarmon"
            strBanList(85) = "12-RenaudOuellette"
            strBanList(86) = "74-FlorentGodin"
            strBanList(87) = "77-NikosPapadakis"
            strBanList(88) = "25-MilanHorak"
            strBanList(89) = "66-RyanTherriault"
            strBanList(90) = "83-ClancyRowe"
            strBanList(91) = "23-VictorHamelin"
            strBanList(92) = "90-SamirHaddad"
            strBanList(93) = "83-GlennPorter"
            strBanList(94) = "44-NormandThibault"
            strBanList(95) = "34-Jean-ClaudeMorin"
            strBanList(96) = "54-EmileGrondin"
            strBanList(97) = "73-RogerPaquin"
            strBanList(98) = "31-ThomasLavigne"
            strBanList(99) = "53-DanaHollow"
            strBanList(100) = "14-NeilFaraday"
            strBanList(101) = "41-BrunoRichard"
            strBanList(102) = "64-FabienCoutu"
            strBanList(103) = "44-QuentinNadeau"
            strBanList(104) = "41-DerekVollan"
            strBanList(105) = "26-FrankKettering"
            strBanList(106) = "67-RadekVolny"
            strBanList(107) = "23-CalvinLindell"
            strBanList(108) = "22-ConorMaddox"

            ' The loop bounds come from the array itself, so a resized strBanList needs no change
            ' to the loop.
            For intIndexI = strBanList.GetLowerBound(0) To strBanList.GetUpperBound(0)
                ' Trim strips leading and trailing spaces on both sides, so padding around strName
                ' never prevents a match; any other difference does.
                If Trim(strName) = Trim(strBanList(intIndexI)) Then
                    PirateCheck = True
                    Exit Function
                End If
            Next

        Catch ex As Exception
            ' An exception is reported and treated as no match.
            CatchError(ex)
            Return False
        End Try
    End Function

End Module
