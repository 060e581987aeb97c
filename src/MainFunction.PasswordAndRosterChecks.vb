Option Strict On
Option Explicit On

Partial Module MainFunction
#Region "Password and Verification"
    ''' <summary>
    ''' Guards team actions behind a password and checks a team's pro and farm rosters for a given
    ''' day, correcting players who break the rules along the way. CheckRosterFull resets the shared
    ''' intGlobalTemp flag and then always runs CheckProRoster followed by CheckFarmRoster. Each
    ''' roster check sets that flag to 1 whenever it calls PlayerStatus and WipePlayerFromTeamLines
    ''' to move a player. Both checks walk player slots 1 to 10000 and goalie slots 1 to 1000, pass
    ''' goalies on as i + 10000, and read intStatus(intDay). Statuses 2 and up belong to the pro
    ''' side and 0 and 1 to the farm, with 3 and 1 counted as dressed. The resulting counts are
    ''' tested against league limits, errors are gathered into one text for the transaction log or a
    ''' message box, and the salary cap is checked last if requested.
    ''' </summary>
    Public Function CheckPassword(intTeam As Short) As Boolean
        Dim strInputPassword As String

        Try
            ' When FullSTHS is set the whole check is skipped and access is granted without a
            ' prompt.
            If FullSTHS Then Return True
            ' udtTeam is only read for ids 1 to 100, so an out-of-range id reports GeneralError
            ' and fails before any array access.
            If intTeam < 1 Or intTeam > 100 Then GeneralError() : Return False
            ' A team with no stored password passes straight to the Else branch and is granted
            ' access without a prompt.
            If udtTeam(intTeam).strPassword <> "" Then
                strInputPassword = InputBox("Password Required!",
                                            My.Application.Info.ProductName)
                ' InputBox returns an empty string when the user enters nothing or cancels, so
                ' both cases fail quietly without the "incorrect" message.
                If Len(strInputPassword) = 0 Then Return False
                ' The typed text is hashed with SHA1 through HashString and compared with the
                ' stored value. A match therefore requires strPassword to hold text in the same
                ' form that HashString produces, and StrComp returns 0 on a match.
                If StrComp(HashString(strInputPassword, HashType.SHA1), udtTeam(intTeam).strPassword) = 0 Then
                    ' Assigning to the function name sets the return value and lets execution fall
                    ' through to End Function.
                    CheckPassword = True
                Else
                    MsgE("Password is incorrect!", MessageBoxIcon.Exclamation) : Return False
                End If
            Else
                CheckPassword = True
            End If
        Catch ex As Exception
            ' Any exception is reported through CatchError and counted as a refused password.
            CatchError(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when both the pro check and the farm check pass. The two checks are
    ''' separate statements, so the farm check and its corrections still run after the pro check
    ''' fails. The farm check always gets booCheckCap = False, so the salary cap is checked at most
    ''' once, through the pro check.
    ''' </summary>
    Public Function CheckRosterFull(intTeam As Short, intDay As Short, Optional booVerboseTransaction As Boolean = False, Optional booCheckCap As Boolean = True,
                                    Optional booVerbose As Boolean = False) As Boolean
        Try
            CheckRosterFull = True
            ' intGlobalTemp is reset before the checks so that, afterwards, 1 means at least one
            ' player was corrected by either check on this call.
            intGlobalTemp = 0
            If CheckProRoster(intTeam, intDay, booVerboseTransaction, booCheckCap, booVerbose) = False Then CheckRosterFull = False
            If CheckFarmRoster(intTeam, intDay, booVerboseTransaction, False, booVerbose) = False Then CheckRosterFull = False
        Catch ex As Exception
            CatchError(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Validates the pro roster for intDay. Eligible dressed players are counted by position,
    ''' dressed goalies separately, and eligible status-2 players are added to intTotal. Players who
    ''' may not play pro, are unfit or suspended, lack a contract, or have a salary outside league
    ''' bounds are corrected on the spot. Only the count checks at the end turn the result False;
    ''' per-player corrections just add messages and set intGlobalTemp.
    ''' </summary>
    Public Function CheckProRoster(intTeam As Short, intDay As Short, Optional booVerboseTransaction As Boolean = False, Optional booCheckCap As Boolean = True,
                                   Optional booVerbose As Boolean = False) As Boolean
        Try
            Dim strError As String = ""
            Dim intGoalie As Integer, intC As Integer, intLW As Integer, intRW As Integer, intD As Integer, intF As Integer, intPlayer As Integer, intTotal As Integer
            Dim i As Short

            'check the team status above 0, udtTeam doesn't return value for index below 1
            If intTeam < 1 Or intTeam > 100 Then GeneralError() : Return False
            ' A team slot that is not in use is treated as an error, the same way an out-of-range
            ' id is.
            If udtTeam(intTeam).booUse = False Then GeneralError() : Return False

            ' The result starts True and is only turned False by the minimum and maximum checks
            ' after both loops, so a roster whose only problems were corrected players still
            ' passes.
            CheckProRoster = True
            'PLAYER
            For i = 1 To 10000
                ' i is a Short. 10000 and the goalie ids up to 11000 both fit in its range, so the
                ' CShort conversions below cannot overflow.
                If udtPlayer(i).booUse = True And udtPlayer(i).intTeam = intTeam Then
                    'pga jouer, blessé ou suspendu
                    If udtPlayer(i).intStatus(intDay) >= 2 Then
                        ' A player on the pro side who may not play pro is sent to status 1, the
                        ' value CheckFarmRoster counts as dressed farm. The checks that follow
                        ' re-read intStatus(intDay), so they see whatever status PlayerStatus
                        ' left.
                        If udtPlayer(i).booCanPlayPro = False Then
                            strError += udtPlayer(i).strName & " is not allow to play pro!" & Environment.NewLine
                            PlayerStatus(CShort(i), 1, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        If udtPlayer(i).intStatus(intDay) = 3 Then
                            ' A dressed player counts only if he is fit enough, his suspension is
                            ' over and he has a contract. Fitness is the current condition plus
                            ' the lowest recovery rate for each day before intDay. Example:
                            ' condition 91, rate 2, day 3 gives 91 + 2 × 2 = 95, which passes.
                            ' Suspension 2 on day 3 gives -1 and passes, but suspension 3 gives 0
                            ' and fails.
                            If udtPlayer(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtPlayer(i).intSuspension - intDay) < 0 And udtPlayer(i).intContract > 0 Then
                                ' A player with several positions counts toward each of them, but
                                ' only once toward intF and intPlayer. Example: booPos(1) and
                                ' booPos(2) both set add 1 to intC, intLW, intF and intPlayer.
                                If udtPlayer(i).booPos(1) Then intC += 1
                                If udtPlayer(i).booPos(2) Then intLW += 1
                                If udtPlayer(i).booPos(3) Then intRW += 1
                                If udtPlayer(i).booPos(1) Or udtPlayer(i).booPos(2) Or udtPlayer(i).booPos(3) Then intF += 1
                                If udtPlayer(i).booPos(4) = True Then intD += 1
                                intPlayer += 1
                            Else
                                strError += udtPlayer(i).strName & " is injured or suspended or has no contract but he's on Pro Team!" & Environment.NewLine
                                PlayerStatus(CShort(i), 2, 100)
                                ' This correction passes intDay to WipePlayerFromTeamLines, while
                                ' every other correction in these loops passes 100.
                                WipePlayerFromTeamLines(intTeam, CShort(i), intDay, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            ' The salary bounds use lngSalary(1) and run for every status-3
                            ' player, whether or not he passed the fitness test, so one player can
                            ' collect several messages.
                            If udtPlayer(i).lngSalary(1) < udtLeague.lngMinimumSalary Then
                                strError += udtPlayer(i).strName & " salary is too low!" & Environment.NewLine
                                PlayerStatus(CShort(i), 2, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            If udtPlayer(i).lngSalary(1) > udtLeague.lngMaxSalary Then
                                strError += udtPlayer(i).strName & " salary is too high!" & Environment.NewLine
                                PlayerStatus(CShort(i), 2, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                        End If
                        'calcul du nombre total de joueur
                        If udtPlayer(i).intStatus(intDay) = 2 Then
                            ' Eligible status-2 players are not dressed, but they still count
                            ' toward the overall roster limit tested after the loops.
                            If udtPlayer(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtPlayer(i).intSuspension - intDay) < 0 And udtPlayer(i).intContract > 0 Then
                                intTotal += 1
                            End If
                        End If
                    End If
                End If
            Next i

            'GOALIE
            For i = 1 To 1000
                ' The goalie loop uses the same rules as the player loop. Goalies are passed to
                ' PlayerStatus and WipePlayerFromTeamLines as i + 10000 so they do not clash with
                ' player ids 1 to 10000.
                If udtGoaler(i).booUse = True And udtGoaler(i).intTeam = intTeam Then
                    'pga jouer, blessé ou suspendu
                    If udtGoaler(i).intStatus(intDay) >= 2 Then
                        If udtGoaler(i).booCanPlayPro = False Then
                            strError += udtGoaler(i).strName & " is not allow to play pro!" & Environment.NewLine
                            PlayerStatus(CShort(i + 10000), 1, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        If udtGoaler(i).intStatus(intDay) = 3 Then
                            If udtGoaler(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtGoaler(i).intSuspension - intDay) < 0 And udtGoaler(i).intContract > 0 Then
                                ' Dressed goalies go only into intGoalie, never intPlayer, so the
                                ' skater minimum of 18 must be met without them.
                                intGoalie += 1
                            Else
                                strError += udtGoaler(i).strName & " is injured or suspended or has no contract but he's on Pro Team!" &
                                            Environment.NewLine
                                PlayerStatus(CShort(i + 10000), 2, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i + 10000), intDay, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            If udtGoaler(i).lngSalary(1) < udtLeague.lngMinimumSalary Then
                                strError += udtGoaler(i).strName & " salary is too low!" & Environment.NewLine
                                PlayerStatus(CShort(i + 10000), 2, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            If udtGoaler(i).lngSalary(1) > udtLeague.lngMaxSalary Then
                                strError += udtGoaler(i).strName & " salary is too high!" & Environment.NewLine
                                PlayerStatus(CShort(i + 10000), 2, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                        End If
                        'calcul du nombre total de joueur
                        If udtGoaler(i).intStatus(intDay) = 2 Then
                            If udtGoaler(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtGoaler(i).intSuspension - intDay) < 0 And udtGoaler(i).intContract > 0 Then
                                ' Eligible non-dressed goalies share intTotal with skaters, so
                                ' both count toward the same roster limit.
                                intTotal += 1
                            End If
                        End If
                    End If
                End If
            Next i

            'check si assez joueur/goalie par position
            If intC < udtLeague.intProMinC Then strError += "Not enough Centers available in Pro Team! " & intC & " Dressed. " & udtLeague.intProMinC & " Required." & Environment.NewLine : CheckProRoster = False
            ' Each count check appends its own message and sets the result to False without
            ' stopping, so every shortfall and excess is reported together. Position minimums come
            ' from udtLeague.
            If intLW < udtLeague.intProMinLW Then strError += "Not enough Left Wings available in Pro Team! " & intLW & " Dressed. " & udtLeague.intProMinLW & " Required." & Environment.NewLine : CheckProRoster = False
            If intRW < udtLeague.intProMinRW Then strError += "Not enough Right Wings available in Pro Team! " & intRW & " Dressed. " & udtLeague.intProMinRW & " Required." & Environment.NewLine : CheckProRoster = False
            If intF < udtLeague.intProMinForward Then strError += "Not enough Forward available in Pro Team! " & intF & " Dressed. " & udtLeague.intProMinForward & " Required." & Environment.NewLine : CheckProRoster = False
            If intD < udtLeague.intProMinD Then strError += "Not enough Defenseman available in Pro Team! " & intD & " Dressed. " & udtLeague.intProMinD & " Required." & Environment.NewLine : CheckProRoster = False
            ' The minimums of 2 goalies and 18 skaters are fixed here, while the matching maximums
            ' come from intProGoalerInGame and intProPlayerInGame.
            If intGoalie < 2 Then strError += "Not enough Goalie available in Pro Team! " & intGoalie & " Dressed. " & 2 & " Required." & Environment.NewLine : CheckProRoster = False
            If intPlayer < 18 Then strError += "Not enough Players available in Pro Team! " & intPlayer & " Dressed. " & 18 & " Required." & Environment.NewLine : CheckProRoster = False
            If intGoalie > udtLeague.intProGoalerInGame Then strError += "Too many Goalie available in Pro Team! " & intGoalie & " Dressed. Maximum is " & udtLeague.intProGoalerInGame & "." & Environment.NewLine : CheckProRoster = False
            If intPlayer > udtLeague.intProPlayerInGame Then strError += "Too many Players available in Pro Team! " & intPlayer & " Dressed. Maximum is " & udtLeague.intProPlayerInGame & "." & Environment.NewLine : CheckProRoster = False
            ' The roster limit covers dressed and eligible non-dressed players. Example: 20
            ' skaters, 2 goalies and 5 others give 27, which fails if intProPlayerLimit is 26.
            If intTotal + intPlayer + intGoalie > udtLeague.intProPlayerLimit Then strError += "Maximum Players Limit Reached in Pro Team!" & Environment.NewLine : CheckProRoster = False

            ' The transaction log gets the errors with a short team prefix, while the message box
            ' gets a header line first. After this block, when booCheckCap is set, a failed
            ' CheckSalaryCap returns False only if booStopSimulationOnErrorPayroll is on;
            ' otherwise the roster result stands.
            If strError <> "" Then
                strError += "Some errors will be automatically fixed." & Environment.NewLine
                If booVerboseTransaction Then Transaction(udtTeam(intTeam).strName & " roster errors : " & strError, TransactionType.RosterLineError)
                strError = udtTeam(intTeam).strName & " Roster Error : " & Environment.NewLine & strError
                If booVerbose Then MsgE(strError, MessageBoxIcon.Exclamation)
            End If

            'CHECK SALARY IF NEED TO BE CHECKED
            If booCheckCap Then If CheckSalaryCap(intTeam, booVerbose, False) = False Then If udtLeague.booStopSimulationOnErrorPayroll = True Then Return False
        Catch ex As Exception
            ' Any exception is reported and the roster is treated as failing.
            CatchError(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Farm counterpart of CheckProRoster. It works on statuses 0 and 1: status 1 is counted as
    ''' dressed, eligible status 0 goes to intTotal, and every status 2 or higher is tallied in
    ''' intNotInFarm. Players too strong, too costly or barred from the farm are moved to status 2.
    ''' Unfit or unsigned dressed farm players, and those outside salary bounds, are moved to status
    ''' 0.
    ''' </summary>
    Public Function CheckFarmRoster(intTeam As Short, intDay As Short, Optional booVerboseTransaction As Boolean = False, Optional booCheckCap As Boolean = True,
                                    Optional booVerbose As Boolean = False) As Boolean
        Try
            Dim strError As String = ""
            Dim intGoalie As Integer, intC As Integer, intLW As Integer, intRW As Integer, intD As Integer, intF As Integer, intPlayer As Integer, intTotal As Integer,
                intNotInFarm As Integer
            Dim i As Short

            'check the team status above 0, udtTeam doesn't return value for index below 1
            If intTeam < 1 Or intTeam > 100 Then GeneralError() : Return False
            If udtTeam(intTeam).booUse = False Then GeneralError() : Return False

            CheckFarmRoster = True
            'PLAYER
            For i = 1 To 10000
                If udtPlayer(i).booUse = True And udtPlayer(i).intTeam = intTeam Then
                    'pga jouer, blessé ou suspendu
                    If udtPlayer(i).intStatus(intDay) < 2 Then
                        ' Skaters are passed to Overall by their own index, while goalies below
                        ' use i + 10000 and a separate league limit.
                        If Overall(i) > udtLeague.intMaxFarmOv Then
                            strError += udtPlayer(i).strName & "'s overall is too high to be in farm!" & Environment.NewLine
                            PlayerStatus(CShort(i), 2, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        ' The farm salary ceiling applies only when lngFarmMaxSalary is positive.
                        ' A value of 0 turns this check off.
                        If udtPlayer(i).lngSalary(1) > udtLeague.lngFarmMaxSalary And udtLeague.lngFarmMaxSalary > 0 Then
                            strError += udtPlayer(i).strName & "'s salary is too high to be in farm!" & Environment.NewLine
                            PlayerStatus(CShort(i), 2, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        If udtPlayer(i).booCanPlayFarm = False Then
                            strError += udtPlayer(i).strName & " is not allow to play Farm!" & Environment.NewLine
                            PlayerStatus(CShort(i), 2, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        ' Same fitness, suspension and contract test as the pro side, applied to
                        ' status-1 players. Passing players are counted by position in the same
                        ' way.
                        If udtPlayer(i).intStatus(intDay) = 1 Then
                            If udtPlayer(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtPlayer(i).intSuspension - intDay) < 0 And udtPlayer(i).intContract > 0 Then
                                If udtPlayer(i).booPos(1) Then intC += 1
                                If udtPlayer(i).booPos(2) Then intLW += 1
                                If udtPlayer(i).booPos(3) Then intRW += 1
                                If udtPlayer(i).booPos(1) Or udtPlayer(i).booPos(2) Or udtPlayer(i).booPos(3) Then intF += 1
                                If udtPlayer(i).booPos(4) = True Then intD += 1
                                intPlayer += 1
                            Else
                                strError += udtPlayer(i).strName & " is injured or suspended or has no contract but he's on farm Team!" & Environment.NewLine
                                ' A failing dressed farm player goes to status 0, unlike the pro
                                ' side, which uses 2.
                                PlayerStatus(CShort(i), 0, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i), intDay, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            If udtPlayer(i).lngSalary(1) < udtLeague.lngMinimumSalary Then
                                strError += udtPlayer(i).strName & "'s salary is too low!" & Environment.NewLine
                                PlayerStatus(CShort(i), 0, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            If udtPlayer(i).lngSalary(1) > udtLeague.lngMaxSalary Then
                                strError += udtPlayer(i).strName & "'s salary is too high!" & Environment.NewLine
                                PlayerStatus(CShort(i), 0, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                        End If
                        'calcul du nombre total de joueur
                        If udtPlayer(i).intStatus(intDay) = 0 Then
                            ' Eligible status-0 players count only toward the farm roster limit.
                            If udtPlayer(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtPlayer(i).intSuspension - intDay) < 0 And udtPlayer(i).intContract > 0 Then
                                intTotal += 1
                            End If
                        End If
                    Else
                        'if not in farm condition
                        intNotInFarm += 1
                    End If
                End If
            Next i

            'GOALIE
            For i = 1 To 1000
                ' Goalie farm checks mirror the skater ones, with intMaxFarmOvGoaler in place of
                ' intMaxFarmOv and ids offset by 10000.
                If udtGoaler(i).booUse = True And udtGoaler(i).intTeam = intTeam Then
                    'pga jouer, blessé ou suspendu
                    If udtGoaler(i).intStatus(intDay) < 2 Then
                        If Overall(CShort(i + 10000)) > udtLeague.intMaxFarmOvGoaler Then
                            strError += udtGoaler(i).strName & "'s Overall is too high to be in farm!" & Environment.NewLine
                            PlayerStatus(CShort(i + 10000), 2, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        If udtGoaler(i).lngSalary(1) > udtLeague.lngFarmMaxSalary And udtLeague.lngFarmMaxSalary > 0 Then
                            strError += udtGoaler(i).strName & "'s salary is too high to be in farm!" & Environment.NewLine
                            PlayerStatus(CShort(i + 10000), 2, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        If udtGoaler(i).booCanPlayFarm = False Then
                            strError += udtGoaler(i).strName & " is not allow to play farm!" & Environment.NewLine
                            PlayerStatus(CShort(i + 10000), 2, 100)
                            WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                            intGlobalTemp = 1
                        End If
                        If udtGoaler(i).intStatus(intDay) = 1 Then
                            If udtGoaler(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtGoaler(i).intSuspension - intDay) < 0 And udtGoaler(i).intContract > 0 Then
                                ' Dressed farm goalies are counted only in intGoalie.
                                intGoalie += 1
                            Else
                                strError += udtGoaler(i).strName & " is injured or suspended or has no contract but he's on farm Team!" &
                                            Environment.NewLine
                                PlayerStatus(CShort(i + 10000), 0, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i + 10000), intDay, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            If udtGoaler(i).lngSalary(1) < udtLeague.lngMinimumSalary Then
                                strError += udtGoaler(i).strName & "'s salary is too low!" & Environment.NewLine
                                PlayerStatus(CShort(i + 10000), 0, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                            If udtGoaler(i).lngSalary(1) > udtLeague.lngMaxSalary Then
                                strError += udtGoaler(i).strName & "'s salary is too high!" & Environment.NewLine
                                PlayerStatus(CShort(i + 10000), 0, 100)
                                WipePlayerFromTeamLines(intTeam, CShort(i + 10000), 100, False, WipePlayerFromTeamLinesType.Both)
                                intGlobalTemp = 1
                            End If
                        End If
                        'calcul du nombre total de joueur
                        If udtGoaler(i).intStatus(intDay) = 0 Then
                            If udtGoaler(i).sngCondition + (sngLowestRecoveryRate * (intDay - 1)) >= 95 And (udtGoaler(i).intSuspension - intDay) < 0 And udtGoaler(i).intContract > 0 Then
                                ' Eligible status-0 goalies join skaters in intTotal for the farm
                                ' roster limit.
                                intTotal += 1
                            End If
                        End If
                    Else
                        'if not in farm condition
                        intNotInFarm += 1
                    End If
                End If
            Next i

            ' The full set of farm minimums and maximums applies only when the league or this
            ' team's farm has booFullFarm set. Otherwise only the skater cap below is checked.
            If udtLeague.booFullFarm = True Or udtTeam(intTeam).udtFarm.booFullFarm = True Then
                If intC < udtLeague.intFarmMinC Then strError += "Not enough Centers available in Farm Team! " & intC & " Dressed. " & udtLeague.intFarmMinC & " Required." & Environment.NewLine : CheckFarmRoster = False
                If intLW < udtLeague.intFarmMinLW Then strError += "Not enough Left Wings available in Farm Team! " & intLW & " Dressed. " & udtLeague.intFarmMinLW & " Required." & Environment.NewLine : CheckFarmRoster = False
                If intRW < udtLeague.intFarmMinRW Then strError += "Not enough Right Wings available in Farm Team! " & intRW & " Dressed. " & udtLeague.intFarmMinRW & " Required." & Environment.NewLine : CheckFarmRoster = False
                If intF < udtLeague.intFarmMinForward Then strError += "Not enough Forward available in Farm Team! " & intF & " Dressed. " & udtLeague.intFarmMinForward & " Required." & Environment.NewLine : CheckFarmRoster = False
                If intD < udtLeague.intFarmMinD Then strError += "Not enough Defenseman available in Farm Team! " & intD & " Dressed. " & udtLeague.intFarmMinD & " Required." & Environment.NewLine : CheckFarmRoster = False
                If intGoalie < 2 Then strError += "Not enough Goalie available in Farm Team! " & intGoalie & " Dressed. " & 2 & " Required." & Environment.NewLine : CheckFarmRoster = False
                If intPlayer < 18 Then strError += "Not enough Players available in Farm Team! " & intPlayer & " Dressed. " & 18 & " Required." & Environment.NewLine : CheckFarmRoster = False
                If intGoalie > udtLeague.intFarmGoalerInGame Then strError += "Too many Goalie available in Farm Team! " & intGoalie & " Dressed. " & udtLeague.intFarmGoalerInGame & " Maximum." & Environment.NewLine : CheckFarmRoster = False
                If intPlayer > udtLeague.intFarmPlayerInGame Then strError += "Too many Players available in Farm Team! " & intPlayer & " Dressed. Maximum is " & udtLeague.intFarmPlayerInGame & "." & Environment.NewLine : CheckFarmRoster = False
                If intTotal + intPlayer + intGoalie > udtLeague.intFarmPlayerLimit Then strError += "Maximum Players Limit Reached in Farm Team!" & Environment.NewLine : CheckFarmRoster = False
            Else
                ' Without full farm rules the dressed-skater cap is one less than
                ' intFarmPlayerInGame. Example: 20 allows at most 19, so 20 dressed fails.
                If intPlayer > (udtLeague.intFarmPlayerInGame - 1) Then strError += "Too many Players available in Farm Team! " & intPlayer & " Dressed. Maximum is " & (udtLeague.intFarmPlayerInGame - 1) & "." & Environment.NewLine : CheckFarmRoster = False
            End If

            ' intNotInFarm counts every pro-side player and goalie, fit or not. Fewer than 20
            ' fails the farm check with a Pro Team message, even when the farm counts themselves
            ' pass.
            If intNotInFarm < 20 Then strError += "Not enough Players available in Pro Team! " & intNotInFarm & " Dressed. 20 Required." & Environment.NewLine : CheckFarmRoster = False

            ' Errors are labelled with the farm team's name rather than the parent team's.
            If strError <> "" Then
                strError += "Some errors will be automatically fixed." & Environment.NewLine
                If booVerboseTransaction Then Transaction(udtTeam(intTeam).udtFarm.strName & " roster errors : " & strError, TransactionType.RosterLineError)
                strError = udtTeam(intTeam).udtFarm.strName & " Roster Error : " & Environment.NewLine & strError
                If booVerbose Then MsgE(strError, MessageBoxIcon.Exclamation)
            End If

            'CHECK SALARY IF NEED TO BE CHECKED
            If booCheckCap Then If CheckSalaryCap(intTeam, booVerbose, False) = False Then If udtLeague.booStopSimulationOnErrorPayroll = True Then Return False
        Catch ex As Exception
            ' Any exception is reported and the farm roster is treated as failing.
            CatchError(ex)
            Return False
        End Try
    End Function

#End Region

End Module
