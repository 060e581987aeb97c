' Rates a player from start-of-season figures, and prices a re-signing contract from other signed
' players of a similar rating. All of it works on the shared arrays udtPlayer, udtGoaler, udtTeam
' and udtLeague, with IDs 1 to 10000 addressing skaters and 10001 to 11000 goalies. The rating is
' a weighted sum that uses one row of the udtLeague.intOverall weight table, picked by the
' player's league flags and two position stats. The contract price starts from the average salary
' and length of comparable players, then adjusts for age, potential and free-agent age.
' ResignPlayerAutomatic can show, print or write that price, while
' ResignPlayerAutomaticSubFunctionOnly returns the same figures with no side effects.
Option Explicit On

Imports LorneDor.Constants
Imports LorneDor.DataType
Imports LorneDor.VelleRio
Imports LorneDor.Variable

Partial Module MainFunction

#Region "Season Continue"
    ''' <summary>
    ''' Goalies use row 5 of the weight table and skaters use rows 1 to 4. Rows 1 and 2 are for farm
    ''' players, and rows 3 and 4 are for everyone else. The odd row of each pair is the center row
    ''' and the even row is the wing row.
    ''' </summary>
    Public Function OverallSeasonStart(intPlayer As Short) As Short

        ' ===================================================
        ' DESCRIPTION:
        '   return the player overall based on start of season stats
        '
        ' PARAMETERS:
        '   intPlayer   Player ID
        '
        ' RETURNS:      The overall
        ' ===================================================

        Dim sngOverall As Single
        Try
            ' The shared ErrorMessage is set to the routine name and ID before any work is done,
            ' so the error handlers have that context.
            ErrorMessage = "OverallSeasonStart " & CStr(intPlayer)
            ' An ID outside both ranges leaves sngOverall at 0, so the function returns 0 after
            ' GeneralError.
            If intPlayer > 0 And intPlayer <= 10000 Then
                ' A player with any of the three league flags set is active; the ElseIf below
                ' covers every other player.
                If udtPlayer(intPlayer).udtSimulationStats.booNHL Or udtPlayer(intPlayer).udtSimulationStats.booAHL _
                    Or udtPlayer(intPlayer).udtSimulationStats.booECHL Then
                    'active player
                    If udtPlayer(intPlayer).udtSimulationStats.booFarm Then
                        ' Farm players count as centers when the average of stats 10 and 11 is at
                        ' least stat 12. "/" gives a fractional result here: with stats 10 = 70,
                        ' 11 = 81 and 12 = 76, the average is 75.5, which is below 76, so row 2
                        ' (wing) is used.
                        If (udtPlayer(intPlayer).intStatsSeasonStart(11) + udtPlayer(intPlayer).intStatsSeasonStart(10)) / 2 >= udtPlayer(intPlayer).intStatsSeasonStart(12) Then
                            'center
                            For i As Short = 1 To 17
                                ' Each of stats 1 to 17 is multiplied by the matching weight in
                                ' the chosen row. Columns 18 to 24 of the row are added after this
                                ' loop.
                                sngOverall += udtPlayer(intPlayer).intStatsSeasonStart(i) * udtLeague.intOverall(1, i)
                            Next
                            ' Status 2 or higher picks the league's Pro values, and anything lower
                            ' picks the Farm values. These seven terms come from league settings,
                            ' not from the player, so every player with the same row and the same
                            ' status side receives the same amount from them.
                            If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                                sngOverall += udtLeague.intProFight * udtLeague.intOverall(1, 18)
                                sngOverall += udtLeague.intProGoals * udtLeague.intOverall(1, 19)
                                sngOverall += udtLeague.intProInjury * udtLeague.intOverall(1, 20)
                                sngOverall += udtLeague.intProMorale * udtLeague.intOverall(1, 21)
                                sngOverall += udtLeague.intProPenalty * udtLeague.intOverall(1, 22)
                                sngOverall += udtLeague.intProShots * udtLeague.intOverall(1, 23)
                                sngOverall += udtLeague.intProHits * udtLeague.intOverall(1, 24)
                            Else
                                ' Same seven weight columns as the Pro side, but multiplied by the
                                ' league's Farm values.
                                sngOverall += udtLeague.intFarmFight * udtLeague.intOverall(1, 18)
                                sngOverall += udtLeague.intFarmGoals * udtLeague.intOverall(1, 19)
                                sngOverall += udtLeague.intFarmInjury * udtLeague.intOverall(1, 20)
                                sngOverall += udtLeague.intFarmMorale * udtLeague.intOverall(1, 21)
                                sngOverall += udtLeague.intFarmPenalty * udtLeague.intOverall(1, 22)
                                sngOverall += udtLeague.intFarmShots * udtLeague.intOverall(1, 23)
                                sngOverall += udtLeague.intFarmHits * udtLeague.intOverall(1, 24)
                            End If
                        Else
                            'wing
                            For i As Short = 1 To 17
                                ' Wing row for farm players, built the same way as the center row
                                ' above.
                                sngOverall += udtPlayer(intPlayer).intStatsSeasonStart(i) * udtLeague.intOverall(2, i)
                            Next
                            If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                                sngOverall += udtLeague.intProFight * udtLeague.intOverall(2, 18)
                                sngOverall += udtLeague.intProGoals * udtLeague.intOverall(2, 19)
                                sngOverall += udtLeague.intProInjury * udtLeague.intOverall(2, 20)
                                sngOverall += udtLeague.intProMorale * udtLeague.intOverall(2, 21)
                                sngOverall += udtLeague.intProPenalty * udtLeague.intOverall(2, 22)
                                sngOverall += udtLeague.intProShots * udtLeague.intOverall(2, 23)
                                sngOverall += udtLeague.intProHits * udtLeague.intOverall(2, 24)
                            Else
                                sngOverall += udtLeague.intFarmFight * udtLeague.intOverall(2, 18)
                                sngOverall += udtLeague.intFarmGoals * udtLeague.intOverall(2, 19)
                                sngOverall += udtLeague.intFarmInjury * udtLeague.intOverall(2, 20)
                                sngOverall += udtLeague.intFarmMorale * udtLeague.intOverall(2, 21)
                                sngOverall += udtLeague.intFarmPenalty * udtLeague.intOverall(2, 22)
                                sngOverall += udtLeague.intFarmShots * udtLeague.intOverall(2, 23)
                                sngOverall += udtLeague.intFarmHits * udtLeague.intOverall(2, 24)
                            End If
                        End If
                    Else
                        'NHL player
                        If udtPlayer(intPlayer).intStatsSeasonStart(11) >= udtPlayer(intPlayer).intStatsSeasonStart(12) Then
                            'center
                            For i As Short = 1 To 17
                                ' Non-farm active players compare stat 11 with stat 12 directly,
                                ' with no averaging, and a tie goes to the center row 3.
                                sngOverall += udtPlayer(intPlayer).intStatsSeasonStart(i) * udtLeague.intOverall(3, i)
                            Next
                            If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                                sngOverall += udtLeague.intProFight * udtLeague.intOverall(3, 18)
                                sngOverall += udtLeague.intProGoals * udtLeague.intOverall(3, 19)
                                sngOverall += udtLeague.intProInjury * udtLeague.intOverall(3, 20)
                                sngOverall += udtLeague.intProMorale * udtLeague.intOverall(3, 21)
                                sngOverall += udtLeague.intProPenalty * udtLeague.intOverall(3, 22)
                                sngOverall += udtLeague.intProShots * udtLeague.intOverall(3, 23)
                                sngOverall += udtLeague.intProHits * udtLeague.intOverall(3, 24)
                            Else
                                sngOverall += udtLeague.intFarmFight * udtLeague.intOverall(3, 18)
                                sngOverall += udtLeague.intFarmGoals * udtLeague.intOverall(3, 19)
                                sngOverall += udtLeague.intFarmInjury * udtLeague.intOverall(3, 20)
                                sngOverall += udtLeague.intFarmMorale * udtLeague.intOverall(3, 21)
                                sngOverall += udtLeague.intFarmPenalty * udtLeague.intOverall(3, 22)
                                sngOverall += udtLeague.intFarmShots * udtLeague.intOverall(3, 23)
                                sngOverall += udtLeague.intFarmHits * udtLeague.intOverall(3, 24)
                            End If
                        Else
                            'wing
                            For i As Short = 1 To 17
                                ' Wing row 4, used for non-farm players whose stat 12 is greater
                                ' than stat 11.
                                sngOverall += udtPlayer(intPlayer).intStatsSeasonStart(i) * udtLeague.intOverall(4, i)
                            Next
                            If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                                sngOverall += udtLeague.intProFight * udtLeague.intOverall(4, 18)
                                sngOverall += udtLeague.intProGoals * udtLeague.intOverall(4, 19)
                                sngOverall += udtLeague.intProInjury * udtLeague.intOverall(4, 20)
                                sngOverall += udtLeague.intProMorale * udtLeague.intOverall(4, 21)
                                sngOverall += udtLeague.intProPenalty * udtLeague.intOverall(4, 22)
                                sngOverall += udtLeague.intProShots * udtLeague.intOverall(4, 23)
                                sngOverall += udtLeague.intProHits * udtLeague.intOverall(4, 24)
                            Else
                                sngOverall += udtLeague.intFarmFight * udtLeague.intOverall(4, 18)
                                sngOverall += udtLeague.intFarmGoals * udtLeague.intOverall(4, 19)
                                sngOverall += udtLeague.intFarmInjury * udtLeague.intOverall(4, 20)
                                sngOverall += udtLeague.intFarmMorale * udtLeague.intOverall(4, 21)
                                sngOverall += udtLeague.intFarmPenalty * udtLeague.intOverall(4, 22)
                                sngOverall += udtLeague.intFarmShots * udtLeague.intOverall(4, 23)
                                sngOverall += udtLeague.intFarmHits * udtLeague.intOverall(4, 24)
                            End If
                        End If
                    End If
                ElseIf Not udtPlayer(intPlayer).udtSimulationStats.booNHL And Not udtPlayer(intPlayer).udtSimulationStats.booAHL _
                    And Not udtPlayer(intPlayer).udtSimulationStats.booECHL Then
                    ' Players with no league flag take the same rows 3 and 4 and the same stat 11
                    ' versus 12 test as active non-farm players.
                    If udtPlayer(intPlayer).intStatsSeasonStart(11) >= udtPlayer(intPlayer).intStatsSeasonStart(12) Then
                        'center
                        For i As Short = 1 To 17
                            sngOverall += udtPlayer(intPlayer).intStatsSeasonStart(i) * udtLeague.intOverall(3, i)
                        Next
                        If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                            sngOverall += udtLeague.intProFight * udtLeague.intOverall(3, 18)
                            sngOverall += udtLeague.intProGoals * udtLeague.intOverall(3, 19)
                            sngOverall += udtLeague.intProInjury * udtLeague.intOverall(3, 20)
                            sngOverall += udtLeague.intProMorale * udtLeague.intOverall(3, 21)
                            sngOverall += udtLeague.intProPenalty * udtLeague.intOverall(3, 22)
                            sngOverall += udtLeague.intProShots * udtLeague.intOverall(3, 23)
                            sngOverall += udtLeague.intProHits * udtLeague.intOverall(3, 24)
                        Else
                            sngOverall += udtLeague.intFarmFight * udtLeague.intOverall(3, 18)
                            sngOverall += udtLeague.intFarmGoals * udtLeague.intOverall(3, 19)
                            sngOverall += udtLeague.intFarmInjury * udtLeague.intOverall(3, 20)
                            sngOverall += udtLeague.intFarmMorale * udtLeague.intOverall(3, 21)
                            sngOverall += udtLeague.intFarmPenalty * udtLeague.intOverall(3, 22)
                            sngOverall += udtLeague.intFarmShots * udtLeague.intOverall(3, 23)
                            sngOverall += udtLeague.intFarmHits * udtLeague.intOverall(3, 24)
                        End If
                    Else
                        'wing
                        For i As Short = 1 To 17
                            sngOverall += udtPlayer(intPlayer).intStatsSeasonStart(i) * udtLeague.intOverall(4, i)
                        Next
                        If udtPlayer(intPlayer).intStatus(1) >= 2 Then
                            sngOverall += udtLeague.intProFight * udtLeague.intOverall(4, 18)
                            sngOverall += udtLeague.intProGoals * udtLeague.intOverall(4, 19)
                            sngOverall += udtLeague.intProInjury * udtLeague.intOverall(4, 20)
                            sngOverall += udtLeague.intProMorale * udtLeague.intOverall(4, 21)
                            sngOverall += udtLeague.intProPenalty * udtLeague.intOverall(4, 22)
                            sngOverall += udtLeague.intProShots * udtLeague.intOverall(4, 23)
                            sngOverall += udtLeague.intProHits * udtLeague.intOverall(4, 24)
                        Else
                            sngOverall += udtLeague.intFarmFight * udtLeague.intOverall(4, 18)
                            sngOverall += udtLeague.intFarmGoals * udtLeague.intOverall(4, 19)
                            sngOverall += udtLeague.intFarmInjury * udtLeague.intOverall(4, 20)
                            sngOverall += udtLeague.intFarmMorale * udtLeague.intOverall(4, 21)
                            sngOverall += udtLeague.intFarmPenalty * udtLeague.intOverall(4, 22)
                            sngOverall += udtLeague.intFarmShots * udtLeague.intOverall(4, 23)
                            sngOverall += udtLeague.intFarmHits * udtLeague.intOverall(4, 24)
                        End If
                    End If
                End If
            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                ' The shift turns the combined ID into a udtGoaler index. Since the parameter is
                ' ByVal, the caller's value is not changed.
                intPlayer -= 10000
                ' Goalies sum stats 1 to 15 only, against row 5, and then add the same seven
                ' league columns 18 to 24.
                For i As Short = 1 To 15
                    sngOverall += udtGoaler(intPlayer).intStatsSeasonStart(i) * udtLeague.intOverall(5, i)
                Next
                ' The Pro or Farm choice follows the goalie's own status, by the same threshold of
                ' 2.
                If udtGoaler(intPlayer).intStatus(1) >= 2 Then
                    sngOverall += udtLeague.intProFight * udtLeague.intOverall(5, 18)
                    sngOverall += udtLeague.intProGoals * udtLeague.intOverall(5, 19)
                    sngOverall += udtLeague.intProInjury * udtLeague.intOverall(5, 20)
                    sngOverall += udtLeague.intProMorale * udtLeague.intOverall(5, 21)
                    sngOverall += udtLeague.intProPenalty * udtLeague.intOverall(5, 22)
                    sngOverall += udtLeague.intProShots * udtLeague.intOverall(5, 23)
                    sngOverall += udtLeague.intProHits * udtLeague.intOverall(5, 24)
                Else
                    sngOverall += udtLeague.intFarmFight * udtLeague.intOverall(5, 18)
                    sngOverall += udtLeague.intFarmGoals * udtLeague.intOverall(5, 19)
                    sngOverall += udtLeague.intFarmInjury * udtLeague.intOverall(5, 20)
                    sngOverall += udtLeague.intFarmMorale * udtLeague.intOverall(5, 21)
                    sngOverall += udtLeague.intFarmPenalty * udtLeague.intOverall(5, 22)
                    sngOverall += udtLeague.intFarmShots * udtLeague.intOverall(5, 23)
                    sngOverall += udtLeague.intFarmHits * udtLeague.intOverall(5, 24)
                End If
            Else
                ' The total stays 0 on this path, so the result below is 0.
                GeneralError()
            End If
            ' The weighted total is on a scale 100 times the rating. CShort rounds halves to even,
            ' so a total of 7450 gives 74.5, which becomes 74, while 7550 gives 76.
            OverallSeasonStart = CShort(sngOverall / 100)
            ' Only an upper cap is applied: 9960 rounds to 100 and is held at 99. No lower bound
            ' is set here.
            If OverallSeasonStart > 99 Then OverallSeasonStart = 99
        Catch e As Exception
            CatchError(e)
            ' Any exception yields a rating of 1, not 0, so callers can tell it apart from the
            ' invalid-ID result.
            OverallSeasonStart = 1
        End Try
    End Function
#End Region

#Region "ResignPlayerAutomatic"
    ''' <summary>
    ''' Prices a player from the contracts of other players rated within 2 overall points, then
    ''' adjusts for age, potential and free-agent age. With booInfoOnly the figures are only shown,
    ''' as a message box or, with booPrintInfoOnly, as a transaction line; otherwise the
    ''' contract is written. IDs 1 to 10000 are skaters and 10001 to 11000 goalies.
    ''' </summary>
    Public Sub ResignPlayerAutomatic(intPlayer As Short, SngPotentialCut As Single, booInfoOnly As Boolean, Optional booVerbose As Boolean = False,
                                     Optional booPrintInfoOnly As Boolean = False)

        ' ===================================================
        ' DESCRIPTION:
        '   Re-sign the a player
        '
        ' PARAMETERS:
        '   intPLayer   The ID of the player
        '   SngPotentialCut   The potential above or below which the salary is increasing or decreasing
        '   booInfoOnly   Instead of resigning, provide information about what the salary and contract would be
        '   booVerbose  Actions are displayed on screen
        '   booPrintInfoOnly Instead of resigning, provide info in transaction feed about what the salary and contract would be
        ' ===================================================

        Dim sht As Short
        Dim shtOverallPlayer As Short
        Dim shtTemp As Short
        Dim shtContractTemp As Short
        Dim j As Short
        Dim lngSalaryTemp As Integer
        Dim shtAge As Short
        Try
            ' The routine name and ID are stored in ErrorMessage for the error handlers, before
            ' any validation.
            ErrorMessage = "ResignPlayerAutomatic " & CStr(intPlayer)

            ' The skater branch. An unused player stops the call with GeneralError in every mode.
            If intPlayer > 0 And intPlayer <= 10000 Then
                'find the correct salary and contract length
                If Not udtPlayer(intPlayer).booUse Then
                    GeneralError()
                    Exit Sub
                End If
                ' The team checks run only when the contract is to be written. This lets a player
                ' with no team still be valued in info mode.
                If Not booInfoOnly Then
                    If udtPlayer(intPlayer).intTeam = 0 Then
                        GeneralError()
                        Exit Sub
                    End If
                    If Not udtTeam(udtPlayer(intPlayer).intTeam).booUse Then
                        GeneralError()
                        Exit Sub
                    End If

                End If
                ' Both the player and each comparable are rated with Overall, so the comparison
                ' always uses one scale.
                shtOverallPlayer = Overall(intPlayer)
                ' Comparables are every other used skater who is not retired and has a contract
                ' longer than 0.
                For sht = 1 To 10000
                    If udtPlayer(sht).booUse And sht <> intPlayer And udtPlayer(sht).intContract > 0 And Not (udtPlayer(sht).booRetire) Then
                        shtTemp = Overall(sht)
                        ' The test keeps players within 2 points either way, inclusive: a player
                        ' rated 72 is compared with players rated 70 to 74.
                        If shtTemp - 2 <= shtOverallPlayer And shtOverallPlayer <= shtTemp + 2 Then
                            'stats added if in proper range
                            lngSalaryTemp += CInt(udtPlayer(sht).lngSalary(1))
                            shtContractTemp += udtPlayer(sht).intContract
                            ' j counts the comparables and is the divisor for both averages below.
                            j += 1
                        End If
                    End If
                Next
                '2) the group average is needed
                If j > 0 Then
                    ' The average salary is rounded with CInt, then raised to the league minimum.
                    ' That floor applies to the average only, before the potential and premium
                    ' steps adjust it further.
                    lngSalaryTemp = CInt(lngSalaryTemp / j)
                    If lngSalaryTemp < udtLeague.lngMinimumSalary Then
                        lngSalaryTemp = udtLeague.lngMinimumSalary
                    End If
                    ' Every counted contract is above 0, so the average length is at least 1 year.
                    shtContractTemp = CShort(shtContractTemp / j)
                    'determine contract length based on age
                    shtAge = AgeFromDate(udtPlayer(intPlayer).intAgeDate)
                    ' Ages 31 to 34 keep the group average length unchanged.
                    If shtAge >= 40 Then
                        shtContractTemp = 1
                    ElseIf shtAge >= 35 Then
                        ' The share is (40 - age) / 5 of the group average: age 37 with an average
                        ' of 4 years gives 3 / 5 * 4 = 2.4, rounded to 2; age 39 with an average
                        ' of 2 gives 0.4, which is raised to the 1 year minimum.
                        shtContractTemp = CShort((40 - shtAge) / 5 * shtContractTemp)
                        If shtContractTemp < 1 Then shtContractTemp = 1
                    ElseIf shtAge <= 30 Then
                        ' A player of 30 or younger gets one extra year: an average of 3 becomes
                        ' 4.
                        shtContractTemp += 1
                    End If
                    '3) the average must be proportional to potential divided by the potential cut 
                    'That allows high potential to have better salaries
                    If udtPlayer(intPlayer).intStats(16) >= SngPotentialCut Then
                        ' Each potential point above the cut adds 0.1%. With an average of
                        ' 2,000,000, potential 80 and a cut of 60, the factor is 1.02, giving
                        ' 2,040,000.
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 + (udtPlayer(intPlayer).intStats(16) - SngPotentialCut) / 1000))
                    Else
                        ' Each point below the cut removes 0.1%. Potential 50 against a cut of 60
                        ' gives a factor of 0.99, so 2,000,000 becomes 1,980,000.
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 - (SngPotentialCut - udtPlayer(intPlayer).intStats(16)) / 1000))
                    End If
                    '4) Add a premium to match the free agent market once they reach UFA
                    If AgeFromDate(udtPlayer(intPlayer).intAgeDate) < udtLeague.intRFAAge Then
                        'no premium
                    ElseIf AgeFromDate(udtPlayer(intPlayer).intAgeDate) < udtLeague.intUFAAge Then
                        ' The premium tiers compare age against the league's RFA and UFA ages, so
                        ' both settings must be in ascending order for the middle tier to apply.
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.05) '5% premium
                    Else
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.1) '10% premium
                    End If
                    'round value
                    lngSalaryTemp = CInt(lngSalaryTemp / 1000) * 1000
                    ' The salary has been rounded to the nearest thousand just above, with halves
                    ' going to even thousands: 2,249,100 becomes 2,249,000. Info mode then only
                    ' displays the figures, as a message box, or as a transaction line when
                    ' booPrintInfoOnly is set.
                    If booInfoOnly Then
                        If Not booPrintInfoOnly Then
                            MsgI(udtPlayer(intPlayer).strName & " value is : " & lngSalaryTemp.ToString("C", Variable.LocalFormat) & " for " _
                                & shtContractTemp & " year(s).", MessageBoxIcon.Information)
                        Else
                            Transaction(udtPlayer(intPlayer).strName & " requests a contract of " & lngSalaryTemp.ToString("C", Variable.LocalFormat) & " for " _
                                        & shtContractTemp & " year(s).", TransactionType.Players)
                        End If
                    Else
                        ' The computed salary and length are handed to UpdatePlayerSalaries. CUInt
                        ' would throw for a negative salary, and that exception would be caught
                        ' below.
                        UpdatePlayerSalaries(intPlayer, CUInt(lngSalaryTemp), shtContractTemp)
                        ' These messages read the salary and length back from the player record,
                        ' so they report what UpdatePlayerSalaries stored. They must stay after
                        ' that call.
                        Transaction(udtPlayer(intPlayer).strName & " resigned with " & udtTeam(udtPlayer(intPlayer).intTeam).strName & " for " _
                                    & udtPlayer(intPlayer).lngSalary(1).ToString("C", Variable.LocalFormat) & " for " _
                                    & udtPlayer(intPlayer).intContract & " year(s).", TransactionType.Players)
                        ' The same text is also posted to the feed of the player's own team.
                        GMTeamTransaction(udtPlayer(intPlayer).intTeam, udtPlayer(intPlayer).strName & " resigned with " & udtTeam(udtPlayer(intPlayer).intTeam).strName & " for " _
                                          & udtPlayer(intPlayer).lngSalary(1).ToString("C", Variable.LocalFormat) & " for " _
                                          & udtPlayer(intPlayer).intContract & " year(s).")
                        ' The on-screen message appears only when booVerbose is set, after the
                        ' records have been written.
                        If booVerbose Then MsgI(udtPlayer(intPlayer).strName & " resigned with " & udtTeam(udtPlayer(intPlayer).intTeam).strName & " for " _
                            & udtPlayer(intPlayer).lngSalary(1).ToString("C", Variable.LocalFormat) & " for " _
                            & udtPlayer(intPlayer).intContract & " year(s).", MessageBoxIcon.Information)
                    End If
                Else
                    ' With no comparables, info mode reports it, but write mode returns without
                    ' changing the contract and without raising an error.
                    If booInfoOnly Then
                        If Not booPrintInfoOnly Then
                            MsgI(udtPlayer(intPlayer).strName & " offers can’t be analysed. Not enough players to compare with.", MessageBoxIcon.Information)
                        Else
                            Transaction(udtPlayer(intPlayer).strName & " offers can’t be analysed. Not enough players to compare with.", TransactionType.Players)
                        End If
                    End If
                End If
            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                ' The goalie branch works with the udtGoaler index from here on and adds 10000
                ' back wherever a combined ID is expected.
                intPlayer -= 10000
                If Not udtGoaler(intPlayer).booUse Then
                    GeneralError()
                    Exit Sub
                End If
                ' As for skaters, team checks apply only when the contract will be written.
                If Not booInfoOnly Then
                    If udtGoaler(intPlayer).intTeam = 0 Then
                        GeneralError()
                        Exit Sub
                    End If
                    If Not udtTeam(udtGoaler(intPlayer).intTeam).booUse Then
                        GeneralError()
                        Exit Sub
                    End If
                End If
                ' Overall takes the combined ID, so the goalie offset is restored for this call.
                shtOverallPlayer = Overall(CShort(intPlayer + 10000))
                ' Only goalies 1 to 1000 are scanned. The self-exclusion compares goalie indexes,
                ' not combined IDs.
                For sht = 1 To 1000
                    ' Comparables must be used, not retired, and under contract, the same rules as
                    ' for skaters.
                    If udtGoaler(sht).booUse And sht <> intPlayer And udtGoaler(sht).intContract > 0 And Not (udtGoaler(sht).booRetire) Then
                        shtTemp = Overall(CShort(sht + 10000))
                        If shtTemp - 2 <= shtOverallPlayer And shtOverallPlayer <= shtTemp + 2 Then
                            'stats added if in proper range
                            lngSalaryTemp += CInt(udtGoaler(sht).lngSalary(1))
                            shtContractTemp += udtGoaler(sht).intContract
                            j += 1
                        End If
                    End If
                Next
                '2) the group average is needed
                If j > 0 Then
                    ' Unlike the skater branch, no league minimum is applied to the goalie
                    ' average.
                    lngSalaryTemp = CInt(lngSalaryTemp / j)
                    shtContractTemp = CShort(shtContractTemp / j)
                    'determine contract length based on age
                    shtAge = AgeFromDate(udtGoaler(intPlayer).intAgeDate)
                    ' The age rules for contract length are the same as for skaters.
                    If shtAge >= 40 Then
                        shtContractTemp = 1
                    ElseIf shtAge >= 35 Then
                        shtContractTemp = CShort((40 - shtAge) / 5 * shtContractTemp)
                        If shtContractTemp < 1 Then shtContractTemp = 1
                    ElseIf shtAge <= 30 Then
                        shtContractTemp += 1
                    End If
                    '3) the average must be proportional to potential divided by the potential cut 
                    'That allows high potential to have better salaries
                    If udtGoaler(intPlayer).intStats(14) >= SngPotentialCut Then
                        ' Goalies use stat 14 as the potential figure, at the same 0.1% per point
                        ' above or below the cut.
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 + (udtGoaler(intPlayer).intStats(14) - SngPotentialCut) / 1000))
                    Else
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 - (SngPotentialCut - udtGoaler(intPlayer).intStats(14)) / 1000))
                    End If
                    '4) Add a premium to match the free agent market once they reach UFA
                    If AgeFromDate(udtGoaler(intPlayer).intAgeDate) < udtLeague.intRFAAge Then
                        'no premium
                    ElseIf AgeFromDate(udtGoaler(intPlayer).intAgeDate) < udtLeague.intUFAAge Then
                        ' Goalie premiums are half the skater rates: 2.5% between the RFA and UFA
                        ' ages, and 5% from the UFA age on.
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.025) '2.5% premium
                    Else
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.05) '5% premium
                    End If
                    'round value
                    lngSalaryTemp = CInt(lngSalaryTemp / 1000) * 1000
                    If booInfoOnly Then
                        If Not booPrintInfoOnly Then
                            ' The goalie salary has also been rounded to the nearest thousand
                            ' before it is shown or written.
                            MsgI(udtGoaler(intPlayer).strName & " value is : " & lngSalaryTemp.ToString("C", Variable.LocalFormat) & " for " _
                                 & shtContractTemp & " year(s).", MessageBoxIcon.Information)
                        Else
                            Transaction(udtGoaler(intPlayer).strName & " requests a contract of " & lngSalaryTemp.ToString("C", Variable.LocalFormat) & " for " _
                                        & shtContractTemp & " year(s).", TransactionType.Players)
                        End If
                    Else
                        ' UpdatePlayerSalaries takes the combined ID, so the goalie index is
                        ' shifted back.
                        UpdatePlayerSalaries(CShort(intPlayer + 10000), CUInt(lngSalaryTemp), shtContractTemp)
                        ' As for skaters, the messages read the stored salary and length, so they
                        ' must follow the update.
                        Transaction(udtGoaler(intPlayer).strName & " resigned with " & udtTeam(udtGoaler(intPlayer).intTeam).strName & " for " _
                                        & udtGoaler(intPlayer).lngSalary(1).ToString("C", Variable.LocalFormat) & " for " _
                                        & udtGoaler(intPlayer).intContract & " year(s).", TransactionType.Players)
                        GMTeamTransaction(udtGoaler(intPlayer).intTeam, udtGoaler(intPlayer).strName & " resigned with " & udtTeam(udtGoaler(intPlayer).intTeam).strName & " for " _
                                          & udtGoaler(intPlayer).lngSalary(1).ToString("C", Variable.LocalFormat) & " for " _
                                          & udtGoaler(intPlayer).intContract & " year(s).")
                        If booVerbose Then MsgI(udtGoaler(intPlayer).strName & " resigned with " & udtTeam(udtGoaler(intPlayer).intTeam).strName & " for " _
                            & udtGoaler(intPlayer).lngSalary(1).ToString("C", Variable.LocalFormat) & " for " _
                            & udtGoaler(intPlayer).intContract & " year(s).", MessageBoxIcon.Information)
                    End If
                Else
                    ' With no comparable goalies, only info mode says so; write mode leaves the
                    ' contract as it is.
                    If booInfoOnly Then
                        If Not booPrintInfoOnly Then
                            MsgI(udtGoaler(intPlayer).strName & " offers can’t be analysed. Not enough players to compare with.", MessageBoxIcon.Information)
                        Else
                            Transaction(udtGoaler(intPlayer).strName & " offers can’t be analysed. Not enough players to compare with.", TransactionType.Players)
                        End If
                    End If
                End If
            Else
                ' An ID outside both ranges reaches GeneralError, and nothing is written.
                GeneralError()
            End If
        Catch e As Exception
            ' Any exception is passed to CatchError, and the contract is left as far as the steps
            ' before it got.
            CatchError(e)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same pricing as ResignPlayerAutomatic without any team checks, messages or writes.
    ''' It returns the salary and length in a TypePlayerFreeAgentRequest.
    ''' </summary>
    Public Function ResignPlayerAutomaticSubFunctionOnly(intPlayer As Short, SngPotentialCut As Single) As TypePlayerFreeAgentRequest

        ' ===================================================
        ' DESCRIPTION:
        '   Re-sign the a player
        '
        ' PARAMETERS:
        '   intPLayer   The ID of the player
        '   SngPotentialCut   The potential above or below which the salary is increasing or decreasing
        '   return the salary and contract
        ' ===================================================

        Dim sht As Short
        Dim shtOverallPlayer As Short
        Dim shtTemp As Short
        Dim shtContractTemp As Short
        Dim j As Short
        Dim lngSalaryTemp As Integer
        Dim shtAge As Short
        ' Both fields start at 0. Every early or failed exit returns them that way, so a Contract
        ' of 0 means no price was produced.
        Dim tfa As New TypePlayerFreeAgentRequest
        tfa.Contract = 0
        tfa.Salary = 0
        Try
            ' The skater branch does not check the team, so players with no team can be priced.
            If intPlayer > 0 And intPlayer <= 10000 Then
                'find the correct salary and contract length
                If Not udtPlayer(intPlayer).booUse Then
                    GeneralError()
                    ' An unused skater raises GeneralError and returns the zeroed request.
                    Return tfa
                End If
                shtOverallPlayer = Overall(intPlayer)
                ' Comparables are chosen by the same ±2 overall window and contract rules as in
                ' ResignPlayerAutomatic.
                For sht = 1 To 10000
                    If udtPlayer(sht).booUse And sht <> intPlayer And udtPlayer(sht).intContract > 0 And Not (udtPlayer(sht).booRetire) Then
                        shtTemp = Overall(sht)
                        If shtTemp - 2 <= shtOverallPlayer And shtOverallPlayer <= shtTemp + 2 Then
                            'stats added if in proper range
                            lngSalaryTemp += CInt(udtPlayer(sht).lngSalary(1))
                            shtContractTemp += udtPlayer(sht).intContract
                            j += 1
                        End If
                    End If
                Next
                '2) the group average is needed
                If j > 0 Then
                    ' The average salary is floored at the league minimum before the adjustments,
                    ' as in the writing routine.
                    lngSalaryTemp = CInt(lngSalaryTemp / j)
                    If lngSalaryTemp < udtLeague.lngMinimumSalary Then
                        lngSalaryTemp = udtLeague.lngMinimumSalary
                    End If
                    shtContractTemp = CShort(shtContractTemp / j)
                    'determine contract length based on age
                    shtAge = AgeFromDate(udtPlayer(intPlayer).intAgeDate)
                    If shtAge >= 40 Then
                        shtContractTemp = 1
                    ElseIf shtAge >= 35 Then
                        ' Ages 35 to 39 get (40 - age) / 5 of the average length, with at least 1
                        ' year.
                        shtContractTemp = CShort((40 - shtAge) / 5 * shtContractTemp)
                        If shtContractTemp < 1 Then shtContractTemp = 1
                    ElseIf shtAge <= 30 Then
                        shtContractTemp += 1
                    End If
                    '3) the average must be proportional to potential divided by the potential cut 
                    'That allows high potential to have better salaries
                    If udtPlayer(intPlayer).intStats(16) >= SngPotentialCut Then
                        ' The potential adjustment for skaters uses stat 16 at 0.1% per point from
                        ' the cut.
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 + (udtPlayer(intPlayer).intStats(16) - SngPotentialCut) / 1000))
                    Else
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 - (SngPotentialCut - udtPlayer(intPlayer).intStats(16)) / 1000))
                    End If
                    '4) Add a premium to match the free agent market once they reach UFA
                    If AgeFromDate(udtPlayer(intPlayer).intAgeDate) < udtLeague.intRFAAge Then
                        'no premium
                    ElseIf AgeFromDate(udtPlayer(intPlayer).intAgeDate) < udtLeague.intUFAAge Then
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.05) '5% premium
                    Else
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.1) '10% premium
                    End If
                    'round value
                    tfa.Salary = CUInt(CInt(lngSalaryTemp / 1000) * 1000)
                    ' Each comparable has a contract above 0 and every age rule keeps at least 1
                    ' year, so a successful price always has a Contract of 1 or more.
                    tfa.Contract = CShort(shtContractTemp)
                End If
            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                intPlayer -= 10000
                If Not udtGoaler(intPlayer).booUse Then
                    ' An unused goalie returns the zeroed request without calling GeneralError,
                    ' unlike the skater branch.
                    Return tfa
                End If
                ' The offset is restored because Overall expects the combined goalie ID.
                shtOverallPlayer = Overall(CShort(intPlayer + 10000))
                For sht = 1 To 1000
                    If udtGoaler(sht).booUse And sht <> intPlayer And udtGoaler(sht).intContract > 0 And Not (udtGoaler(sht).booRetire) Then
                        shtTemp = Overall(CShort(sht + 10000))
                        If shtTemp - 2 <= shtOverallPlayer And shtOverallPlayer <= shtTemp + 2 Then
                            'stats added if in proper range
                            lngSalaryTemp += CInt(udtGoaler(sht).lngSalary(1))
                            shtContractTemp += udtGoaler(sht).intContract
                            j += 1
                        End If
                    End If
                Next
                '2) the group average is needed
                If j > 0 Then
                    ' No minimum salary floor is applied to the goalie average.
                    lngSalaryTemp = CInt(lngSalaryTemp / j)
                    shtContractTemp = CShort(shtContractTemp / j)
                    'determine contract length based on age
                    shtAge = AgeFromDate(udtGoaler(intPlayer).intAgeDate)
                    If shtAge >= 40 Then
                        shtContractTemp = 1
                    ElseIf shtAge >= 35 Then
                        shtContractTemp = CShort((40 - shtAge) / 5 * shtContractTemp)
                        If shtContractTemp < 1 Then shtContractTemp = 1
                    ElseIf shtAge <= 30 Then
                        shtContractTemp += 1
                    End If
                    '3) the average must be proportional to potential divided by the potential cut 
                    'That allows high potential to have better salaries
                    If udtGoaler(intPlayer).intStats(14) >= SngPotentialCut Then
                        ' The goalie potential adjustment uses stat 14.
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 + (udtGoaler(intPlayer).intStats(14) - SngPotentialCut) / 1000))
                    Else
                        lngSalaryTemp = CInt(lngSalaryTemp * (1 - (SngPotentialCut - udtGoaler(intPlayer).intStats(14)) / 1000))
                    End If
                    '4) Add a premium to match the free agent market once they reach UFA
                    If AgeFromDate(udtGoaler(intPlayer).intAgeDate) < udtLeague.intRFAAge Then
                        'no premium
                    ElseIf AgeFromDate(udtGoaler(intPlayer).intAgeDate) < udtLeague.intUFAAge Then
                        ' Goalie premiums are 2.5% and 5%, as in ResignPlayerAutomatic.
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.025) '2.5% premium
                    Else
                        lngSalaryTemp = CInt(lngSalaryTemp * 1.05) '5% premium
                    End If
                    'round value
                    tfa.Salary = CUInt(CInt(lngSalaryTemp / 1000) * 1000)
                    tfa.Contract = CShort(shtContractTemp)
                End If
            Else
                ' An invalid ID reaches GeneralError, and the zeroed request is returned below.
                GeneralError()
            End If
            ' Reached on every path that does not throw, including when there are no comparables,
            ' in which case both fields are still 0.
            Return tfa
        Catch e As Exception
            CatchError(e)
            ' An exception part-way through the pricing still returns the zeroed request, because
            ' the fields are set only at the end of a successful calculation.
            Return tfa
        End Try
    End Function
#End Region

End Module
