' Answers three kinds of roster questions: where a skater or goalie number sits in a team's line
' assignments, how much a player counts against the payroll under the league's salary-cap mode,
' and what happens when a player's status changes. PlayOnLineString and PlayOnLineInteger walk the
' same slot arrays, taken from either the pro lines or the farm lines of a team; one returns
' readable labels and the other a count. PlayerSalaryCap and PlayerStatus share one numbering:
' positive numbers below 10000 index udtPlayer, 10001 to 11000 index udtGoaler after subtracting
' 10000, and 0 or 10000 mean no player. PlayerStatus changes morale when a player crosses between
' status 0/1 and 2/3, writes the new status into the ten day slots, then calls
' WipePlayerFromTeamLines. Errors go to VelleRio.CatchError or VelleRio.GeneralError instead of
' being thrown, so callers get 0, an empty string or no change.
Partial Module MainFunction


    Public Function PlayOnLineString(ByVal intTeam As Short, ByVal intNumber As Short, ByVal intLineSelect As Short, ByVal booPro As Boolean) As String
        Try
            Dim srt As Short
            ' The function name is the accumulator for every concatenation below, so it must start
            ' empty before the first match is appended.
            PlayOnLineString = ""

            If booPro Then
                With udtTeam(intTeam).udtLine(intLineSelect)
                    For srt = 1 To 4
                        ' Rows 1 to 4 are the even-strength lines. Trio columns 1, 2 and 3 are
                        ' labelled C, LW and RW, while both duo columns are labelled D, so the
                        ' label does not say which defence slot matched.
                        If .intNormalTrio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "C, "
                        If .intNormalTrio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "LW, "
                        If .intNormalTrio(srt, 3) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "RW, "
                        If .intNormalDuo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "D, "
                        If .intNormalDuo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "D, "
                    Next srt

                    ' Power-play units use rows 1 and 2 with the same three forward and two
                    ' defence columns as the even-strength lines.
                    For srt = 1 To 2
                        If .intPPTrio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "C, "
                        If .intPPTrio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "LW, "
                        If .intPPTrio(srt, 3) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "RW, "
                        If .intPPDuo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "D, "
                        If .intPPDuo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "D, "
                    Next srt

                    For srt = 1 To 2
                        ' The 4-on-4 trio array is read only in columns 1 and 2, and both columns
                        ' are labelled F with no position.
                        If .int44Trio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "F, "
                        If .int44Trio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "F, "
                        If .int44Duo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "D, "
                        If .int44Duo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "D, "
                    Next srt

                    For srt = 1 To 2
                        ' Penalty-kill units, like 4-on-4, are read in two forward columns, both
                        ' labelled F.
                        If .intPKTrio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "F, "
                        If .intPKTrio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "F, "
                        If .intPKDuo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "D, "
                        If .intPKDuo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "D, "
                    Next srt

                    For srt = 1 To 2
                        ' For the PK3 units only column 1 of the trio array is checked, so there
                        ' is one forward slot per unit.
                        If .intPK3Trio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK3-" & srt & "F, "
                        If .intPK3Duo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK3-" & srt & "D, "
                        If .intPK3Duo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PK3-" & srt & "D, "
                    Next srt

                    For srt = 1 To 3
                        ' Last-minute labels carry no index, so a number placed twice in the same
                        ' array shows the same label twice.
                        If .intLastMinOffTrio(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMOF, "
                        If .intLastMinDefTrio(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMDF, "
                    Next srt

                    For srt = 1 To 2
                        If .intLastMinOffDuo(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMOD, "
                        If .intLastMinDefDuo(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMDD, "
                    Next srt

                    ' Extra forwards and extra defence are read from index 0 to 5, but penalty
                    ' shooters only from 1 to 5 because index 0 is skipped.
                    For srt = 0 To 5
                        If .intExtraForward(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "EF-" & srt & ", "
                        If .intExtraDefense(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "ED-" & srt & ", "
                        If srt <> 0 Then
                            If .intPenaltyShot(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "PS-" & srt & ", "
                        End If
                    Next srt
                End With
            Else
                ' The farm branch repeats the pro branch slot for slot and differs only in the
                ' With target. Keep the two in step, or the labels for pro and farm lines will
                ' disagree.
                With udtTeam(intTeam).udtFarm.udtLine(intLineSelect)
                    For srt = 1 To 4
                        If .intNormalTrio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "C, "
                        If .intNormalTrio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "LW, "
                        If .intNormalTrio(srt, 3) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "RW, "
                        If .intNormalDuo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "D, "
                        If .intNormalDuo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "L-" & srt & "D, "
                    Next srt

                    For srt = 1 To 2
                        If .intPPTrio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "C, "
                        If .intPPTrio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "LW, "
                        If .intPPTrio(srt, 3) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "RW, "
                        If .intPPDuo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "D, "
                        If .intPPDuo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PP-" & srt & "D, "
                    Next srt

                    For srt = 1 To 2
                        If .int44Trio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "F, "
                        If .int44Trio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "F, "
                        If .int44Duo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "D, "
                        If .int44Duo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "44-" & srt & "D, "
                    Next srt

                    For srt = 1 To 2
                        If .intPKTrio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "F, "
                        If .intPKTrio(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "F, "
                        If .intPKDuo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "D, "
                        If .intPKDuo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PK-" & srt & "D, "
                    Next srt

                    For srt = 1 To 2
                        If .intPK3Trio(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK3-" & srt & "F, "
                        If .intPK3Duo(srt, 1) = intNumber Then PlayOnLineString = PlayOnLineString & "PK3-" & srt & "D, "
                        If .intPK3Duo(srt, 2) = intNumber Then PlayOnLineString = PlayOnLineString & "PK3-" & srt & "D, "
                    Next srt

                    For srt = 1 To 3
                        If .intLastMinOffTrio(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMOF, "
                        If .intLastMinDefTrio(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMDF, "
                    Next srt

                    For srt = 1 To 2
                        If .intLastMinOffDuo(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMOD, "
                        If .intLastMinDefDuo(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "LMDD, "
                    Next srt

                    For srt = 0 To 5
                        If .intExtraForward(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "EF-" & srt & ", "
                        If .intExtraDefense(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "ED-" & srt & ", "
                        If srt <> 0 Then
                            If .intPenaltyShot(srt) = intNumber Then PlayOnLineString = PlayOnLineString & "PS-" & srt & ", "
                        End If
                    Next srt
                End With
            End If

        Catch ex As Exception
            ' Any labels already built are thrown away, so on an error the caller gets the same
            ' empty string as for a player who is on no line.
            VelleRio.CatchError(ex)
            PlayOnLineString = ""
        End Try
    End Function

    ''' <summary>
    ''' Counts the slots of line set intLineSelect that hold intNumber, walking the same arrays in
    ''' the same order as PlayOnLineString. A player placed twice counts twice. With
    ''' booNormalTrioDuoOnly the count covers only the four even-strength lines. For example, a
    ''' player at L-2 center, PP-1 defence and EF-0 returns 3, or 1 with booNormalTrioDuoOnly set.
    ''' </summary>
    Public Function PlayOnLineInteger(ByVal intTeam As Short, ByVal intNumber As Short, ByVal intLineSelect As Short, ByVal booPro As Boolean, Optional ByVal booNormalTrioDuoOnly As Boolean = False) As Integer
        Try
            Dim srt As Short
            ' The function name holds the running total, so each early exit below returns whatever
            ' has been counted so far.
            PlayOnLineInteger = 0

            If booPro Then
                With udtTeam(intTeam).udtLine(intLineSelect)
                    For srt = 1 To 4
                        If .intNormalTrio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalTrio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalTrio(srt, 3) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalDuo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalDuo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    ' Leaves with the even-strength count only; the special-team, last-minute and
                    ' extra slots below are not read.
                    If booNormalTrioDuoOnly Then Exit Function

                    For srt = 1 To 2
                        If .intPPTrio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPTrio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPTrio(srt, 3) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPDuo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPDuo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .int44Trio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .int44Trio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .int44Duo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .int44Duo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .intPKTrio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPKTrio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPKDuo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPKDuo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .intPK3Trio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPK3Duo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPK3Duo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 3
                        If .intLastMinOffTrio(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intLastMinDefTrio(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .intLastMinOffDuo(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intLastMinDefDuo(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    ' The index ranges match the label version: extras from 0 to 5 and penalty
                    ' shooters from 1 to 5.
                    For srt = 0 To 5
                        If .intExtraForward(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intExtraDefense(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If srt <> 0 Then
                            If .intPenaltyShot(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        End If
                    Next srt
                End With
            Else
                ' Farm lines are counted by the same rules as the pro lines above, including the
                ' early exit after the even-strength lines.
                With udtTeam(intTeam).udtFarm.udtLine(intLineSelect)
                    For srt = 1 To 4
                        If .intNormalTrio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalTrio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalTrio(srt, 3) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalDuo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intNormalDuo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    ' Same early exit as in the pro branch, returning the farm even-strength
                    ' count.
                    If booNormalTrioDuoOnly Then Exit Function

                    For srt = 1 To 2
                        If .intPPTrio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPTrio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPTrio(srt, 3) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPDuo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPPDuo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .int44Trio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .int44Trio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .int44Duo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .int44Duo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .intPKTrio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPKTrio(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPKDuo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPKDuo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .intPK3Trio(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPK3Duo(srt, 1) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intPK3Duo(srt, 2) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 3
                        If .intLastMinOffTrio(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intLastMinDefTrio(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 1 To 2
                        If .intLastMinOffDuo(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intLastMinDefDuo(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                    Next srt

                    For srt = 0 To 5
                        If .intExtraForward(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If .intExtraDefense(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        If srt <> 0 Then
                            If .intPenaltyShot(srt) = intNumber Then PlayOnLineInteger = PlayOnLineInteger + 1
                        End If
                    Next srt
                End With
            End If

        Catch ex As Exception
            VelleRio.CatchError(ex)
            ' A failure reads as 0, the same as a player who is on no line.
            PlayOnLineInteger = 0
        End Try
    End Function


    ''' <summary>
    ''' Returns how much a skater or goalie counts against the cap, rounded to a whole UInteger.
    ''' League modes 1 to 3 read salary index 1 and modes 4 to 6 read index 0; any other mode, the
    ''' off-season and the pre-season all give 0. Modes 3 and 6 return the whole counted amount.
    ''' Modes 1, 2, 4 and 5 scale it by the share of the schedule still left to play.
    ''' </summary>
    Public Function PlayerSalaryCap(ByVal intPlayer As Short) As UInteger
        Try
            Dim snginjuredsalary As Single
            Dim srt As Short
            ' Despite its name and the salary it picks, this Short is only the index into the
            ' player's lngSalary array, not an amount.
            Dim lngSalary As Short

            ' The mode decides the salary index and also, further down, whether proration applies.
            If udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 2 Or udtLeague.intSalaryCap = 3 Then
                lngSalary = 1
            ElseIf udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 5 Or udtLeague.intSalaryCap = 6 Then
                lngSalary = 0
            Else
                PlayerSalaryCap = 0
                Exit Function
            End If

            If udtLeague.booOffSeason Or udtLeague.booPreSeason Then
                PlayerSalaryCap = 0
                Exit Function
            End If

            ' Number 0 or 10000 means no player and counts nothing.
            If intPlayer = 0 Or intPlayer = 10000 Then
                PlayerSalaryCap = 0
            ElseIf intPlayer <= 10000 Then
                ' Unused slots and players excluded from the payroll count nothing, whatever their
                ' contract.
                If udtPlayer(intPlayer).booUse = False Or udtPlayer(intPlayer).booExcludeFromPayroll Then
                    PlayerSalaryCap = 0
                    Exit Function
                Else
                    With udtPlayer(intPlayer)
                        ' The ElseIf order matters. A player with status 2 or more, a contract and
                        ' condition at or above intInjuryPayroll counts in full, and the one-way
                        ' contract rule below is tested only when this first test fails.
                        If .intStatus(1) >= 2 And .intContract > 0 And .sngCondition >= udtLeague.intInjuryPayroll Then
                            snginjuredsalary = .lngSalary(lngSalary)
                        ElseIf .booProSalaryinFarm Then
                            If udtLeague.boo1WayContractSalaryCapLeagueMinimumSalary = False Then
                                ' Only a set percentage of the salary counts. For example,
                                ' 1,000,000 at 50 percent counts 500,000.
                                snginjuredsalary = .lngSalary(lngSalary) * udtLeague.int1WayContractSalaryCapPct / 100
                            Else
                                ' Only the part above lngBuriedContract counts; when the salary
                                ' does not exceed it, snginjuredsalary keeps its starting value of
                                ' 0. For example, 1,200,000 with 1,000,000 buried counts 200,000.
                                If .lngSalary(lngSalary) - udtLeague.lngBuriedContract > 0 Then snginjuredsalary = .lngSalary(lngSalary) - udtLeague.lngBuriedContract
                            End If
                        ' Players with status 0 or 1 count only when the league's farm payroll
                        ' option is on and they have a contract and enough condition.
                        ElseIf .intStatus(1) <= 1 And .intContract > 0 And .sngCondition >= udtLeague.intInjuryPayroll And udtLeague.booFarmPayRoll Then
                            ' After intFarmPlayerPayAsProAfterXGame pro games, a player counts his
                            ' full salary; a setting of 0 turns this rule off. Because
                            ' snginjuredsalary starts at 0, the additions here act as plain
                            ' assignments.
                            If .intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                snginjuredsalary = snginjuredsalary + .lngSalary(lngSalary)
                            Else
                                ' Otherwise only intFarmSalaryPct percent counts. For example,
                                ' 500,000 at 20 percent counts 100,000.
                                snginjuredsalary = snginjuredsalary + .lngSalary(lngSalary) * (udtLeague.intFarmSalaryPct / 100)
                            End If
                        Else
                            snginjuredsalary = 0
                        End If
                        ' This test runs after every branch above, so a suspension with suspension
                        ' payroll enabled clears even a full pro salary.
                        If .intSuspension > 0 And udtLeague.booSuspensionPayroll Then
                            snginjuredsalary = 0
                        End If
                        ' Modes 3 and 6 skip proration; the Single becomes a UInteger through
                        ' Visual Basic's rounding conversion.
                        If udtLeague.intSalaryCap = 3 Or udtLeague.intSalaryCap = 6 Then
                            PlayerSalaryCap = snginjuredsalary
                        ElseIf udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 2 Or udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 5 Then
                            ' Proration uses the days left including the next day. With 200 pro
                            ' days and intNextDay 51, 150 days remain, so 1,000,000 counts
                            ' 1,000,000 × 150 / 200 = 750,000. On day 1 the full amount counts,
                            ' and once intNextDay passes the end the remaining days are held at 0.
                            If .intStatus(1) >= 2 And udtLeague.intProScheduleTotalDay > 0 Then
                                srt = udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1
                                If srt < 0 Then srt = 0
                                PlayerSalaryCap = CUInt(snginjuredsalary * (srt / udtLeague.intProScheduleTotalDay))
                            ' Players with status 0 or 1 are prorated against the farm schedule
                            ' length instead of the pro one.
                            ElseIf .intStatus(1) <= 1 And udtLeague.intFarmScheduleTotalDay > 0 Then
                                srt = udtLeague.intFarmScheduleTotalDay - udtLeague.intNextDay + 1
                                If srt < 0 Then srt = 0
                                PlayerSalaryCap = CUInt(snginjuredsalary * (srt / udtLeague.intFarmScheduleTotalDay))
                            Else
                                ' Reached when the matching schedule has no days; returning 0 here
                                ' also avoids dividing by zero.
                                PlayerSalaryCap = 0
                            End If
                        Else
                            PlayerSalaryCap = 0
                        End If
                    End With
                End If
            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                ' Goalie numbers carry an offset of 10000; removing it gives the udtGoaler index.
                intPlayer = intPlayer - 10000
                If udtGoaler(intPlayer).booUse = False Or udtGoaler(intPlayer).booExcludeFromPayroll Then
                    PlayerSalaryCap = 0
                    Exit Function
                Else
                    ' Goalies follow exactly the same salary, suspension and proration rules as
                    ' skaters, so changes must be made in both branches.
                    With udtGoaler(intPlayer)
                        If .intStatus(1) >= 2 And .intContract > 0 And .sngCondition >= udtLeague.intInjuryPayroll Then
                            snginjuredsalary = .lngSalary(lngSalary)
                        ElseIf .booProSalaryinFarm Then
                            If udtLeague.boo1WayContractSalaryCapLeagueMinimumSalary = False Then
                                snginjuredsalary = .lngSalary(lngSalary) * udtLeague.int1WayContractSalaryCapPct / 100
                            Else
                                If .lngSalary(lngSalary) - udtLeague.lngBuriedContract > 0 Then snginjuredsalary = .lngSalary(lngSalary) - udtLeague.lngBuriedContract
                            End If
                        ElseIf .intStatus(1) <= 1 And .intContract > 0 And .sngCondition >= udtLeague.intInjuryPayroll And udtLeague.booFarmPayRoll Then
                            If .intProGP(0) >= udtLeague.intFarmPlayerPayAsProAfterXGame And udtLeague.intFarmPlayerPayAsProAfterXGame <> 0 Then
                                snginjuredsalary = snginjuredsalary + .lngSalary(lngSalary)
                            Else
                                snginjuredsalary = snginjuredsalary + .lngSalary(lngSalary) * (udtLeague.intFarmSalaryPct / 100)
                            End If
                        Else
                            snginjuredsalary = 0
                        End If
                        If .intSuspension > 0 And udtLeague.booSuspensionPayroll Then
                            snginjuredsalary = 0
                        End If
                        If udtLeague.intSalaryCap = 3 Or udtLeague.intSalaryCap = 6 Then
                            PlayerSalaryCap = snginjuredsalary
                        ElseIf udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 2 Or udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 5 Then
                            If .intStatus(1) >= 2 And udtLeague.intProScheduleTotalDay > 0 Then
                                srt = udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1
                                If srt < 0 Then srt = 0
                                PlayerSalaryCap = CUInt(snginjuredsalary * (srt / udtLeague.intProScheduleTotalDay))
                            ElseIf .intStatus(1) <= 1 And udtLeague.intFarmScheduleTotalDay > 0 Then
                                srt = udtLeague.intFarmScheduleTotalDay - udtLeague.intNextDay + 1
                                If srt < 0 Then srt = 0
                                PlayerSalaryCap = CUInt(snginjuredsalary * (srt / udtLeague.intFarmScheduleTotalDay))
                            Else
                                PlayerSalaryCap = 0
                            End If
                        Else
                            PlayerSalaryCap = 0
                        End If
                    End With
                End If
            Else
                ' Numbers above 11000 count nothing.
                PlayerSalaryCap = 0
                Exit Function
            End If
        Catch ex As Exception
            VelleRio.CatchError(ex)
            ' Any exception makes the player count 0 against the cap.
            PlayerSalaryCap = 0
        End Try
    End Function


    ''' <summary>
    ''' Sets status intStatus, from 0 to 3, for one day slot intDay from 1 to 10, or for all ten
    ''' slots when intDay keeps its default of 100. Bad arguments or an unused player raise
    ''' VelleRio.GeneralError and change nothing. The morale test compares against the day-1 status
    ''' even when another day is being changed, and in every accepted case the player is then passed
    ''' to WipePlayerFromTeamLines.
    ''' </summary>
    Public Sub PlayerStatus(ByVal intPlayer As Short, ByVal intStatus As Short, Optional ByVal intDay As Short = 100)
        Try
            Dim booMorale As Boolean = False

            If intStatus < 0 Or intStatus > 3 Then
                VelleRio.GeneralError()
                Exit Sub
            End If

            ' 100 is the "all days" value, so it is allowed past the 1 to 10 range check.
            If intDay <> 100 Then
                If intDay < 1 Or intDay > 10 Then
                    VelleRio.GeneralError()
                    Exit Sub
                End If
            End If

            If intPlayer = 0 Or intPlayer = 10000 Then
                Exit Sub
            ElseIf intPlayer <= 10000 Then
                ' In a single-line If, both statements after Then are conditional, so only an
                ' unused player reports an error and exits.
                If udtPlayer(intPlayer).booUse = False Then VelleRio.GeneralError() : Exit Sub

                ' This test must read the old intStatus(1) before the loop below overwrites it.
                ' Moving from 2 or 3 down to 0 or 1 costs 3 morale, and the reverse move gains 3.
                If udtPlayer(intPlayer).intStatus(1) >= 2 And intStatus <= 1 Then
                    MoralePlayer(intPlayer, (-3))
                    booMorale = True
                End If

                If udtPlayer(intPlayer).intStatus(1) <= 1 And intStatus >= 2 Then
                    MoralePlayer(intPlayer, (+3))
                    booMorale = True
                End If

                ' The flag is captured now because intDay is reused as the loop counter and ends
                ' at 11, so the later streak reset cannot test intDay = 100.
                Dim booAllDays As Boolean = (intDay = 100)

                If intDay = 100 Then
                    intDay = 1
                    ' Writes slots 1 through 10 and stops once the counter reaches 11.
                    Do Until intDay = 11
                        udtPlayer(intPlayer).intStatus(intDay) = intStatus

                        intDay = intDay + 1
                    Loop
                    ' The all-days call passes no day argument and forwards whether morale was
                    ' just changed.
                    WipePlayerFromTeamLines(udtPlayer(intPlayer).intTeam, intPlayer, booMorale:=booMorale)
                Else
                    udtPlayer(intPlayer).intStatus(intDay) = intStatus

                    ' Only the chosen day slot is updated, and WipePlayerFromTeamLines receives
                    ' that day.
                    WipePlayerFromTeamLines(udtPlayer(intPlayer).intTeam, intPlayer, intDay, booMorale)
                End If
                ' The goal and point streak counters reset when day 1 changes, whether alone or as
                ' part of an all-days update.
                If intDay = 1 Or booAllDays Then
                    udtPlayer(intPlayer).intGameInRowWithAGoal = 0
                    udtPlayer(intPlayer).intGameInRowWithAPoint = 0
                End If
            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                ' The 10000 offset is removed for the udtGoaler index, then added back for
                ' MoralePlayer and WipePlayerFromTeamLines, which take the combined number.
                intPlayer = intPlayer - 10000
                If udtGoaler(intPlayer).booUse = False Then VelleRio.GeneralError() : Exit Sub
                ' Unlike the skater branch, goalies get the same morale change but pass no morale
                ' flag and do not reset streak counters.
                If udtGoaler(intPlayer).intStatus(1) >= 2 And intStatus <= 1 Then MoralePlayer(intPlayer + 10000, (-3))
                If udtGoaler(intPlayer).intStatus(1) <= 1 And intStatus >= 2 Then MoralePlayer(intPlayer + 10000, (+3))
                If intDay = 100 Then
                    intDay = 1
                    Do Until intDay = 11
                        udtGoaler(intPlayer).intStatus(intDay) = intStatus
                        intDay = intDay + 1
                    Loop
                    WipePlayerFromTeamLines(udtGoaler(intPlayer).intTeam, (intPlayer + 10000))
                Else
                    udtGoaler(intPlayer).intStatus(intDay) = intStatus
                    WipePlayerFromTeamLines(udtGoaler(intPlayer).intTeam, (intPlayer + 10000), intDay)
                End If
            Else
                ' Numbers above 11000 are reported as an error.
                VelleRio.GeneralError()
            End If
        Catch ex As Exception
            ' Exceptions are reported and swallowed, so any slots already written keep their new
            ' status.
            VelleRio.CatchError(ex)
        End Try
    End Sub


End Module
