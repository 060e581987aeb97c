' Computes salary totals and adjusts morale for the league's teams, players and goalers by reading
' and writing the shared module arrays udtTeam, udtPlayer, udtGoaler and udtCoach, under the
' settings in udtLeague. Each payroll function scans every slot of a fixed-size array and keeps
' the entries that are in use and belong to the given team. For players and goalers it sums the
' salary column picked by a year index. PayrollPro and PayrollFarm split a roster by intStatus(1),
' 2 or more for the pro side and 1 or less for the farm side, and booProSalaryinFarm moves part of
' a farm player's pay from the farm total to the pro total. The morale routines add a signed
' amount, damp it near the ends of the scale for single players, and clamp the result to 1 through
' 99.
Partial Module MainFunction

    ' *** Payroll Coach ***
    Public Function PayrollCoach(ByVal intTeam As Short) As Integer
        ' The total is kept as UInteger and converted to Integer on return; a total past
        ' Integer.MaxValue makes that conversion throw, and the Catch below turns it into 0.
        Dim intPayroll As UInteger
        Dim intCoach As Short

        Try
            ' Error
            If (intTeam < 1) Or (intTeam > 100) Then
                ' Team numbers run 1 to 100; anything else, including 0, calls GeneralError and
                ' returns 0.
                GeneralError()
                Return (0)
            End If

            ' Checking All Coach
            intCoach = 1
            ' Coach slots 1 to 500 are scanned, so this loop never reads slot 0. Each in-use coach
            ' tied to this team adds his full salary, with no injury, suspension or cap rule, so
            ' coaches at 400,000 and 250,000 give 650,000.
            Do While intCoach <= 500
                If udtCoach(intCoach).booUse = True And udtCoach(intCoach).intTeam = intTeam Then
                    intPayroll += udtCoach(intCoach).lngSalary
                End If
                intCoach += 1
            Loop

            ' Return
            Return (intPayroll)

        Catch ex As Exception
            ' Any exception, such as an overflow in the running total or in the final conversion,
            ' yields 0, the same value a team with no coaches returns.
            CatchError(ex)
            Return (0)
        End Try
    End Function

    ' *** PayrollFarm ***
    Public Function PayrollFarm(ByVal intTeam As Short, intSalaryYearCheck As Short, ByVal booSalaryCapCheck As Boolean) As Integer
        ' Percentage amounts added below are floating values, so each is rounded to a whole number
        ' as it is stored in this UInteger, and a result below zero would throw.
        Dim intPayroll As UInteger
        Dim intPlayer As Short

        ' The league switch is tested before the team number, so with the farm off and
        ' booPaidFarmEvenIfDesactivate false every call returns 0 with no error, whatever intTeam
        ' is.
        Try
            ' Payroll Farm Disabled
            If (udtLeague.booFarm = False) And (udtLeague.booPaidFarmEvenIfDesactivate = False) Then Return (0)

            ' Error
            If (intTeam < 1) Or (intTeam > 100) Then
                GeneralError()
                Return (0)
            End If

            ' Error Team desactivate
            If udtTeam(intTeam).booUse = False Then
                ' An inactive team gets GeneralError and 0 rather than a sum over players that
                ' still carry its number.
                GeneralError()
                Return (0)
            End If

            ' Payroll Farm
            intPlayer = 1
            ' Player slots 1 to 10000 are scanned, the last one included. Only farm-side players
            ' count here: intStatus(1) of 1 or less and a positive intContract; the pro side of
            ' the same roster is summed by PayrollPro.
            Do
                ' Player
                If (udtPlayer(intPlayer).booUse = True) And (udtPlayer(intPlayer).intTeam = intTeam) Then
                    ' With booSalaryCapCheck true, players flagged booExcludeFromPayroll are
                    ' skipped; with it false the same injury, suspension and pay rules apply to
                    ' everyone, so the Else branch is the first branch without that one test.
                    If (udtPlayer(intPlayer).intStatus(1) <= 1) And (udtPlayer(intPlayer).intContract > 0) Then
                        ' Normal Contract player before any team or individual buriedcontract
                        If booSalaryCapCheck = True Then
                            ' Excepeted player Salary
                            If udtPlayer(intPlayer).booExcludeFromPayroll = False Then
                                ' Injury
                                If udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                    ' Reached only when sngCondition is at least intInjuryPayroll,
                                    ' so a player below that condition adds nothing. Once
                                    ' intProGP(0) reaches intFarmPlayerPayAsProAfterXGame the full
                                    ' salary for the chosen year counts, and a threshold of 0
                                    ' turns this rule off. Example: with a threshold of 20, a
                                    ' player with 22 pro games and a salary of 800,000 adds
                                    ' 800,000.
                                    If udtPlayer(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        ' PayAsProAfterXGame = pay normal contract without deduction
                                        intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                    Else
                                        ' Otherwise only intFarmSalaryPct percent counts, and / is
                                        ' floating division, so 25 gives 0.25 and a salary of
                                        ' 800,000 adds 200,000. Players with booProSalaryinFarm
                                        ' add nothing under this rule; PayrollPro counts them in
                                        ' its farm branch.
                                        If udtPlayer(intPlayer).booProSalaryinFarm = False Then
                                            ' Add all farm player salary
                                            intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                        End If
                                    End If
                                End If
                                ' Suspension
                                If (udtPlayer(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                    ' The suspension test repeats the condition test and the same
                                    ' pay choice, so it takes back, up to rounding, the amount
                                    ' just added: a suspended player in good condition nets about
                                    ' 0 when booSuspensionPayroll is on.
                                    If udtPlayer(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        ' PayAsProAfterXGame = pay normal contract without deduction
                                        intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                    Else
                                        If udtPlayer(intPlayer).booProSalaryinFarm = False Then
                                            ' Add all farm player salary
                                            intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' Injury
                            If udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                ' Same rules as the capped branch above, but excluded players are
                                ' counted here as well.
                                If udtPlayer(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    ' PayAsProAfterXGame = pay normal contract without deduction
                                    intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                Else
                                    If udtPlayer(intPlayer).booProSalaryinFarm = False Then
                                        ' Add all farm player salary
                                        intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                    End If
                                End If
                            End If
                            ' Suspension
                            If (udtPlayer(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                If udtPlayer(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    ' PayAsProAfterXGame = pay normal contract without deduction
                                    intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                Else
                                    If udtPlayer(intPlayer).booProSalaryinFarm = False Then
                                        ' Add all farm player salary
                                        intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' Next Player
                intPlayer += 1
            Loop Until intPlayer > 10000


            ' Next Goaler
            intPlayer = 1
            ' Goaler slots 1 to 1000 follow the same farm rules as players. Salary is read as
            ' udtGoaler(intPlayer)(intSalaryYearCheck), through the goaler's default index, where
            ' players use lngSalary.
            Do

                ' Goaler
                If (udtGoaler(intPlayer).booUse = True) And (udtGoaler(intPlayer).intTeam = intTeam) Then
                    ' Farm side only: intStatus(1) of 1 or less and a positive intContract.
                    If (udtGoaler(intPlayer).intStatus(1) <= 1) And (udtGoaler(intPlayer).intContract > 0) Then
                        If booSalaryCapCheck = True Then
                            If udtGoaler(intPlayer).booExcludeFromPayroll = False Then
                                ' Injury
                                If udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                    ' Full salary once the pro-game threshold is reached and
                                    ' non-zero; otherwise the intFarmSalaryPct share, unless
                                    ' booProSalaryinFarm leaves the amount to PayrollPro.
                                    If udtGoaler(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        ' PayAsProAfterXGame = pay normal contract without deduction
                                        intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck)
                                    Else
                                        If udtGoaler(intPlayer).booProSalaryinFarm = False Then
                                            ' Add all farm player salary
                                            intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                        End If
                                    End If
                                End If
                                ' Suspension
                                If (udtGoaler(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                    ' Mirrors the addition above, so a suspended goaler in good
                                    ' condition nets about 0 when suspension payroll is on.
                                    If udtGoaler(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                        ' PayAsProAfterXGame = pay normal contract without deduction
                                        intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck)
                                    Else
                                        If udtGoaler(intPlayer).booProSalaryinFarm = False Then
                                            ' Add all farm player salary
                                            intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' Injury
                            If udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                ' Uncapped count: booExcludeFromPayroll is not consulted, the rest
                                ' matches the capped branch.
                                If udtGoaler(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    ' PayAsProAfterXGame = pay normal contract without deduction
                                    intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck)
                                Else
                                    If udtGoaler(intPlayer).booProSalaryinFarm = False Then
                                        ' Add all farm player salary
                                        intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                    End If
                                End If
                            End If
                            ' Suspension
                            If (udtGoaler(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                If udtGoaler(intPlayer).intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                    ' PayAsProAfterXGame = pay normal contract without deduction
                                    intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck)
                                Else
                                    If udtGoaler(intPlayer).booProSalaryinFarm = False Then
                                        ' Add all farm player salary
                                        intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck) * (udtLeague.intFarmSalaryPct / 100)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' Next Player
                intPlayer += 1
            Loop Until intPlayer > 1000

            ' Return
            Return (intPayroll)

        Catch ex As Exception
            ' Errors, including a UInteger overflow from a subtraction or from the final narrowing
            ' to Integer, return 0.
            CatchError(ex)
            Return (0)
        End Try

    End Function

    ' *** PayrollPro ***
    Public Function PayrollPro(ByVal intTeam As Short, intSalaryYearCheck As Short, ByVal booSalaryCapCheck As Boolean) As Integer
        ' The percentage path adds fractional amounts and the buried-contract path adds Single
        ' amounts, each rounded as it is stored in this UInteger.
        Dim intPayroll As UInteger
        Dim intPlayer As Short
        ' Holds the salary left after lngBuriedContract is subtracted, floored at 0.
        Dim sngTemp As Single

        Try
            ' Error
            If (intTeam < 1) Or (intTeam > 100) Then
                ' Unlike PayrollFarm, no league switch makes this return early; only a bad team
                ' number or an inactive team gives 0 with GeneralError.
                GeneralError()
                Return (0)
            End If

            ' Error Team desactivate
            If udtTeam(intTeam).booUse = False Then
                GeneralError()
                Return (0)
            End If

            ' Payroll Pro
            intPlayer = 1
            ' Player slots 1 to 10000. The contract test sits in the outer If here, so players
            ' without a positive intContract are skipped on both the pro and the farm side.
            Do While intPlayer <= 10000
                ' Player
                If (udtPlayer(intPlayer).booUse = True) And (udtPlayer(intPlayer).intTeam = intTeam) And (udtPlayer(intPlayer).intContract > 0) Then
                    ' An intStatus(1) of 2 or more is the pro side and counts the full salary for
                    ' the chosen year. Lower statuses fall to the farm branch, which counts only
                    ' booProSalaryinFarm players and leaves the rest to PayrollFarm.
                    If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                        ' Normal Contract player ---------------------------------------------------------------------------------------------------------
                        If booSalaryCapCheck = True Then
                            ' Excepted player Salary
                            If udtPlayer(intPlayer).booExcludeFromPayroll = False Then
                                ' Injury
                                If udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                    ' Players whose sngCondition is below intInjuryPayroll add
                                    ' nothing.
                                    intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                End If
                                ' Suspension
                                If (udtPlayer(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                    ' With suspension payroll on, a suspended player in good
                                    ' condition has the amount just added taken back, so he nets
                                    ' 0.
                                    intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                End If
                            End If
                        Else
                            ' Injury
                            If udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                ' Without the cap check, booExcludeFromPayroll is ignored and
                                ' every pro player counts.
                                intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                            End If
                            ' Suspension
                            If (udtPlayer(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                            End If
                        End If
                    Else
                        ' Pro Salary in farm -------------------------------------------------------------------------------------------------------------
                        If udtPlayer(intPlayer).booProSalaryinFarm = True Then
                            ' booSalaryCapCheck add Farm Salary player (2016-07-15)
                            If booSalaryCapCheck = True Then
                                ' Excepted player Salary
                                If udtPlayer(intPlayer).booExcludeFromPayroll = False Then
                                    ' Option 1-way contract to be counted as NHL actual minimum on cap AHL contracts? (2016-07-15)
                                    If udtLeague.boo1WayContractSalaryCapLeagueMinimumSalary = False Then
                                        ' Injury
                                        If udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                            ' Counts int1WayContractSalaryCapPct percent of the
                                            ' salary, multiplying before dividing by 100: 900,000
                                            ' * 50 / 100 = 450,000.
                                            intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100
                                        End If
                                        ' Suspension
                                        If (udtPlayer(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                            intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100
                                        End If
                                    Else
                                        ' With boo1WayContractSalaryCapLeagueMinimumSalary on,
                                        ' only the part above lngBuriedContract counts: a salary
                                        ' of 1,500,000 with a buried amount of 1,075,000 gives
                                        ' 425,000, while a salary of 1,000,000 is floored to 0.
                                        sngTemp = udtPlayer(intPlayer).lngSalary(intSalaryYearCheck) - udtLeague.lngBuriedContract
                                        If sngTemp < 0 Then sngTemp = 0
                                        ' Injury
                                        If udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                            intPayroll += sngTemp
                                        End If
                                        ' Suspension
                                        If (udtPlayer(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                            intPayroll -= sngTemp
                                        End If
                                    End If
                                End If
                            Else
                                ' Injury
                                If udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                    ' Without the cap check, a booProSalaryinFarm player counts at
                                    ' full salary, with no percentage or buried-contract reduction
                                    ' and no exclusion.
                                    intPayroll += udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                End If
                                ' Suspension
                                If (udtPlayer(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtPlayer(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                    intPayroll -= udtPlayer(intPlayer).lngSalary(intSalaryYearCheck)
                                End If
                            End If
                        End If
                    End If
                End If

                ' Next Player
                intPlayer += 1
            Loop

            ' Next Goaler
            intPlayer = 1
            ' Goaler slots 1 to 1000 follow the same pro and farm rules, reading salary through
            ' udtGoaler(intPlayer)(intSalaryYearCheck).
            Do
                ' Player
                If (udtGoaler(intPlayer).booUse = True) And (udtGoaler(intPlayer).intTeam = intTeam) And (udtGoaler(intPlayer).intContract > 0) Then
                    If udtGoaler(intPlayer).intStatus(1) >= 2 Then
                        ' Normal Contract player ---------------------------------------------------------------------------------------------------------
                        If booSalaryCapCheck = True Then
                            ' Excepted player Salary
                            If udtGoaler(intPlayer).booExcludeFromPayroll = False Then
                                ' Injury
                                If udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                    intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck)
                                End If
                                ' Suspension
                                If (udtGoaler(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                    intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck)
                                End If
                            End If
                        Else
                            ' Injury
                            If udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck)
                            End If
                            ' Suspension
                            If (udtGoaler(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck)
                            End If
                        End If
                    Else
                        ' Pro Salary in farm -------------------------------------------------------------------------------------------------------------
                        If udtGoaler(intPlayer).booProSalaryinFarm = True Then
                            ' booSalaryCapCheck add Farm Salary player (2016-07-15)
                            If booSalaryCapCheck = True Then
                                ' Excepted player Salary
                                If udtGoaler(intPlayer).booExcludeFromPayroll = False Then
                                    ' Option 1-way contract to be counted as NHL actual minimum on cap AHL contracts? (2016-07-15)
                                    If udtLeague.boo1WayContractSalaryCapLeagueMinimumSalary = False Then
                                        ' Injury
                                        If udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                            ' Same percentage share as for players, computed as
                                            ' salary times int1WayContractSalaryCapPct, then
                                            ' divided by 100.
                                            intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100
                                        End If
                                        ' Suspension
                                        If (udtGoaler(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                            intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck) * udtLeague.int1WayContractSalaryCapPct / 100
                                        End If
                                    Else
                                        ' Same buried-contract floor as for players; the remainder
                                        ' is kept in the Single sngTemp before being added.
                                        sngTemp = udtGoaler(intPlayer)(intSalaryYearCheck) - udtLeague.lngBuriedContract
                                        If sngTemp < 0 Then sngTemp = 0
                                        ' Injury
                                        If udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                            intPayroll += sngTemp
                                        End If
                                        ' Suspension
                                        If (udtGoaler(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                            intPayroll -= sngTemp
                                        End If
                                    End If
                                End If
                            Else
                                ' Injury
                                If udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll Then
                                    intPayroll += udtGoaler(intPlayer)(intSalaryYearCheck)
                                End If
                                ' Suspension
                                If (udtGoaler(intPlayer).intSuspension > 0) And (udtLeague.booSuspensionPayroll = True) And (udtGoaler(intPlayer).sngCondition >= udtLeague.intInjuryPayroll) Then
                                    intPayroll -= udtGoaler(intPlayer)(intSalaryYearCheck)
                                End If
                            End If
                        End If
                    End If
                End If

                ' Next Player
                intPlayer += 1
            Loop Until intPlayer > 1000

            ' Return
            Return (intPayroll)

        Catch ex As Exception
            ' Any exception yields 0, the same value a team with no salaries returns.
            CatchError(ex)
            Return (0)
        End Try

    End Function

    ' *** MoralePlayer ***
    Public Sub MoralePlayer(ByVal intPlayer As Short, ByVal sngValue As Single)
        ' intPlayer is a combined number: 1 to 9999 index udtPlayer directly, and 10001 to 11000
        ' index udtGoaler after 10000 is subtracted, so 10005 is goaler 5.
        Try
            ' Error
            If (intPlayer = 0) Or (intPlayer = 10000) Then Exit Sub

            ' Values up to 10000 are treated as players; 0 and 10000 have already returned with no
            ' change and no error.
            If intPlayer <= 10000 Then
                ' Error
                If udtPlayer(intPlayer).booUse = False Then GeneralError() : Exit Sub

                ' Disabled
                If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                    ' The side is decided by intStatus(1), 2 or more being pro, so each league
                    ' switch freezes morale only for its own side.
                    If udtLeague.booProMoraleDisabled = True Then Exit Sub
                Else
                    If udtLeague.booFarmMoraleDisabled = True Then Exit Sub
                End If

                ' The change is damped near the ends of the 1 to 99 scale, judged by morale before
                ' the change. A drop is cut to a third at morale 10 or below and to half above 10
                ' up to 20; a rise is cut to a third at 90 or above and to half from 80 up to 90.
                ' Example: morale 85 with +6 becomes +3, giving 88.
                If sngValue < 0 Then
                    If udtPlayer(intPlayer).intStats(17) <= 10 Then
                        sngValue /= 3
                    ElseIf udtPlayer(intPlayer).intStats(17) <= 20 Then
                        sngValue /= 2
                    End If
                Else
                    If udtPlayer(intPlayer).intStats(17) >= 90 Then
                        sngValue /= 3
                    ElseIf udtPlayer(intPlayer).intStats(17) >= 80 Then
                        sngValue /= 2
                    End If
                End If

                ' Morale
                udtPlayer(intPlayer).intStats(17) += sngValue

                ' Error
                If udtPlayer(intPlayer).intStats(17) > 99 Then udtPlayer(intPlayer).intStats(17) = 99
                ' Together with the cap at 99 just above, morale stays in 1 to 99 after the damped
                ' change: morale 5 with -30 is damped to -10, reaches -5 and is raised to 1, while
                ' 95 with +30 gives 105 and is stored as 99.
                If udtPlayer(intPlayer).intStats(17) < 1 Then udtPlayer(intPlayer).intStats(17) = 1
            Else
                ' Goaler
                If (intPlayer > 10000) And (intPlayer <= 11000) Then
                    ' Turns the combined number into a udtGoaler index, so 11000 maps to goaler
                    ' 1000.
                    intPlayer -= 10000

                    ' Error
                    If udtGoaler(intPlayer).booUse = False Then GeneralError() : Exit Sub

                    ' Disabled
                    If udtGoaler(intPlayer).intStatus(1) >= 2 Then
                        If udtLeague.booProMoraleDisabled = True Then Exit Sub
                    Else
                        If udtLeague.booFarmMoraleDisabled = True Then Exit Sub
                    End If

                    ' Goalers keep morale in intStats(15) where players use intStats(17), but the
                    ' disable switches, damping bands and clamping are the same.
                    If sngValue < 0 Then
                        If udtGoaler(intPlayer).intStats(15) <= 10 Then
                            sngValue /= 3
                        ElseIf udtGoaler(intPlayer).intStats(15) <= 20 Then
                            sngValue /= 2
                        End If
                    Else
                        If udtGoaler(intPlayer).intStats(15) >= 90 Then
                            sngValue /= 3
                        ElseIf udtGoaler(intPlayer).intStats(15) >= 80 Then
                            sngValue /= 2
                        End If
                    End If

                    ' Morale
                    udtGoaler(intPlayer).intStats(15) += sngValue

                    ' Error
                    If udtGoaler(intPlayer).intStats(15) > 99 Then udtGoaler(intPlayer).intStats(15) = 99
                    If udtGoaler(intPlayer).intStats(15) < 1 Then udtGoaler(intPlayer).intStats(15) = 1
                Else
                    ' Numbers above 11000 get GeneralError and no change.
                    GeneralError()
                End If
            End If

        Catch ex As Exception
            ' A failure, such as a negative intPlayer falling outside the arrays, goes to
            ' CatchError before anything is written, so the morale stays as it was.
            CatchError(ex)
        End Try
    End Sub

    ' *** MoraleTeam ***
    Public Sub MoraleTeam(ByVal intTeam As Short, ByVal booPro As Boolean, ByVal sngValue As Single)
        ' Unlike MoralePlayer, intTeam is not range-checked and no damping is applied: the whole
        ' sngValue is added and then clamped to 1 to 99. An index outside udtTeam throws and goes
        ' to CatchError.
        Try
            ' booPro picks the pro morale intMorale or the farm morale udtFarm.intMorale, each
            ' gated by its own league disable switch.
            If booPro = True Then
                If udtLeague.booProMoraleDisabled = True Then Exit Sub
                udtTeam(intTeam).intMorale += sngValue
                ' Error
                If udtTeam(intTeam).intMorale > 99 Then
                    ' Example: pro morale 95 with +8 gives 103 and is stored as 99.
                    udtTeam(intTeam).intMorale = 99
                ElseIf udtTeam(intTeam).intMorale < 1 Then
                    udtTeam(intTeam).intMorale = 1
                End If
            Else
                If udtLeague.booFarmMoraleDisabled = True Then Exit Sub
                udtTeam(intTeam).udtFarm.intMorale += sngValue
                ' Error
                If udtTeam(intTeam).udtFarm.intMorale > 99 Then
                    udtTeam(intTeam).udtFarm.intMorale = 99
                ElseIf udtTeam(intTeam).udtFarm.intMorale < 1 Then
                    ' Example: farm morale 4 with -10 gives -6 and is raised to 1.
                    udtTeam(intTeam).udtFarm.intMorale = 1
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub


End Module
