' Sets a farm team's game-day lineup automatically and provides several league helpers that work
' on the module's shared team, player, goalie, coach and league arrays. AutoRosterFarmOnly ranks
' eligible skaters, then goalies, by Overall in the shared intPlace/intPlaceNum arrays and sets
' each one's status for the day through PlayerStatus. It projects condition with
' sngLowestRecoveryRate, so CalculateLowestRecoveryRate must run first. The salary helpers fill
' lngSalary(0) with the contract average. Across these helpers, IDs 1 to 10000 are skaters and IDs
' above 10000 (offset by 10000) are goalies.
Option Explicit On
Imports System.Math

Partial Module MainFunction
    ''' <summary>
    ''' Dresses the best eligible skaters while meeting the farm position minimums, then the best
    ''' goalies. Players who are not picked but were marked 1 for intDay are set back to 0. If full
    ''' farm is on and too few players qualify, it stops early; only the status changes already made
    ''' during the scan remain.
    ''' </summary>
    Public Sub AutoRosterFarmOnly(ByVal intTeam As Short, ByVal intDay As Short, ByVal booVerbose As Boolean)
        Try
            If (intTeam < 1) Or (intTeam > 100) Then GeneralError() : Exit Sub
            If (udtTeam(intTeam).booUse = False) Then GeneralError() : Exit Sub

            Dim booNotEnoughPosition As Boolean
            Dim booNotEnoughForward, booDefenderBelowMin As Boolean
            Dim i, j As Short
            Dim intPlayerNumberInPosition(5) As Integer
            Dim intFarmPool As Integer
            Dim intPlayerInTeam As Integer
            Dim intGoaler As Integer
            Dim strAutoRosterFailNews As String = ""
            Dim intFarmAvailableDay As Short = udtLeague.intFarmScheduleTotalDay - udtLeague.intNextDay + 1
            If (intFarmAvailableDay < 0) Then intFarmAvailableDay = 0

            ' intPlace holds player IDs and intPlaceNum holds their Overall values; both are
            ' reused for goalies further down.
            ResetPlaceArray()
            ' Number of skaters to dress: one fewer than intFarmPlayerInGame, or all of them under
            ' full farm. For example, with 20 in game this gives 19, or 20 with full farm.
            intGoaler = udtLeague.intFarmPlayerInGame - 1
            If (udtLeague.booFullFarm = True) Or (udtTeam(intTeam).udtFarm.booFullFarm = True) Then intGoaler = intGoaler + 1

            intPlayerInTeam = 0
            intFarmPool = 0
            For i = 1 To 10000
                If (udtPlayer(i).booUse = True) And (udtPlayer(i).intTeam = intTeam) And (udtPlayer(i).intStatus(intDay) < 2) Then
                    ' Condition is projected to intDay with the slowest recovery rate. For
                    ' example, condition 90 with rate 2.5 on day 3 gives 90 + 2.5 * 2 = 95, which
                    ' qualifies. The suspension must also end before intDay, and the first-year
                    ' salary must lie within the league range.
                    If (udtPlayer(i).sngCondition + sngLowestRecoveryRate * (intDay - 1) >= 95) And (udtPlayer(i).intSuspension - intDay < 0) And (udtPlayer(i).intContract > 0) And (udtPlayer(i).lngSalary(1) >= udtLeague.lngMinimumSalary) And (udtPlayer(i).lngSalary(1) <= udtLeague.lngMaxSalary) Then
                        If (udtPlayer(i).booPos(1) = True) Then intPlayerNumberInPosition(1) = intPlayerNumberInPosition(1) + 1
                        If (udtPlayer(i).booPos(2) = True) Then intPlayerNumberInPosition(2) = intPlayerNumberInPosition(2) + 1
                        If (udtPlayer(i).booPos(3) = True) Then intPlayerNumberInPosition(3) = intPlayerNumberInPosition(3) + 1
                        If (udtPlayer(i).booPos(4) = True) Then intPlayerNumberInPosition(4) = intPlayerNumberInPosition(4) + 1
                        intFarmPool = intFarmPool + 1

                        intPlaceNum(intFarmPool) = Overall(i)
                        intPlace(intFarmPool) = i
                    Else
                        ' Ineligible players who were marked dressed are cleared. This test uses
                        ' current condition and any nonzero suspension, not the projection above.
                        If (udtPlayer(i).sngCondition < 95) Or (udtPlayer(i).intSuspension <> 0) Or (udtPlayer(i).lngSalary(1) < udtLeague.lngMinimumSalary) Or (udtPlayer(i).lngSalary(1) > udtLeague.lngMaxSalary) Then
                            If (udtPlayer(i).intStatus(intDay) = 3) Then PlayerStatus(i, 2)
                            If (udtPlayer(i).intStatus(intDay) = 1) Then PlayerStatus(i, 0)
                        End If
                    End If
                End If
            Next i
            ' Sorts indices 1 to intFarmPool in ascending order by Overall, with the player IDs
            ' moving alongside, so the best player ends at the highest index. Slot 0 then stores
            ' the count.
            Array.Sort(intPlaceNum, intPlace, 1, intFarmPool)
            intPlaceNum(0) = intFarmPool

            booNotEnoughPosition = False
            If (udtLeague.booFullFarm = True) Or (udtTeam(intTeam).udtFarm.booFullFarm = True) Then
                ' These minimums are enforced only under full farm; otherwise any pool size goes
                ' on to selection.
                If (intPlaceNum(0) < 18) Then booNotEnoughPosition = True : strAutoRosterFailNews = strAutoRosterFailNews & "Not Enough Players available!" & Environment.NewLine
                If (intPlayerNumberInPosition(1) < udtLeague.intFarmMinC) Then booNotEnoughPosition = True : strAutoRosterFailNews = strAutoRosterFailNews & "Not Enough " & strPosition(1) & " available!" & Environment.NewLine
                If (intPlayerNumberInPosition(2) < udtLeague.intFarmMinLW) Then booNotEnoughPosition = True : strAutoRosterFailNews = strAutoRosterFailNews & "Not Enough " & strPosition(2) & " available!" & Environment.NewLine
                If (intPlayerNumberInPosition(3) < udtLeague.intFarmMinRW) Then booNotEnoughPosition = True : strAutoRosterFailNews = strAutoRosterFailNews & "Not Enough " & strPosition(3) & " available!" & Environment.NewLine
                If ((intPlayerNumberInPosition(1) + intPlayerNumberInPosition(2) + intPlayerNumberInPosition(3)) < udtLeague.intFarmMinForward) Then booNotEnoughPosition = True : strAutoRosterFailNews = strAutoRosterFailNews & "Not Enough Forward available!" & Environment.NewLine
                If (intPlayerNumberInPosition(4) < udtLeague.intFarmMinD) Then strAutoRosterFailNews = strAutoRosterFailNews & "Not Enough " & strPosition(4) & " available!" & Environment.NewLine : booNotEnoughPosition = True
            End If

            If (booNotEnoughPosition = True) Then
                If (booVerbose = True) Then MsgE(strAutoRosterFailNews, MessageBoxIcon.Warning)
                Exit Sub
            End If

            booDefenderBelowMin = False
            booNotEnoughForward = False
            ' From here the counters mean positions still required: 1 to 4 per position, and 5 for
            ' forwards of any kind.
            intPlayerNumberInPosition(1) = udtLeague.intFarmMinC
            intPlayerNumberInPosition(2) = udtLeague.intFarmMinLW
            intPlayerNumberInPosition(3) = udtLeague.intFarmMinRW
            intPlayerNumberInPosition(4) = udtLeague.intFarmMinD
            intPlayerNumberInPosition(5) = udtLeague.intFarmMinForward

            j = 0
            ' Walks from the best to the worst rated player. Players whose status for the day is
            ' above 1 are skipped without counting.
            For i = intPlaceNum(0) To 1 Step -1
                If (i = 0) Then Exit For

                If (udtPlayer(intPlace(i)).intStatus(intDay) <= 1) Then
                    ' In restricted mode, a player is taken only if he fills a position that is
                    ' still required. The empty If and ElseIf bodies fall through to dressing him.
                    ' A forward without a specific need is taken only while forwards are still
                    ' short. Anyone else is undressed and skipped.
                    If (booDefenderBelowMin = True) Then
                        If (udtPlayer(intPlace(i)).booPos(1) = True) And (intPlayerNumberInPosition(1) > 0) Then
                        ElseIf (udtPlayer(intPlace(i)).booPos(2) = True) And (intPlayerNumberInPosition(2) > 0) Then
                        ElseIf (udtPlayer(intPlace(i)).booPos(3) = True) And (intPlayerNumberInPosition(3) > 0) Then
                        ElseIf (udtPlayer(intPlace(i)).booPos(4) = True) And (intPlayerNumberInPosition(4) > 0) Then
                        ElseIf (udtPlayer(intPlace(i)).booPos(1) = True) Or (udtPlayer(intPlace(i)).booPos(2) = True) Or (udtPlayer(intPlace(i)).booPos(3) = True) Then
                            If (booNotEnoughForward = True) And (intPlayerNumberInPosition(5) > 0) Then
                            Else
                                If (udtPlayer(intPlace(i)).intStatus(intDay) = 1) Then PlayerStatus(intPlace(i), 0, intDay)
                                Continue For
                            End If
                        Else
                            If (udtPlayer(intPlace(i)).intStatus(intDay) = 1) Then PlayerStatus(intPlace(i), 0, intDay)
                            Continue For
                        End If
                    End If

                    ' Dressing one player reduces every requirement he can fill, so a player
                    ' listed at two positions counts toward both.
                    If (udtPlayer(intPlace(i)).intStatus(intDay) <> 1) Then PlayerStatus(intPlace(i), 1, intDay)
                    j = j + 1
                    If (udtPlayer(intPlace(i)).booPos(1) = True) And (intPlayerNumberInPosition(1) > 0) Then intPlayerNumberInPosition(1) = intPlayerNumberInPosition(1) - 1
                    If (udtPlayer(intPlace(i)).booPos(2) = True) And (intPlayerNumberInPosition(2) > 0) Then intPlayerNumberInPosition(2) = intPlayerNumberInPosition(2) - 1
                    If (udtPlayer(intPlace(i)).booPos(3) = True) And (intPlayerNumberInPosition(3) > 0) Then intPlayerNumberInPosition(3) = intPlayerNumberInPosition(3) - 1
                    If (udtPlayer(intPlace(i)).booPos(4) = True) And (intPlayerNumberInPosition(4) > 0) Then intPlayerNumberInPosition(4) = intPlayerNumberInPosition(4) - 1
                    If (udtPlayer(intPlace(i)).booPos(1) = True) Or (udtPlayer(intPlace(i)).booPos(2) = True) Or (udtPlayer(intPlace(i)).booPos(3) = True) Then If (intPlayerNumberInPosition(5) > 0) Then intPlayerNumberInPosition(5) = intPlayerNumberInPosition(5) - 1
                    ' Switches to restricted mode once the open requirements fill the remaining
                    ' slots. For example, with 20 in game and j = 14, needs of C 0, LW 1, RW 1 and
                    ' D 4 add up to 6, which is at least 20 - 14, so only needed positions are
                    ' taken from then on.
                    If (intPlayerNumberInPosition(1) + intPlayerNumberInPosition(2) + intPlayerNumberInPosition(3) + intPlayerNumberInPosition(4) >= udtLeague.intFarmPlayerInGame - j) Then
                        booDefenderBelowMin = True
                        booNotEnoughForward = False
                    ElseIf (intPlayerNumberInPosition(4) + intPlayerNumberInPosition(5) >= udtLeague.intFarmPlayerInGame - j) Then
                        booDefenderBelowMin = True
                        booNotEnoughForward = True
                    Else
                        booDefenderBelowMin = False
                        booNotEnoughForward = False
                    End If
                    ' The loop ends as soon as the target is reached, leaving i at the last player
                    ' looked at.
                    If (j >= intGoaler) Then
                        Exit For
                    End If
                End If
            Next i

            'End List
            For j = i - 1 To 1 Step -1
                ' Undresses everyone ranked below the stopping point. If the pool ran out first, i
                ' is 0 and this loop does nothing.
                If (udtPlayer(intPlace(j)).intStatus(intDay) = 1) Then PlayerStatus(intPlace(j), 0, intDay)
            Next j

            ' Runs the same ranking and eligibility filter for goalies, using ID + 10000 for
            ' Overall and PlayerStatus.
            ResetPlaceArray()
            intPlayerInTeam = 0
            For i = 1 To 1000
                If (udtGoaler(i).booUse = True) And (udtGoaler(i).intTeam = intTeam) And (udtGoaler(i).intStatus(intDay) < 2) Then
                    If (udtGoaler(i).sngCondition + sngLowestRecoveryRate * (intDay - 1) >= 95) And (udtGoaler(i).intSuspension - intDay < 0) And (udtGoaler(i).intContract > 0) And (udtGoaler(i).lngSalary(1) >= udtLeague.lngMinimumSalary) And (udtGoaler(i).lngSalary(1) <= udtLeague.lngMaxSalary) Then
                        intPlayerInTeam = intPlayerInTeam + 1

                        intPlaceNum(intPlayerInTeam) = Overall(i + 10000)
                        intPlace(intPlayerInTeam) = i
                    Else
                        If (udtGoaler(i).intSuspension <> 0) Or (udtGoaler(i).sngCondition < 95) Or (udtGoaler(i).lngSalary(1) < udtLeague.lngMinimumSalary) Or (udtGoaler(i).lngSalary(1) > udtLeague.lngMaxSalary) Then
                            If (udtGoaler(i).intStatus(intDay) = 3) Then PlayerStatus(i + 10000, 2)
                            If (udtGoaler(i).intStatus(intDay) = 1) Then PlayerStatus(i + 10000, 0)
                        End If
                    End If
                End If
            Next i
            Array.Sort(intPlaceNum, intPlace, 1, intPlayerInTeam)
            intPlaceNum(0) = intPlayerInTeam

            If (udtLeague.booFullFarm = True) Or (udtTeam(intTeam).udtFarm.booFullFarm = True) Then
                ' Full farm needs at least two eligible goalies; without them the skater lineup
                ' already set stays in place.
                If (intPlaceNum(0) < 2) Then
                    If (booVerbose = True) Then MsgE("Not Enough " & strPosition(5) & " available!", MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            intPlayerInTeam = 0
            ' Dresses the top goalies until intFarmGoalerInGame is reached. Goalies whose status
            ' for the day is above 1 are not counted.
            For i = intPlaceNum(0) To 1 Step -1
                If (i = 0) Then Exit For

                If (udtGoaler(intPlace(i)).intStatus(intDay) <= 1) Then
                    If (udtGoaler(intPlace(i)).intStatus(intDay) <> 1) Then PlayerStatus(intPlace(i) + 10000, 1, intDay)
                    intPlayerInTeam = intPlayerInTeam + 1
                End If
                If (intPlayerInTeam >= udtLeague.intFarmGoalerInGame) Then
                    Exit For
                End If
            Next i

            ' Goalies below the stopping index are undressed, as with the skaters.
            For j = i - 1 To 1 Step -1
                If (udtGoaler(intPlace(j)).intStatus(intDay) = 1) Then PlayerStatus(intPlace(j) + 10000, 0, intDay)
            Next j

            ' Reached only when neither full-farm check stopped the routine.
            Transaction("Auto Roster Farm Only Function has been run for " & udtTeam(intTeam).strName & ".", TransactionType.Team)
            If (booVerbose = True) Then MsgI("Auto Roster Farm Only Function successful!", MessageBoxIcon.Information)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the smaller of the pro and farm injury recovery speeds, which AutoRosterFarmOnly uses
    ''' as a cautious projection of condition.
    ''' </summary>
    Public Sub CalculateLowestRecoveryRate()
        Try
            If (udtLeague.sngProInjuryRecoverySpeed <= udtLeague.sngFarmInjuryRecoverySpeed) Then
                sngLowestRecoveryRate = udtLeague.sngProInjuryRecoverySpeed
            Else
                sngLowestRecoveryRate = udtLeague.sngFarmInjuryRecoverySpeed
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets lngSalary(0) to the average of the salaries of contract years 1 to intContract. IDs up to
    ''' 10000 are skaters; 10001 to 11000 are goalies. Without a contract year, nothing changes.
    ''' </summary>
    Public Sub CalculatePlayerAverageSalary(intPlayer As Short)
        Try
            Dim lngTotal As Long
            Dim intYear As Short

            If intPlayer > 0 And intPlayer <= 10000 Then
                With udtPlayer(intPlayer)
                    For intYear = 1 To .intContract
                        lngTotal = lngTotal + .lngSalary(intYear)
                    Next intYear
                    ' Integer division truncates. For example, yearly salaries of 1000, 1000 and
                    ' 1001 total 3001, and 3001 \ 3 = 1000.
                    If .intContract > 0 Then .lngSalary(0) = lngTotal \ .intContract
                End With
            ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                With udtGoaler(intPlayer - 10000)
                    For intYear = 1 To .intContract
                        lngTotal = lngTotal + .lngSalary(intYear)
                    Next intYear
                    If .intContract > 0 Then .lngSalary(0) = lngTotal \ .intContract
                End With
            Else
                GeneralError()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Updates every in-use skater, then every goalie. Adding 10000 to a goalie index sends it to
    ''' the goalie branch of CalculatePlayerAverageSalary, and 11000 still fits in a Short.
    ''' </summary>
    Public Sub CalculateAllPlayersAverageSalary()
        Try
            For i As Short = 1 To 10000
                If (udtPlayer(i).booUse = True) Then
                    CalculatePlayerAverageSalary(i)
                End If
            Next i

            For i As Short = 1 To 1000
                If (udtGoaler(i).booUse = True) Then
                    CalculatePlayerAverageSalary(i + 10000)
                End If
            Next i
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 for divisions 1 to 3 and 2 for any other division, using the pro or farm division
    ''' as booPro selects. Returns 0 for an out-of-range or unused team.
    ''' </summary>
    Public Function ConferenceForTeam(ByVal booPro As Boolean, ByVal intTeam As Short) As Short
        Try
            If (intTeam < 1) Or (intTeam > 100) Then GeneralError() : Return 0

            If (udtTeam(intTeam).booUse = False) Then Return 0

            If (booPro = True) Then
                If (udtTeam(intTeam).intDivision <= 3) Then
                    Return 1
                Else
                    Return 2
                End If
            Else
                If (udtTeam(intTeam).udtFarm.intDivision <= 3) Then
                    Return 1
                Else
                    Return 2
                End If
            End If

        Catch ex As Exception
            CatchError(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Counts in-use free-agent entries from 1 to 5000 whose intTeam matches. intTeam is not
    ''' range-checked here.
    ''' </summary>
    Public Function CountFreeAgentOffer(ByVal intTeam As Short) As Short
        Try
            Dim intCount As Short = 0
            For i As Integer = 1 To 5000
                If (udtLeague.udtFreeAgents(i).booUse = True) And (udtLeague.udtFreeAgents(i).intTeam = intTeam) Then intCount = intCount + 1
            Next i
            Return intCount
        Catch ex As Exception
            CatchError(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns True when coaching is disabled for that level. Otherwise a coach ID must be set,
    ''' point to an in-use coach, and that coach's intTeam must equal the team's intNumber. Any ID
    ''' that fails these checks is cleared to 0.
    ''' </summary>
    Public Function CheckCoach(ByVal booPro As Boolean, ByVal intTeam As Short, ByVal booVerbose As Boolean) As Boolean
        Try
            If (intTeam < 1) Or (intTeam > 100) Then GeneralError() : Return False
            If (udtTeam(intTeam).booUse = False) Then Return False

            If (booPro = True) Then
                If (udtLeague.booProCoachDisabled = True) Then Return True

                If (udtTeam(intTeam).intCoachID = 0) Then
                    ' The function name serves as the result variable, and the verbose warning
                    ' below reads it.
                    CheckCoach = False
                Else
                    If (udtCoach(udtTeam(intTeam).intCoachID).booUse = False) Then
                        udtTeam(intTeam).intCoachID = 0
                        CheckCoach = False
                    ElseIf (udtCoach(udtTeam(intTeam).intCoachID).intTeam = udtTeam(intTeam).intNumber) Then
                        CheckCoach = True
                    Else
                        udtTeam(intTeam).intCoachID = 0
                        CheckCoach = False
                    End If
                End If

                If (booVerbose = True) And Not CheckCoach Then MsgE(udtTeam(intTeam).strName & " don't have a coach!" & Environment.NewLine & "Cannot simulate!", MessageBoxIcon.Warning)
            Else
                If (udtLeague.booFarmCoachDisabled = True) Then Return True

                If (udtTeam(intTeam).udtFarm.intCoachID = 0) Then
                    CheckCoach = False
                Else
                    If (udtCoach(udtTeam(intTeam).udtFarm.intCoachID).booUse = False) Then
                        udtTeam(intTeam).udtFarm.intCoachID = 0
                        CheckCoach = False
                    ElseIf (udtCoach(udtTeam(intTeam).udtFarm.intCoachID).intTeam = udtTeam(intTeam).intNumber) Then
                        CheckCoach = True
                    Else
                        udtTeam(intTeam).udtFarm.intCoachID = 0
                        CheckCoach = False
                    End If
                End If

                If (booVerbose = True) And Not CheckCoach Then MsgE(udtTeam(intTeam).udtFarm.strName & " don't have a coach!" & Environment.NewLine & "Cannot simulate!", MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            CatchError(ex)
            Return False
        End Try
    End Function

    Public Sub CheckForExistingInstance()
        ' Any other running process with the same name counts as another instance.
        If (Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1) Then
            MessageBox.Show("Another instance of " & Application.ProductName & " is already running.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Asks the application to close after the warning is dismissed.
            Application.Exit()
        End If
    End Sub
End Module
