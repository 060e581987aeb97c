Partial Module MainFunction
    ''' <summary>
    ''' Takes a player out of every slot of team intTeam's lines: a skater (1 to 9999) out of the
    ''' skater slots, a goalie (10000 + index) out of the start, backup and third goalie slots.
    ''' intDay 100 means days 1 to 10; LineType picks the pro lines, the farm lines or both. A team
    ''' of 0 (no team) has no lines, so nothing is done.
    ''' </summary>
    Public Sub WipePlayerFromTeamLines(intTeam As Short, intPlayer As Short, Optional intDay As Short = 100, Optional booMorale As Boolean = False, Optional LineType As WipePlayerFromTeamLinesType = WipePlayerFromTeamLinesType.Both)
        Try
            If intTeam = 0 Then Exit Sub
            Dim intCount As Short
            For intCount = 1 To 10
                If intDay = 100 Or intDay = intCount Then
                    If LineType <> WipePlayerFromTeamLinesType.Farm Then WipeLineSlots(udtTeam(intTeam).udtLine(intCount), intPlayer, False)
                    If LineType <> WipePlayerFromTeamLinesType.Pro Then WipeLineSlots(udtTeam(intTeam).udtFarm.udtLine(intCount), intPlayer, False)
                End If
            Next intCount
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the slots of one line that hold intPlayer, or every slot with booAll. Skater slots
    ''' hold the skater number and goalie slots the goalie index without the 10000, so a skater
    ''' number never matches a goalie slot and a goalie number never matches a skater slot.
    ''' </summary>
    Private Sub WipeLineSlots(udtLine As TypeLine, intPlayer As Short, booAll As Boolean)
        Dim i As Short, j As Short
        With udtLine
            For i = 1 To 4
                For j = 1 To 3
                    If booAll Or .intNormalTrio(i, j) = intPlayer Then .intNormalTrio(i, j) = 0
                    If j < 3 AndAlso (booAll Or .intNormalDuo(i, j) = intPlayer) Then .intNormalDuo(i, j) = 0
                    If i < 3 AndAlso (booAll Or .intPPTrio(i, j) = intPlayer) Then .intPPTrio(i, j) = 0
                    If i = 1 AndAlso (booAll Or .intLastMinOffTrio(j) = intPlayer) Then .intLastMinOffTrio(j) = 0
                    If i = 1 AndAlso (booAll Or .intLastMinDefTrio(j) = intPlayer) Then .intLastMinDefTrio(j) = 0
                Next j
            Next i
            For i = 1 To 2
                For j = 1 To 2
                    If booAll Or .intPPDuo(i, j) = intPlayer Then .intPPDuo(i, j) = 0
                    If booAll Or .intPKTrio(i, j) = intPlayer Then .intPKTrio(i, j) = 0
                    If booAll Or .intPKDuo(i, j) = intPlayer Then .intPKDuo(i, j) = 0
                    If booAll Or .int44Trio(i, j) = intPlayer Then .int44Trio(i, j) = 0
                    If booAll Or .int44Duo(i, j) = intPlayer Then .int44Duo(i, j) = 0
                    If booAll Or .intPK3Duo(i, j) = intPlayer Then .intPK3Duo(i, j) = 0
                Next j
                If booAll Or .intPK3Trio(i, 1) = intPlayer Then .intPK3Trio(i, 1) = 0
                If booAll Or .intLastMinOffDuo(i) = intPlayer Then .intLastMinOffDuo(i) = 0
                If booAll Or .intLastMinDefDuo(i) = intPlayer Then .intLastMinDefDuo(i) = 0
            Next i
            For i = 0 To 10
                If i <= 5 AndAlso (booAll Or .intExtraForward(i) = intPlayer) Then .intExtraForward(i) = 0
                If i <= 5 AndAlso (booAll Or .intExtraDefense(i) = intPlayer) Then .intExtraDefense(i) = 0
                If i <= 5 AndAlso (booAll Or .intPenaltyShot(i) = intPlayer) Then .intPenaltyShot(i) = 0
                If i <= 5 AndAlso (booAll Or .intOTDefense(i) = intPlayer) Then .intOTDefense(i) = 0
                If booAll Or .intOTForward(i) = intPlayer Then .intOTForward(i) = 0
            Next i
            If booAll Or .intStartGoaler = intPlayer - 10000 Then .intStartGoaler = 0
            If booAll Or .intBackUpGoaler = intPlayer - 10000 Then .intBackUpGoaler = 0
            If booAll Or .intThirdGoaler = intPlayer - 10000 Then .intThirdGoaler = 0
        End With
    End Sub

    ''' <summary>
    ''' Wipes one day's pro (booPro) or farm line of a team: booPlayers empties every player slot,
    ''' booStrategyTime puts the strategies, times, coach goals and goalie-pull values back to values
    ''' the line checks accept, and with neither flag both are done. Plans go to 0, or to 1, 2 and 2
    ''' where the league wants each plan at 5; times go to the league's default shares.
    ''' </summary>
    Public Sub WipeLines(intTeam As Short, intDay As Short, booPro As Boolean, booStrategyTime As Boolean, booPlayers As Boolean)
        Try
            Dim udtLine As TypeLine
            Dim i As Short, j As Short
            Dim intPlan() As Short = {0, 0, 0, 0}
            Dim intTime() As Short = {0, udtLeague.intDefaultLinesPCT1, udtLeague.intDefaultLinesPCT2, udtLeague.intDefaultLinesPCT3, udtLeague.intDefaultLinesPCT4, udtLeague.intDefaultLinesPCT5, udtLeague.intDefaultLinesPCT6}
            Dim intGoal() As Short = {3, 1, 0, 1, 3}
            If booPro Then udtLine = udtTeam(intTeam).udtLine(intDay) Else udtLine = udtTeam(intTeam).udtFarm.udtLine(intDay)
            If booPlayers Or Not booStrategyTime Then WipeLineSlots(udtLine, 0, True)
            If booPlayers And Not booStrategyTime Then Exit Sub
            If (booPro And udtLeague.booProForceGameStrategiesAt5) Or (Not booPro And udtLeague.booFarmForceGameStrategiesAt5) Then intPlan = {0, 1, 2, 2}
            With udtLine
                For i = 1 To 4
                    .intNormalTrioTime(i) = intTime(i)
                    .intNormalDuoTime(i) = intTime(i)
                    For j = 1 To 3
                        .intNormalTrioPlan(i, j) = intPlan(j)
                        .intNormalDuoPlan(i, j) = intPlan(j)
                        If i > 2 Then Continue For
                        .intPPTrioPlan(i, j) = intPlan(j)
                        .intPPDuoPlan(i, j) = intPlan(j)
                        .intPKTrioPlan(i, j) = intPlan(j)
                        .intPKDuoPlan(i, j) = intPlan(j)
                        .int44TrioPlan(i, j) = intPlan(j)
                        .int44DuoPlan(i, j) = intPlan(j)
                        .intPK3TrioPlan(i, j) = intPlan(j)
                        .intPK3DuoPlan(i, j) = intPlan(j)
                    Next j
                    If i > 2 Then Continue For
                    ' Special-team unit 1 takes the fifth default share and unit 2 the sixth.
                    .intPPTrioTime(i) = intTime(i + 4)
                    .intPPDuoTime(i) = intTime(i + 4)
                    .intPKTrioTime(i) = intTime(i + 4)
                    .intPKDuoTime(i) = intTime(i + 4)
                    .int44TrioTime(i) = intTime(i + 4)
                    .int44DuoTime(i) = intTime(i + 4)
                    .intPK3TrioTime(i) = intTime(i + 4)
                    .intPK3DuoTime(i) = intTime(i + 4)
                Next i
                ' Coach rows hold Phy, DF and OF at 0 to 2; the goals fall to 0 at index 2 and rise
                ' again, as the checks want.
                For i = 0 To 4
                    For j = 0 To 2
                        .intCoach(i, j) = intPlan(j + 1)
                    Next j
                    .intCoachGoal(i) = intGoal(i)
                Next i
                .intPullGoalerMinGoal = udtLeague.intPullGoalerMinGoal
                .intPullGoalerMinPct = udtLeague.intPullGoalerMinPct
                .intRemoveGoaliesSecond = udtLeague.intRemoveGoaliesSecond
            End With
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every value of a team's pro (booPro) or farm line of intFromDay into the line of
    ''' intToDay, field by field, so the two days keep their own TypeLine.
    ''' </summary>
    Public Sub CopyLines(intTeam As Short, intFromDay As Short, intToDay As Short, booPro As Boolean)
        Try
            Dim udtFrom As TypeLine, udtTo As TypeLine
            Dim i As Short, j As Short
            If booPro Then
                udtFrom = udtTeam(intTeam).udtLine(intFromDay)
                udtTo = udtTeam(intTeam).udtLine(intToDay)
            Else
                udtFrom = udtTeam(intTeam).udtFarm.udtLine(intFromDay)
                udtTo = udtTeam(intTeam).udtFarm.udtLine(intToDay)
            End If
            With udtTo
                ' Every index each array is declared with is copied, used or not.
                For i = 0 To 10
                    .intOTForward(i) = udtFrom.intOTForward(i)
                    If i > 5 Then Continue For
                    .intExtraForward(i) = udtFrom.intExtraForward(i)
                    .intExtraDefense(i) = udtFrom.intExtraDefense(i)
                    .intOTDefense(i) = udtFrom.intOTDefense(i)
                    .intPenaltyShot(i) = udtFrom.intPenaltyShot(i)
                    If i > 4 Then Continue For
                    .intNormalTrioTime(i) = udtFrom.intNormalTrioTime(i)
                    .intNormalDuoTime(i) = udtFrom.intNormalDuoTime(i)
                    .intCoachGoal(i) = udtFrom.intCoachGoal(i)
                    For j = 0 To 3
                        .intNormalTrio(i, j) = udtFrom.intNormalTrio(i, j)
                        .intNormalTrioPlan(i, j) = udtFrom.intNormalTrioPlan(i, j)
                        .intNormalDuoPlan(i, j) = udtFrom.intNormalDuoPlan(i, j)
                        If j > 2 Then Continue For
                        .intNormalDuo(i, j) = udtFrom.intNormalDuo(i, j)
                        .intCoach(i, j) = udtFrom.intCoach(i, j)
                    Next j
                    If i > 3 Then Continue For
                    .intLastMinOffTrio(i) = udtFrom.intLastMinOffTrio(i)
                    .intLastMinDefTrio(i) = udtFrom.intLastMinDefTrio(i)
                    If i > 2 Then Continue For
                    .intLastMinOffDuo(i) = udtFrom.intLastMinOffDuo(i)
                    .intLastMinDefDuo(i) = udtFrom.intLastMinDefDuo(i)
                    .intPPTrioTime(i) = udtFrom.intPPTrioTime(i)
                    .intPPDuoTime(i) = udtFrom.intPPDuoTime(i)
                    .intPKTrioTime(i) = udtFrom.intPKTrioTime(i)
                    .intPKDuoTime(i) = udtFrom.intPKDuoTime(i)
                    .int44TrioTime(i) = udtFrom.int44TrioTime(i)
                    .int44DuoTime(i) = udtFrom.int44DuoTime(i)
                    .intPK3TrioTime(i) = udtFrom.intPK3TrioTime(i)
                    .intPK3DuoTime(i) = udtFrom.intPK3DuoTime(i)
                    For j = 0 To 3
                        .intPPTrio(i, j) = udtFrom.intPPTrio(i, j)
                        .intPPTrioPlan(i, j) = udtFrom.intPPTrioPlan(i, j)
                        .intPPDuoPlan(i, j) = udtFrom.intPPDuoPlan(i, j)
                        .intPKTrioPlan(i, j) = udtFrom.intPKTrioPlan(i, j)
                        .intPKDuoPlan(i, j) = udtFrom.intPKDuoPlan(i, j)
                        .int44TrioPlan(i, j) = udtFrom.int44TrioPlan(i, j)
                        .int44DuoPlan(i, j) = udtFrom.int44DuoPlan(i, j)
                        .intPK3TrioPlan(i, j) = udtFrom.intPK3TrioPlan(i, j)
                        .intPK3DuoPlan(i, j) = udtFrom.intPK3DuoPlan(i, j)
                        If j > 2 Then Continue For
                        .intPPDuo(i, j) = udtFrom.intPPDuo(i, j)
                        .intPKTrio(i, j) = udtFrom.intPKTrio(i, j)
                        .intPKDuo(i, j) = udtFrom.intPKDuo(i, j)
                        .int44Trio(i, j) = udtFrom.int44Trio(i, j)
                        .int44Duo(i, j) = udtFrom.int44Duo(i, j)
                        .intPK3Duo(i, j) = udtFrom.intPK3Duo(i, j)
                        If j > 1 Then Continue For
                        .intPK3Trio(i, j) = udtFrom.intPK3Trio(i, j)
                    Next j
                Next i
                .intStartGoaler = udtFrom.intStartGoaler
                .intBackUpGoaler = udtFrom.intBackUpGoaler
                .intThirdGoaler = udtFrom.intThirdGoaler
                .intPullGoalerMinGoal = udtFrom.intPullGoalerMinGoal
                .intPullGoalerMinPct = udtFrom.intPullGoalerMinPct
                .intRemoveGoaliesSecond = udtFrom.intRemoveGoaliesSecond
            End With
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the day's pro lines anew: everything is wiped, then AutoLinesFill fills every slot.
    ''' </summary>
    Public Sub AutoLines(intTeam As Short, booVerbose As Boolean, intDay As Short)
        WipeLines(intTeam, intDay, True, False, False)
        AutoLinesFill(intTeam, booVerbose, intDay, True)
    End Sub

    ''' <summary>
    ''' Fills only the empty slots of the day's pro lines and keeps what the GM set.
    ''' </summary>
    Public Sub AutoLinesPartial(intTeam As Short, booVerbose As Boolean, intDay As Short)
        AutoLinesFill(intTeam, booVerbose, intDay, True)
    End Sub

    Public Sub AutoLinesFarm(intTeam As Short, booVerbose As Boolean, intDay As Short)
        WipeLines(intTeam, intDay, False, False, False)
        AutoLinesFill(intTeam, booVerbose, intDay, False)
    End Sub

    Public Sub AutoLinesFarmFullLinesPartial(intTeam As Short, booVerbose As Boolean, intDay As Short)
        AutoLinesFill(intTeam, booVerbose, intDay, False)
    End Sub

    ''' <summary>
    ''' Fills every empty slot of the day's pro (booPro) or farm line of intTeam with the players
    ''' dressed that day (status 3 pro, 1 farm) who are fit enough and not suspended for it, best
    ''' Overall first and a player of the slot's position before another (see AutoLinesSlot). A
    ''' player goes only once in a unit, and in the lines 1 to 3 (or 1 and 2) and special-team units
    ''' 1 and 2 that the league keeps apart; the overtime forwards go as far as the league's minimum.
    ''' booVerbose tells when some slot was left empty for want of players.
    ''' </summary>
    Private Sub AutoLinesFill(intTeam As Short, booVerbose As Boolean, intDay As Short, booPro As Boolean)
        Try
            Dim udtLine As TypeLine
            Dim intStatus As Short
            ' From index 1: the fit players, best Overall first (the lower number between equals),
            ' their count at 0; the players placed, as "group:player" and "unit:player".
            Dim intSkater(10000) As Short, intSkaterKey(10000) As Integer
            Dim intGoaler(1000) As Short, intGoalerKey(1000) As Integer
            Dim strPlaced(0) As String
            Dim intStep As Short, i As Short, j As Short
            Dim strUnit As String
            If booPro Then udtLine = udtTeam(intTeam).udtLine(intDay) : intStatus = 3 Else udtLine = udtTeam(intTeam).udtFarm.udtLine(intDay) : intStatus = 1
            For i = 1 To 10000
                With udtPlayer(i)
                    If .booUse And .intTeam = intTeam And .intStatus(intDay) = intStatus And .sngCondition + sngLowestRecoveryRate * (intDay - 1) >= 95 And .intSuspension < intDay Then intSkater(0) += 1 : intSkater(intSkater(0)) = i : intSkaterKey(intSkater(0)) = i - Overall(i) * 20000
                End With
                If i > 1000 Then Continue For
                With udtGoaler(i)
                    If .booUse And .intTeam = intTeam And .intStatus(intDay) = intStatus And .sngCondition + sngLowestRecoveryRate * (intDay - 1) >= 95 And .intSuspension < intDay Then intGoaler(0) += 1 : intGoaler(intGoaler(0)) = i : intGoalerKey(intGoaler(0)) = i - Overall(CShort(i + 10000)) * 20000
                End With
            Next i
            Array.Sort(intSkaterKey, intSkater, 1, intSkater(0))
            Array.Sort(intGoalerKey, intGoaler, 1, intGoaler(0))
            ' Step 1 notes the players the lines already hold, so that step 2, which fills the
            ' empty slots, does not put them twice.
            For intStep = 1 To 2
                With udtLine
                    For i = 1 To 4
                        If (i <= 2 And udtLeague.booBlockPlayerFromPlayingLines12) Or (i <= 3 And udtLeague.booBlockPlayerFromPlayingLines123) Then strUnit = "Line1" Else strUnit = "Line" & i
                        For j = 1 To 3
                            AutoLinesSlot(intStep, .intNormalTrio(i, j), intSkater, j, strPlaced, "Line", strUnit)
                        Next j
                        For j = 1 To 2
                            AutoLinesSlot(intStep, .intNormalDuo(i, j), intSkater, 4, strPlaced, "Line", strUnit)
                        Next j
                    Next i
                    For i = 1 To 2
                        If udtLeague.booBlockPlayerFromPlayingLines1inPPPK Then strUnit = "1" Else strUnit = CStr(i)
                        For j = 1 To 3
                            AutoLinesSlot(intStep, .intPPTrio(i, j), intSkater, j, strPlaced, "PP", "PP" & strUnit)
                        Next j
                        For j = 1 To 2
                            AutoLinesSlot(intStep, .intPPDuo(i, j), intSkater, 4, strPlaced, "PP", "PP" & strUnit)
                        Next j
                        For j = 1 To 2
                            AutoLinesSlot(intStep, .intPKTrio(i, j), intSkater, 5, strPlaced, "PK", "PK" & strUnit)
                        Next j
                        For j = 1 To 2
                            AutoLinesSlot(intStep, .intPKDuo(i, j), intSkater, 4, strPlaced, "PK", "PK" & strUnit)
                        Next j
                        For j = 1 To 2
                            AutoLinesSlot(intStep, .int44Trio(i, j), intSkater, 5, strPlaced, "44", "44" & strUnit)
                        Next j
                        For j = 1 To 2
                            AutoLinesSlot(intStep, .int44Duo(i, j), intSkater, 4, strPlaced, "44", "44" & strUnit)
                        Next j
                        AutoLinesSlot(intStep, .intPK3Trio(i, 1), intSkater, 5, strPlaced, "PK3", "PK3" & strUnit)
                        For j = 1 To 2
                            AutoLinesSlot(intStep, .intPK3Duo(i, j), intSkater, 4, strPlaced, "PK3", "PK3" & strUnit)
                        Next j
                    Next i
                    For j = 1 To 3
                        AutoLinesSlot(intStep, .intLastMinOffTrio(j), intSkater, j, strPlaced, "LastMinOff", "LastMinOff")
                    Next j
                    For j = 1 To 2
                        AutoLinesSlot(intStep, .intLastMinOffDuo(j), intSkater, 4, strPlaced, "LastMinOff", "LastMinOff")
                    Next j
                    For j = 1 To 3
                        AutoLinesSlot(intStep, .intLastMinDefTrio(j), intSkater, j, strPlaced, "LastMinDef", "LastMinDef")
                    Next j
                    For j = 1 To 2
                        AutoLinesSlot(intStep, .intLastMinDefDuo(j), intSkater, 4, strPlaced, "LastMinDef", "LastMinDef")
                    Next j
                    ' The units keep apart extra forwards 1 to 3 and 4 to 5, extra defense 1 to 3
                    ' and 0 with 5, and the five penalty shooters.
                    For i = 0 To 5
                        AutoLinesSlot(intStep, .intExtraForward(i), intSkater, 5, strPlaced, "ExtraForward", "ExtraForward" & Mid("011144", i + 1, 1))
                        AutoLinesSlot(intStep, .intExtraDefense(i), intSkater, 4, strPlaced, "ExtraDefense", "ExtraDefense" & Mid("011140", i + 1, 1))
                        If i > 0 Then AutoLinesSlot(intStep, .intPenaltyShot(i), intSkater, 0, strPlaced, "PenaltyShot", "PenaltyShot")
                    Next i
                    If (booPro And udtLeague.booProCustomOTLines) Or (Not booPro And udtLeague.booFarmCustomOTLines) Then
                        For i = 1 To 10
                            If intStep = 1 Or (booPro And i <= udtLeague.intProMinForward) Or (Not booPro And i <= udtLeague.intFarmMinForward) Then AutoLinesSlot(intStep, .intOTForward(i), intSkater, 5, strPlaced, "OTForward", "OTForward")
                            If i <= 5 Then AutoLinesSlot(intStep, .intOTDefense(i), intSkater, 4, strPlaced, "OTDefense", "OTDefense")
                        Next i
                    End If
                    AutoLinesSlot(intStep, .intStartGoaler, intGoaler, 0, strPlaced, "Goaler", "Goaler")
                    AutoLinesSlot(intStep, .intBackUpGoaler, intGoaler, 0, strPlaced, "Goaler", "Goaler")
                    If (booPro And udtLeague.intProGoalerInGame <> 2) Or (Not booPro And udtLeague.intFarmGoalerInGame <> 2) Then AutoLinesSlot(intStep, .intThirdGoaler, intGoaler, 0, strPlaced, "Goaler", "Goaler")
                End With
            Next intStep
            If booVerbose And strPlaced(0) <> "" Then
                MsgE("There are not enough players who can play on day " & intDay & " to fill every slot of the lines.", MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One slot of AutoLinesFill. Step 1 notes the player the slot holds in strPlaced, for its group
    ''' and its unit; step 2 fills an empty slot and notes the pick, or sets index 0 when no one is
    ''' left. The pick is the first player of intCandidate (best first, from index 1) not placed in
    ''' strUnit, for a slot of intPosition: 1 C, 2 LW, 3 RW, 4 D, 5 any forward, 0 anyone (goalies
    ''' too). It looks in turn for one of the slot's position, then of its kind (forward or defense),
    ''' not yet placed in strGroup; then for the same in strGroup; then for anyone.
    ''' </summary>
    Private Sub AutoLinesSlot(intStep As Short, ByRef intSlot As Short, intCandidate() As Short, intPosition As Short, ByRef strPlaced() As String, strGroup As String, strUnit As String)
        Dim intPass As Short, i As Short
        Dim booForward As Boolean, booFit As Boolean
        If intStep = 1 And intSlot = 0 Then Exit Sub
        If intStep = 2 And intSlot <> 0 Then Exit Sub
        For intPass = 1 To 6
            If intSlot <> 0 Then Exit For
            For i = 1 To intCandidate(0)
                If Array.IndexOf(strPlaced, strUnit & ":" & intCandidate(i)) > 0 Then Continue For
                If (intPass <= 2 Or intPass = 5) And Array.IndexOf(strPlaced, strGroup & ":" & intCandidate(i)) > 0 Then Continue For
                booFit = intPass >= 5 Or intPosition = 0
                If Not booFit Then
                    With udtPlayer(intCandidate(i))
                        booForward = .booPos(1) Or .booPos(2) Or .booPos(3)
                        If intPass = 1 Or intPass = 3 Then
                            If intPosition = 5 Then booFit = booForward Else booFit = .booPos(intPosition)
                        Else
                            If intPosition = 4 Then booFit = .booPos(4) Else booFit = booForward
                        End If
                    End With
                End If
                If booFit Then intSlot = intCandidate(i) : Exit For
            Next i
        Next intPass
        If intSlot = 0 Then strPlaced(0) = "Empty" : Exit Sub
        ReDim Preserve strPlaced(UBound(strPlaced) + 2)
        strPlaced(UBound(strPlaced) - 1) = strGroup & ":" & intSlot
        strPlaced(UBound(strPlaced)) = strUnit & ":" & intSlot
    End Sub
End Module
