' Checks and applies roster moves that shift a skater or goalie between farm levels (status 0 or
' 1) and pro levels (status 2 or 3), and adds lookups for the schedule, next-year free agents and
' team size. One Short id covers both pools: 1–10000 index udtPlayer directly, while 10001–11000
' index udtGoaler after subtracting 10000, and the offset is added back whenever Overall, the
' waiver helpers or PlayerStatus are called. MovePlayer shows a message for each rule that fails,
' may put a player on waivers, and applies the change through PlayerStatus. VerifyMovePlayereDay1
' repeats most of the same rules without messages and writes the day-1 status itself.
' NextGameWording counts a team's unplayed games in schedule-array order, and the last two
' functions are linear scans that return 0 when nothing is found or an exception is caught.
Option Strict On
Option Explicit On
Imports System.Math
Partial Module MainFunction
    'my version of the original udtPTH: Used to add players directly from the List Box In the UserInterface (Cmd_ManageTeamMinor and Cmd_ManageTeamPro)
        Public Function MovePlayer(ByVal intPlayer As Short, ByVal intStatus As Short, ByVal intDay As Short,Optional booDoNotAskForWaiver As Boolean = False) As Boolean

        Try

            ' The result starts as False and only the two successful branch ends set True, so
            ' every Exit Function before them tells the caller the move did not happen.
            MovePlayer = False

            ' Status must be 0 to 3. Throughout the module, 0 and 1 are treated as farm (messages
            ' say "farm") and 2 and 3 as pro.
            If intStatus < 0 Or intStatus > 3 Then
                GeneralError()
                Exit Function
            End If

            ' Day 100 is accepted besides 1–10. In the recovery projection below it counts as 99
            ' days of recovery.
            If intDay <> 100 Then
                If intDay < 1 Or intDay > 10 Then
                    GeneralError()
                    Exit Function
                End If
            End If

            ' Id 0 is a silent no-op that returns False without calling GeneralError.
            If intPlayer = 0 Then Exit Function

            ' Ids up to 10000 address udtPlayer directly; negative ids also take this branch and
            ' fail on the array index, which the Catch handles.
            If intPlayer <= 10000 Then


                If udtPlayer(intPlayer).booUse = False Then
                    GeneralError()
                    Exit Function
                End If

                With udtPlayer(intPlayer)

                    ' Projects condition forward by the lowest recovery rate for each day after
                    ' day 1. Example: condition 90 and rate 2 give 94 on day 3 (blocked) and 96 on
                    ' day 4 (allowed).
                    If .sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Then
                        MsgE("Day " & intDay & " - " & .strName & " is injured. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    ' A suspension blocks every day up to and including its value. Example: 3
                    ' blocks days 1–3 and allows day 4. The value 99 never blocks here.
                    If .intSuspension >= intDay And .intSuspension <> 99 Then
                        MsgE("Day " & intDay & " - " & .strName & " is suspended. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    ' A missing contract only blocks moves during the season; off-season moves
                    ' skip this check.
                    If .intContract = 0 And udtLeague.booOffSeason = False Then
                        MsgE("Day " & intDay & " - " & .strName & " doesn't have a contract. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    ' The overall cap applies to any farm target, even when the player is already
                    ' in the farm.
                    If intStatus <= 1 And Overall(intPlayer) > udtLeague.intMaxFarmOv Then
                        MsgE("Day " & intDay & " - " & .strName & "’s overall is too high to play in farm. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If intStatus <= 1 And .booCanPlayFarm = False Then
                        MsgE("Day " & intDay & " - " & .strName & " can’t play Farm. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If intStatus >= 2 And .booCanPlayPro = False Then
                        MsgE("Day " & intDay & " - " & .strName & " can’t play Pro. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    ' Both salary bounds look only at lngSalary(1).
                    If .lngSalary(1) < udtLeague.lngMinimumSalary Then
                        MsgE("Day " & intDay & " - " & .strName & "’s salary is too low. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If .lngSalary(1) > udtLeague.lngMaxSalary Then
                        MsgE("Day " & intDay & " - " & .strName & "’s salary is too high. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    ' Demotion-only rules apply when the status stored for this day is pro and the
                    ' target is farm. Moves within the same level (0↔1 or 2↔3) skip this whole
                    ' block.
                    If .intStatus(intDay) >= 2 And intStatus <= 1 Then


                        ' The trade-deadline rule only applies when the league option is switched
                        ' on.
                        If udtLeague.booSendToFarmMaxTrasactionDate = True And TradeDeadLine() = True Then
                            MsgE("Day " & intDay & " - " & .strName & " can’t  be moved to farm because trade deadline has passed!", MessageBoxIcon.Exclamation)
                            Exit Function
                        End If
                        ' A farm salary cap of 0 disables this check.
                        If udtLeague.lngFarmMaxSalary > 0 Then
                            If .lngSalary(1) > udtLeague.lngFarmMaxSalary Then
                                MsgE("Day " & intDay & " - " & .strName & "’s salary is too high to be sent down to the Farm!. Can’t be moved!", MessageBoxIcon.Exclamation)
                                Exit Function
                            End If
                        End If
                        If udtLeague.booPlayOffStarted = True And udtLeague.booProTeamEliminatedCannotSendPlayerstoFarm = True Then
                            If udtTeam(.intTeam).booPlayOffEliminated = True Then
                                MsgE("Day " & intDay & " - " & .strName & " can’t be sent down to the farm because the " & udtTeam(.intTeam).strName & " have been eliminated from the playoffs", MessageBoxIcon.Exclamation)
                                Exit Function
                            End If
                        End If

                        ' The waiver path runs only when WaiverCheckPlayer says waivers are needed
                        ' and the player is not already on them. Such a demotion is only possible
                        ' from day 1.
                        If WaiverCheckPlayer(intPlayer) = True And CheckAlreadyOnWaiver(intPlayer, False) = False Then
                            'make sure it's possible since there is lines position restrictions
                            If intDay = 1 Then
                                ' Asks only when booWarnMessage is set and the caller has not
                                ' suppressed the prompt. Any answer other than Yes cancels the
                                ' move and returns False. Without a prompt, the player goes
                                ' straight to waivers.
                                If booWarnMessage And booDoNotAskForWaiver = False Then
                                    intMsgBox = MsgQ("Do you want to send " & udtPlayer(intPlayer).strName & " on waivers?", MessageBoxIcon.Asterisk)
                                    If intMsgBox <> MsgBoxResult.Yes Then Exit Function
                                End If
                                ' After SendToWaiver, execution continues, so the demotion below
                                ' is still logged and the new status still applied.
                                SendToWaiver(udtPlayer(intPlayer).intTeam, intPlayer, True)
                            Else
                                MsgE("Day " & intDay & " - " & .strName & " can’t be sent down to the farm because he would need to go on waivers and that's only possible from Roster Day #1", MessageBoxIcon.Exclamation)
                                Exit Function
                            End If
                        End If
                        ' Only a day-1 demotion logs a transaction, clears lines with True and
                        ' resets the four streak counters. Demotions on later days only clear
                        ' lines with False.
                        If intDay = 1 Then
                            Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent down to farm.", LorneDor.TransactionType.SendToFarm)
                            WipePlayerFromTeamLines(.intTeam, intPlayer, intDay, True, WipePlayerFromTeamLinesType.Both)
                            udtPlayer(intPlayer).intGameInRowWithAGoal = 0
                            udtPlayer(intPlayer).intGameInRowWithAPoint = 0
                            udtPlayer(intPlayer).intGameInRowWithOutAGoal = 0
                            udtPlayer(intPlayer).intGameInRowWithOutAPoint = 0
                        Else
                            WipePlayerFromTeamLines(.intTeam, intPlayer, intDay, False, WipePlayerFromTeamLinesType.Both)
                        End If
                    End If

                    ' This reads the status still stored for the day, so it must run before
                    ' PlayerStatus changes it. A day-1 promotion mirrors the day-1 demotion
                    ' bookkeeping. Every other move, including the demotions handled above, goes
                    ' to the Else branch.
                    If intDay = 1 And .intStatus(intDay) <= 1 And intStatus >= 2 Then
                        Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent to pro.", LorneDor.TransactionType.SendToPro)
                        WipePlayerFromTeamLines(.intTeam, intPlayer, intDay, True, WipePlayerFromTeamLinesType.Both)
                        udtPlayer(intPlayer).intGameInRowWithAGoal = 0
                        udtPlayer(intPlayer).intGameInRowWithAPoint = 0
                        udtPlayer(intPlayer).intGameInRowWithOutAGoal = 0
                        udtPlayer(intPlayer).intGameInRowWithOutAPoint = 0
                    Else
                        WipePlayerFromTeamLines(.intTeam, intPlayer, intDay, False, WipePlayerFromTeamLinesType.Both)
                    End If

                    ' PlayerStatus comes last because every comparison above relies on the old
                    ' status.
                    PlayerStatus(intPlayer, intStatus, intDay)

                End With

                MovePlayer = True

            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then

                ' From here intPlayer is the goalie index; each call that expects a full id adds
                ' 10000 back.
                intPlayer = CShort(intPlayer - 10000)
                If udtGoaler(intPlayer).booUse = False Then
                    GeneralError()
                    Exit Function
                End If

                With udtGoaler(intPlayer)

                    If .sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Then
                        MsgE("Day " & intDay & " - " & .strName & " is injured. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If .intSuspension >= intDay And .intSuspension <> 99 Then
                        MsgE("Day " & intDay & " - " & .strName & " is suspended. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If .intContract = 0 And udtLeague.booOffSeason = False Then
                        MsgE("Day " & intDay & " - " & .strName & " doesn't have a contract. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    ' Goalies use their own farm overall cap, intMaxFarmOvGoaler, while Overall
                    ' still receives the full 10000-offset id.
                    If intStatus <= 1 And Overall(CShort(intPlayer + 10000)) > udtLeague.intMaxFarmOvGoaler Then
                        MsgE("Day " & intDay & " - " & .strName & " overall is too high to play to farm. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If intStatus <= 1 And .booCanPlayFarm = False Then
                        MsgE("Day " & intDay & " - " & .strName & " can’t play Farm. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If intStatus >= 2 And .booCanPlayPro = False Then
                        MsgE("Day " & intDay & " - " & .strName & " can’t play Pro. Can’t be moved!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If .lngSalary(1) < udtLeague.lngMinimumSalary Then
                        MsgE("Day " & intDay & " - " & .strName & "’s salary is too low!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    If .lngSalary(1) > udtLeague.lngMaxSalary Then
                        MsgE("Day " & intDay & " - " & .strName & "’s salary is too high!", MessageBoxIcon.Exclamation)
                        Exit Function
                    End If

                    ' The demotion rules and waiver handling match the skater branch, with the
                    ' goalie's full id passed to the waiver helpers.
                    If .intStatus(intDay) >= 2 And intStatus <= 1 Then
                        If udtLeague.booSendToFarmMaxTrasactionDate = True And TradeDeadLine() = True Then
                            MsgE("Day " & intDay & " - " & .strName & " can’t  be move to farm because trade deadline has passed!", MessageBoxIcon.Exclamation)
                            Exit Function
                        End If
                        If udtLeague.lngFarmMaxSalary > 0 Then
                            If .lngSalary(1) > udtLeague.lngFarmMaxSalary Then
                                MsgE("Day " & intDay & " - " & .strName & "’s salary is too high to be sent down to the Farm!. Can’t be moved!", MessageBoxIcon.Exclamation)
                                Exit Function
                            End If
                        End If
                        If udtLeague.booPlayOffStarted = True And udtLeague.booProTeamEliminatedCannotSendPlayerstoFarm = True Then
                            If udtTeam(.intTeam).booPlayOffEliminated = True Then
                                MsgE("Day " & intDay & " - " & .strName & " can’t  be sent down to the farm because the " & udtTeam(.intTeam).strName & " have been eliminated from the playoffs", MessageBoxIcon.Exclamation)
                                Exit Function
                            End If
                        End If

                        If WaiverCheckPlayer(CShort(intPlayer + 10000)) = True And CheckAlreadyOnWaiver(CShort(intPlayer + 10000), False) = False Then
                            If intDay = 1 Then
                                If booWarnMessage And booDoNotAskForWaiver = False Then
                                    intMsgBox = MsgQ("Do you want to send " & .strName & " on waivers?", MessageBoxIcon.Asterisk)
                                    If intMsgBox <> MsgBoxResult.Yes Then Exit Function
                                End If
                                SendToWaiver(udtGoaler(intPlayer).intTeam, CShort(intPlayer + 10000), True)
                            Else
                                MsgE("Day " & intDay & " - " & .strName & " can’t be sent down to the farm because he would need to go on waivers and that's only possible from Roster Day #1", MessageBoxIcon.Exclamation)
                                Exit Function
                            End If
                        End If

                    End If


                    ' Goalies always clear lines with False and reset no streak counters, unlike
                    ' the skater branch.
                    WipePlayerFromTeamLines(.intTeam, CShort(intPlayer + 10000), intDay, False, WipePlayerFromTeamLinesType.Both)

                    ' Both transaction checks read the old status for the day, so they must stay
                    ' ahead of PlayerStatus. Only day-1 moves across levels are logged.
                    If intDay = 1 And .intStatus(intDay) <= 1 And intStatus >= 2 Then
                        Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent to pro.", LorneDor.TransactionType.SendToPro)
                    End If

                    If intDay = 1 And .intStatus(intDay) >= 2 And intStatus <= 1 Then
                        Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent to farm.", LorneDor.TransactionType.SendToFarm)
                    End If

                    ' The status change is applied last, with the full goalie id.
                    PlayerStatus(CShort(intPlayer + 10000), intStatus, intDay)

                End With

                MovePlayer = True

            Else

                ' Only ids above 11000 reach here, because negative ids take the first branch.
                GeneralError()

            End If


        Catch ex As Exception
            ' Any exception goes to CatchError and the move reports failure. Changes already made,
            ' such as waivers or cleared lines, are not undone.
            CatchError(ex)
            MovePlayer = False
        End Try


    End Function
    ''' <summary>
    ''' This is a silent day-1-only version of the move. It returns without any message as soon as a
    ''' rule fails, never prompts, and never sends anyone to waivers. When all checks pass, it
    ''' writes intStatus(1) directly instead of calling PlayerStatus.
    ''' </summary>
    Public Sub VerifyMovePlayereDay1(ByVal intPlayer As Short, ByVal intStatus As Short)
        Try

            ' The same 0–3 status range as MovePlayer. Id 0 again returns quietly.
            If intStatus < 0 Or intStatus > 3 Then
                GeneralError()
                Exit Sub
            End If

            If intPlayer = 0 Then Exit Sub

            If intPlayer <= 10000 Then


                If udtPlayer(intPlayer).booUse = False Then
                    GeneralError()
                    Exit Sub
                End If

                With udtPlayer(intPlayer)

                    ' These checks are stricter than MovePlayer's: condition uses today's value
                    ' with no recovery projection, any suspension above 0 blocks (99 included),
                    ' and a missing contract blocks even in the off-season.
                    If .sngCondition < 95 Then Exit Sub

                    If .intSuspension > 0 Then Exit Sub

                    If .intContract = 0 Then Exit Sub

                    If intStatus <= 1 And Overall(intPlayer) > udtLeague.intMaxFarmOv Then Exit Sub

                    If intStatus <= 1 And .booCanPlayFarm = False Then Exit Sub

                    If intStatus >= 2 And .booCanPlayPro = False Then Exit Sub

                    If .lngSalary(1) < udtLeague.lngMinimumSalary Then Exit Sub

                    If .lngSalary(1) > udtLeague.lngMaxSalary Then Exit Sub

                    ' Demotion is judged only against the day-1 status.
                    If .intStatus(1) >= 2 And intStatus <= 1 Then


                        If udtLeague.booSendToFarmMaxTrasactionDate = True And TradeDeadLine() = True Then Exit Sub
                        If udtLeague.lngFarmMaxSalary > 0 Then
                            If .lngSalary(1) > udtLeague.lngFarmMaxSalary Then Exit Sub
                        End If
                        If udtLeague.booPlayOffStarted = True And udtLeague.booProTeamEliminatedCannotSendPlayerstoFarm = True Then
                            If udtTeam(.intTeam).booPlayOffEliminated = True Then Exit Sub
                        End If

                        ' Where MovePlayer would offer waivers, this version abandons the move.
                        If WaiverCheckPlayer(intPlayer) = True And CheckAlreadyOnWaiver(intPlayer, False) = False Then Exit Sub

                    End If

                    ' A promotion removes the player from the farm captain and assistant slots and
                    ' raises morale by 3. A demotion removes him from the pro captain and
                    ' assistant slots and lowers morale by 3. Each slot is reset to 0 only if it
                    ' holds this player.
                    If intStatus >= 2 Then

                        If udtTeam(.intTeam).udtFarm.intCaptain = intPlayer Then
                            udtTeam(.intTeam).udtFarm.intCaptain = 0
                        End If
                        If udtTeam(.intTeam).udtFarm.intAssistant(1) = intPlayer Then
                            udtTeam(.intTeam).udtFarm.intAssistant(1) = 0
                        End If
                        If udtTeam(.intTeam).udtFarm.intAssistant(2) = intPlayer Then
                            udtTeam(.intTeam).udtFarm.intAssistant(2) = 0
                        End If

                        MoralePlayer(intPlayer, 3)
                        Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent to pro.", LorneDor.TransactionType.SendToPro)
                    Else

                        If udtTeam(.intTeam).intCaptain = intPlayer Then
                            udtTeam(.intTeam).intCaptain = 0
                        End If
                        If udtTeam(.intTeam).intAssistant(1) = intPlayer Then
                            udtTeam(.intTeam).intAssistant(1) = 0
                        End If
                        If udtTeam(.intTeam).intAssistant(2) = intPlayer Then
                            udtTeam(.intTeam).intAssistant(2) = 0
                        End If

                        MoralePlayer(intPlayer, (-3))
                        Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent to farm.", LorneDor.TransactionType.SendToFarm)
                    End If
                    ' The streak counters are reset for both promotions and demotions.
                    .intGameInRowWithAGoal = 0
                    .intGameInRowWithAPoint = 0
                    .intGameInRowWithOutAGoal = 0
                    .intGameInRowWithOutAPoint = 0

                    ' Only day 1 is written; the statuses for days 2–10 stay as they were.
                    .intStatus(1) = intStatus

                End With

            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then

                ' The goalie index is recovered here, and Overall, the waiver helpers and
                ' MoralePlayer receive the id with 10000 added back.
                intPlayer = CShort(intPlayer - 10000)


                If udtGoaler(intPlayer).booUse = False Then
                    GeneralError()
                    Exit Sub
                End If

                With udtGoaler(intPlayer)

                    ' The goalie checks match the skater ones, using the goalie farm overall cap.
                    If .sngCondition < 95 Then Exit Sub

                    If .intSuspension > 0 Then Exit Sub

                    If .intContract = 0 Then Exit Sub

                    If intStatus <= 1 And Overall(CShort(intPlayer + 10000)) > udtLeague.intMaxFarmOvGoaler Then Exit Sub

                    If intStatus <= 1 And .booCanPlayFarm = False Then Exit Sub

                    If intStatus >= 2 And .booCanPlayPro = False Then Exit Sub

                    If .lngSalary(1) < udtLeague.lngMinimumSalary Then Exit Sub

                    If .lngSalary(1) > udtLeague.lngMaxSalary Then Exit Sub

                    If .intStatus(1) >= 2 And intStatus <= 1 Then
                        If udtLeague.booSendToFarmMaxTrasactionDate = True And TradeDeadLine() = True Then Exit Sub
                        If udtLeague.lngFarmMaxSalary > 0 Then
                            If .lngSalary(1) > udtLeague.lngFarmMaxSalary Then Exit Sub
                        End If
                        If udtLeague.booPlayOffStarted = True And udtLeague.booProTeamEliminatedCannotSendPlayerstoFarm = True Then
                            If udtTeam(.intTeam).booPlayOffEliminated = True Then Exit Sub
                        End If

                        If WaiverCheckPlayer(CShort(intPlayer + 10000)) = True And CheckAlreadyOnWaiver(CShort(intPlayer + 10000), False) = False Then Exit Sub

                    End If

                    ' Goalies get only the morale change and the transaction; no captaincy slots
                    ' or streak counters are touched.
                    If intStatus >= 2 Then
                        MoralePlayer(CShort(intPlayer + 10000), 3)
                        Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent to pro.", LorneDor.TransactionType.SendToPro)
                    Else
                        MoralePlayer(CShort(intPlayer + 10000), (-3))
                        Transaction(.strName & " of " & udtTeam(.intTeam).strName & " was sent to farm.", LorneDor.TransactionType.SendToFarm)
                    End If

                    ' The status write comes last, so an earlier exception leaves intStatus(1)
                    ' unchanged even if morale or a transaction was already recorded.
                    .intStatus(1) = intStatus

                End With

            Else

                GeneralError()

            End If


        Catch ex As Exception
            CatchError(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Describes a team's intDay-th unplayed game in the pro or farm schedule. Here intDay counts
    ''' remaining games; the day printed in the text is the game's own .intDay.
    ''' </summary>
    Public Function NextGameWording(ByVal intTeam As Short, ByVal booPro As Boolean, ByVal intDay As Short) As String

        Dim intCount, intGameCount As Short

        Try

            ' This default is returned when the schedule isn't built, when the team has fewer
            ' unplayed games than intDay, or when intDay is below 1. An empty string is returned
            ' only after an exception.
            NextGameWording = "Next Day Information Unavailable"

            ' The team must be in the range 1–100 and marked in use.
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError()
                Exit Function
            Else
                If udtTeam(intTeam).booUse = False Then
                    GeneralError()
                    Exit Function
                End If
            End If

            If booPro = True Then
                If udtLeague.booProScheduleDone = False Then Exit Function
                ' Scans all 5000 slots in array order, so "next" follows slot order. Example: for
                ' intDay 3, the first two matching unplayed games raise intGameCount to 2, and the
                ' third satisfies 2+1=3 and is described.
                For intCount = 1 To 5000
                    With udtProSchedule(intCount)
                        If .booUse = True AndAlso .booPlay = False AndAlso _
                                (.intHomeTeam = intTeam Or .intVisitorTeam = intTeam) Then
                            ' intGameCount only grows on non-target games, so after a match the
                            ' function always exits.
                            If intGameCount + 1 = intDay Then
                                If .intHomeTeam = intTeam Then
                                    NextGameWording = "For home game " & .intNumber & " on day " & .intDay & " against " & udtTeam(.intVisitorTeam).strName
                                    Exit Function
                                ElseIf .intVisitorTeam = intTeam Then
                                    NextGameWording = "On the road game " & .intNumber & " on day " & .intDay & " against " & udtTeam(.intHomeTeam).strName
                                    Exit Function
                                End If
                            Else
                                intGameCount += 1S
                            End If
                        End If
                    End With
                Next intCount
            Else
                ' The farm schedule works the same way but names opponents by their farm club
                ' name, udtFarm.strName.
                If udtLeague.booFarmScheduleDone = False Then Exit Function
                For intCount = 1 To 5000
                    With udtFarmSchedule(intCount)
                        If .booUse = True AndAlso .booPlay = False AndAlso _
                                (.intHomeTeam = intTeam Or .intVisitorTeam = intTeam) Then
                            If intGameCount + 1 = intDay Then
                                If .intHomeTeam = intTeam Then
                                    NextGameWording = "For home game " & .intNumber & " on day " & .intDay & " against " & udtTeam(.intVisitorTeam).udtFarm.strName
                                    Exit Function
                                ElseIf .intVisitorTeam = intTeam Then
                                    NextGameWording = "On the road game " & .intNumber & " on day " & .intDay & " against " & udtTeam(.intHomeTeam).udtFarm.strName
                                    Exit Function
                                End If
                            Else
                                intGameCount += 1S
                            End If
                        End If
                    End With
                Next intCount
            End If


        Catch ex As Exception
            CatchError(ex)
            ' Callers can tell an error (empty string) from "no game found" (the default text).
            NextGameWording = ""
        End Try


    End Function
    ''' <summary>
    ''' Returns the slot (1–1000) of the first used next-year free-agent entry whose intPlayerNumber
    ''' equals intPlayer, or 0 when there is none.
    ''' </summary>
    Public Function NextYearFreeAgentsCheckIfPlayerAlreadySign(ByVal intPlayer As Short) As Short

        Dim intCount As Short

        Try

            For intCount = 1 To 1000
                With udtLeague.udtNextYearFreeAgents(intCount)
                    ' The first match wins, so a later duplicate entry for the same player is
                    ' never returned.
                    If .booUse = True And .intPlayerNumber = intPlayer Then
                        NextYearFreeAgentsCheckIfPlayerAlreadySign = intCount
                        Exit Function
                    End If
                End With
            Next intCount

            NextYearFreeAgentsCheckIfPlayerAlreadySign = 0

        Catch ex As Exception
            CatchError(ex)
            ' 0 means both "not found" and "error", so the result alone can't tell them apart.
            NextYearFreeAgentsCheckIfPlayerAlreadySign = 0
        End Try

    End Function
    ''' <summary>
    ''' Counts everyone in use on intTeam with a contract above 0, skaters and goalies together.
    ''' Farm and pro status are not checked. Example: 20 signed skaters, 2 signed goalies and 1
    ''' unsigned skater give 22.
    ''' </summary>
    Public Function NumberOfPlayerinTeam(ByVal intTeam As Short) As Short

        Dim intCount As Short

        Try

            NumberOfPlayerinTeam = 0
            ' The two loops cover the same pools as the id scheme: skaters 1–10000 and goalies
            ' 1–1000.
            For intCount = 1 To 10000
                If udtPlayer(intCount).booUse = True AndAlso _
                        udtPlayer(intCount).intTeam = intTeam And _
                        udtPlayer(intCount).intContract > 0 Then
                    NumberOfPlayerinTeam += 1S
                End If
            Next intCount

            For intCount = 1 To 1000
                If udtGoaler(intCount).booUse = True AndAlso _
                        udtGoaler(intCount).intTeam = intTeam And _
                        udtGoaler(intCount).intContract > 0 Then
                    NumberOfPlayerinTeam += 1S
                End If
            Next intCount


        Catch ex As Exception
            CatchError(ex)
            ' An error returns 0, the same value as an empty team.
            NumberOfPlayerinTeam = 0
        End Try

    End Function


End Module
