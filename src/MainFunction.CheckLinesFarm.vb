' Validates one day's farm-team lines for a team and reports the problems it finds in a single
' pass. It reads the shared league, team, player and goalie data. Each filled slot of the normal,
' special-team, last-minute, extra, penalty-shot, overtime and goalie assignments is checked for
' roster status, projected condition and suspension. It then checks duplicates, time shares,
' strategy totals, coaching goal thresholds, goalie-pull settings and the number of distinct
' skaters. Skaters that fail the roster or health test go to WipePlayerFromTeamLines and failing
' goalies are zeroed, so the stored lines change as a side effect. After the early exits, the
' result is True only when no message was collected.
Option Explicit On

Imports LorneDor.File
Imports LorneDor.StructureType
Imports LorneDor.Variable

Partial Module MainFunction

    ''' <summary>
    ''' intTeam must be 1 to 100 and intDay 1 to 10, or the call fails through GeneralError.
    ''' booVerbose shows the final text in a message box whether or not errors were found;
    ''' booVerboseTransaction logs it only when there are errors. A failed check does not stop the
    ''' run, so the collected text lists every failure reached before the end or before the
    ''' skater-count overflow.
    ''' </summary>
    Public Function CheckLinesFarm(ByVal intTeam As Short, ByVal booVerbose As Boolean, ByVal intDay As Short, Optional ByVal booVerboseTransaction As Boolean = False) As Boolean
        Try
            ' When the league has no farm teams, the lines are accepted at once. No message is
            ' built, nothing is shown and no line data is read or changed.
            If udtLeague.booFarm = False Then
                CheckLinesFarm = True
                Exit Function
            ElseIf intTeam < 1 Or intTeam > 100 Then
                ' The team index is checked before any array access so that an out-of-range value
                ' never reaches udtTeam. The call returns False after GeneralError without
                ' touching the lines.
                GeneralError()
                CheckLinesFarm = False
                Exit Function
            ElseIf intDay < 1 Or intDay > 10 Then
                ' Day indexes outside 1 to 10 take the same GeneralError path. intDay later
                ' selects the day's lines and each player's status entry, so it must be in range
                ' before the With block opens.
                GeneralError()
                CheckLinesFarm = False
                Exit Function
            ElseIf udtLeague.booFullFarm = True Or udtTeam(intTeam).udtFarm.booFullFarm = True Then
                CheckLinesFarm = CheckLinesFarmFullFarm(intTeam, booVerbose, intDay, booVerboseTransaction)
                Exit Function
            End If

            ' Scratch list of distinct values used by the skater count at the end. Entries 1 to 25
            ' are set to -1 before use and entry 0 is not read; the search only looks at entries 1
            ' to 24.
            Dim intTrio1(25) As Short
            ' Collects one line of text per problem found. Whether it is still empty at
            ' LinesCounted decides between the "perfect" text and a False result.
            Dim strNewName As String = ""
            ' i and p are reused by several loops below. p is also reused in the final count as
            ' the number of distinct values stored, and v indexes slots within a line in that
            ' count.
            Dim i As Short
            Dim p As Short
            Dim v As Short
            ' Search position in intTrio1 during the final count; each search stops after entry 24
            ' or at the first match.
            Dim j As Integer
            ' Set when the search finds the current slot value already stored in intTrio1, which
            ' means it is not counted again.
            Dim booFound As Boolean

            ' Starts as valid. Each failing check below sets it to False, and no later step sets
            ' it back to True, so a single failure is enough.
            CheckLinesFarm = True

            ' Every line array read below belongs to the farm lines of this team for the chosen
            ' day, so each day keeps its own set, and wipes and goalie clears only affect that
            ' day.
            With udtTeam(intTeam).udtFarm.udtLine(intDay)
                'Validate Normal lines
                For i = 1 To 4
                    'Validate the Forward line
                    For p = 1 To 3
                        ' A slot value of 0 means the slot is empty and is accepted as is. Any
                        ' other value is a player id that indexes udtPlayer.
                        If .intNormalTrio(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intNormalTrio(i, p)).intTeam <> intTeam Or udtPlayer(.intNormalTrio(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            ' The name is appended before the wipe call, so the message is built
                            ' from the id still held in the slot. The roster test uses Or, which
                            ' evaluates both sides, so both fields are read for each filled slot.
                            strNewName = strNewName & udtPlayer(.intNormalTrio(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            ' The refused player is passed to WipePlayerFromTeamLines for this
                            ' team and day with the Farm type. The duplicate checks further down
                            ' read the line arrays as they stand after these calls.
                            WipePlayerFromTeamLines(intTeam, .intNormalTrio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intNormalTrio(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intNormalTrio(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            ' Condition is projected to the game day as current condition plus
                            ' sngLowestRecoveryRate times (intDay - 1), and it must reach 95. With
                            ' condition 90 and a rate of 2, day 3 gives 94 and is refused, while
                            ' day 4 gives 96 and passes. A suspension of 2 blocks days 1 and 2 and
                            ' allows day 3.
                            strNewName = strNewName & udtPlayer(.intNormalTrio(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intNormalTrio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                    Next p
                    'Validate the Defense line
                    For p = 1 To 2
                        ' Each normal line has two defense slots. They get the same three-way test
                        ' as the forwards, in the same order.
                        If .intNormalDuo(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intNormalDuo(i, p)).intTeam <> intTeam Or udtPlayer(.intNormalDuo(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            ' A player must belong to intTeam and have status 1 for intDay. If
                            ' either part fails, the ElseIf chain stops here, so the health test
                            ' below is skipped for that slot. A player who is both off the roster
                            ' and injured gets only the roster message.
                            strNewName = strNewName & udtPlayer(.intNormalDuo(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intNormalDuo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intNormalDuo(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intNormalDuo(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            ' The test is strictly less than 95, so a projected condition of
                            ' exactly 95 passes.
                            strNewName = strNewName & udtPlayer(.intNormalDuo(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intNormalDuo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                    Next p
                    'Verify no one is included twice (let's do it this way to avoid to do it 121 times...)
                    If .intNormalTrio(i, 1) <> 0 Then
                        ' Within one normal line, each slot is compared only with the slots after
                        ' it, so each pair among the five is tested once. If id 5 fills forward
                        ' slots 1, 2 and 3, it is reported twice: once from slot 1 and once from
                        ' slot 2.
                        If .intNormalTrio(i, 1) = .intNormalTrio(i, 2) Or .intNormalTrio(i, 1) = .intNormalTrio(i, 3) Or .intNormalTrio(i, 1) = .intNormalDuo(i, 1) Or .intNormalTrio(i, 1) = .intNormalDuo(i, 2) Then
                            CheckLinesFarm = False
                            ' Duplicate checks only add a message. Unlike the roster and health
                            ' checks they call no wipe, so both copies stay in the line.
                            strNewName = strNewName & udtPlayer(.intNormalTrio(i, 1)).strName & " is used twice in Normal line #" & CStr(i) & vbNewLine
                        End If
                    End If
                    ' Slot 2 is compared with slot 3 and both defense slots. Its comparison with
                    ' slot 1 was already made by the previous test.
                    If .intNormalTrio(i, 2) <> 0 Then
                        If .intNormalTrio(i, 2) = .intNormalTrio(i, 3) Or .intNormalTrio(i, 2) = .intNormalDuo(i, 1) Or .intNormalTrio(i, 2) = .intNormalDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(i, 2)).strName & " is used twice in Normal line #" & CStr(i) & vbNewLine
                        End If
                    End If
                    ' Forward slot 3 has only the two defense slots left to compare with.
                    If .intNormalTrio(i, 3) <> 0 Then
                        If .intNormalTrio(i, 3) = .intNormalDuo(i, 1) Or .intNormalTrio(i, 3) = .intNormalDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(i, 3)).strName & " is used twice in Normal line #" & CStr(i) & vbNewLine
                        End If
                    End If
                    ' The final pair of the line: defense slot 1 against defense slot 2. Nothing
                    ' follows slot 2, so it needs no test of its own.
                    If .intNormalDuo(i, 1) <> 0 Then
                        If .intNormalDuo(i, 1) = .intNormalDuo(i, 2) Then
                            CheckLinesFarm = False
                            ' CStr(i) puts the line number, 1 to 4, into the message so the user
                            ' can tell which line holds the duplicate.
                            strNewName = strNewName & udtPlayer(.intNormalDuo(i, 1)).strName & " is used twice in Normal line #" & CStr(i) & vbNewLine
                        End If
                    End If
                Next i
                'Verify if each player is included only once
                If udtLeague.booBlockPlayerFromPlayingLines12 = True Or udtLeague.booBlockPlayerFromPlayingLines123 = True Then 'To avoid it if both option are true
                    'Check lines 1 and 2
                    If .intNormalTrio(1, 1) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 3) Or .intNormalTrio(1, 1) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 1) = .intNormalDuo(2, 2) Then
                        If .intNormalTrio(1, 1) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(1, 1)).strName & " is used twice in Normal lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intNormalTrio(1, 2) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 3) Or .intNormalTrio(1, 2) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 2) = .intNormalDuo(2, 2) Then
                        If .intNormalTrio(1, 2) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(1, 2)).strName & " is used twice in Normal lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intNormalTrio(1, 3) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 3) Or .intNormalTrio(1, 3) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 3) = .intNormalDuo(2, 2) Then
                        If .intNormalTrio(1, 3) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(1, 3)).strName & " is used twice in Normal lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intNormalDuo(1, 1) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 3) Or .intNormalDuo(1, 1) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 1) = .intNormalDuo(2, 2) Then
                        If .intNormalDuo(1, 1) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalDuo(1, 1)).strName & " is used twice in Normal lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intNormalDuo(1, 2) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 3) Or .intNormalDuo(1, 2) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 2) = .intNormalDuo(2, 2) Then
                        If .intNormalDuo(1, 2) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalDuo(1, 2)).strName & " is used twice in Normal lines 1 and 2." & vbNewLine
                        End If
                    End If
                End If
                'Check lines 1 and 3
                If udtLeague.booBlockPlayerFromPlayingLines123 = True Then
                    If .intNormalTrio(1, 1) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 1) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 1) = .intNormalTrio(3, 3) Or .intNormalTrio(1, 1) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 1) = .intNormalDuo(3, 2) Then
                        If .intNormalTrio(1, 1) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(1, 1)).strName & " is used twice in Normal lines 1 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalTrio(1, 2) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 2) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 2) = .intNormalTrio(3, 3) Or .intNormalTrio(1, 2) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 2) = .intNormalDuo(3, 2) Then
                        If .intNormalTrio(1, 2) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(1, 2)).strName & " is used twice in Normal lines 1 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalTrio(1, 3) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 3) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 3) = .intNormalTrio(3, 3) Or .intNormalTrio(1, 3) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 3) = .intNormalDuo(3, 2) Then
                        If .intNormalTrio(1, 3) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(1, 3)).strName & " is used twice in Normal lines 1 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalDuo(1, 1) = .intNormalTrio(3, 1) Or .intNormalDuo(1, 1) = .intNormalTrio(3, 2) Or .intNormalDuo(1, 1) = .intNormalTrio(3, 3) Or .intNormalDuo(1, 1) = .intNormalDuo(3, 1) Or .intNormalDuo(1, 1) = .intNormalDuo(3, 2) Then
                        If .intNormalDuo(1, 1) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalDuo(1, 1)).strName & " is used twice in Normal lines 1 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalDuo(1, 2) = .intNormalTrio(3, 1) Or .intNormalDuo(1, 2) = .intNormalTrio(3, 2) Or .intNormalDuo(1, 2) = .intNormalTrio(3, 3) Or .intNormalDuo(1, 2) = .intNormalDuo(3, 1) Or .intNormalDuo(1, 2) = .intNormalDuo(3, 2) Then
                        If .intNormalDuo(1, 2) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalDuo(1, 2)).strName & " is used twice in Normal lines 1 and 3." & vbNewLine
                        End If
                    End If
                    'Check lines 2 and 3
                    If .intNormalTrio(2, 1) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 1) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 1) = .intNormalTrio(3, 3) Or .intNormalTrio(2, 1) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 1) = .intNormalDuo(3, 2) Then
                        If .intNormalTrio(2, 1) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(2, 1)).strName & " is used twice in Normal lines 2 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalTrio(2, 2) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 2) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 2) = .intNormalTrio(3, 3) Or .intNormalTrio(2, 2) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 2) = .intNormalDuo(3, 2) Then
                        If .intNormalTrio(2, 2) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(2, 2)).strName & " is used twice in Normal lines 2 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalTrio(2, 3) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 3) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 3) = .intNormalTrio(3, 3) Or .intNormalTrio(2, 3) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 3) = .intNormalDuo(3, 2) Then
                        If .intNormalTrio(2, 3) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalTrio(2, 3)).strName & " is used twice in Normal lines 2 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalDuo(2, 1) = .intNormalTrio(3, 1) Or .intNormalDuo(2, 1) = .intNormalTrio(3, 2) Or .intNormalDuo(2, 1) = .intNormalTrio(3, 3) Or .intNormalDuo(2, 1) = .intNormalDuo(3, 1) Or .intNormalDuo(2, 1) = .intNormalDuo(3, 2) Then
                        If .intNormalDuo(2, 1) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalDuo(2, 1)).strName & " is used twice in Normal lines 2 and 3." & vbNewLine
                        End If
                    End If
                    If .intNormalDuo(2, 2) = .intNormalTrio(3, 1) Or .intNormalDuo(2, 2) = .intNormalTrio(3, 2) Or .intNormalDuo(2, 2) = .intNormalTrio(3, 3) Or .intNormalDuo(2, 2) = .intNormalDuo(3, 1) Or .intNormalDuo(2, 2) = .intNormalDuo(3, 2) Then
                        If .intNormalDuo(2, 2) <> 0 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intNormalDuo(2, 2)).strName & " is used twice in Normal lines 2 and 3." & vbNewLine
                        End If
                    End If
                End If
                'Validate PP, PK and 4vs4 lines
                For i = 1 To 2
                    ' Power-play forward units have three slots. The other special-team slots
                    ' below use the two-slot loop.
                    For p = 1 To 3
                        'Verify players fit in the lines
                        If .intPPTrio(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intPPTrio(i, p)).intTeam <> intTeam Or udtPlayer(.intPPTrio(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPPTrio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intPPTrio(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPPTrio(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(i, p)).strName & " is injured or suspended." & vbNewLine
                            ' The health test depends on the day index, so the same player can
                            ' fail for an early day and pass for a later one.
                            WipePlayerFromTeamLines(intTeam, .intPPTrio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                    Next p
                    For p = 1 To 2
                        ' One two-slot loop checks PP defense, PK forwards and defense, 4-vs-4
                        ' forwards and defense, and PK3 defense. Each slot gets the same roster,
                        ' condition and suspension test.
                        If .intPPDuo(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intPPDuo(i, p)).intTeam <> intTeam Or udtPlayer(.intPPDuo(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPDuo(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPPDuo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intPPDuo(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPPDuo(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPDuo(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPPDuo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                        ' PK forward units are read at two slots, which matches the two-slot PK
                        ' duplicate checks further down.
                        If .intPKTrio(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intPKTrio(i, p)).intTeam <> intTeam Or udtPlayer(.intPKTrio(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKTrio(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPKTrio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intPKTrio(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPKTrio(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKTrio(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPKTrio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                        If .intPKDuo(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intPKDuo(i, p)).intTeam <> intTeam Or udtPlayer(.intPKDuo(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKDuo(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPKDuo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intPKDuo(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPKDuo(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKDuo(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPKDuo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                        ' 4-vs-4 forward units are read at indexes 1 and 2, the same two slots the
                        ' 4-vs-4 duplicate checks use.
                        If .int44Trio(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.int44Trio(i, p)).intTeam <> intTeam Or udtPlayer(.int44Trio(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Trio(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .int44Trio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.int44Trio(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.int44Trio(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Trio(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .int44Trio(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                        If .int44Duo(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.int44Duo(i, p)).intTeam <> intTeam Or udtPlayer(.int44Duo(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Duo(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .int44Duo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.int44Duo(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.int44Duo(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Duo(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .int44Duo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                        ' PK3 defense has two slots per unit. The PK3 forward unit, checked after
                        ' this loop, has a single slot at index 1.
                        If .intPK3Duo(i, p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intPK3Duo(i, p)).intTeam <> intTeam Or udtPlayer(.intPK3Duo(i, p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPK3Duo(i, p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPK3Duo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intPK3Duo(i, p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPK3Duo(i, p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPK3Duo(i, p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPK3Duo(i, p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                    Next p
                    ' The single PK3 forward slot is checked once per unit, outside the two-slot
                    ' loop.
                    If .intPK3Trio(i, 1) = 0 Then
                        'Nothing to do, valid
                    ElseIf udtPlayer(.intPK3Trio(i, 1)).intTeam <> intTeam Or udtPlayer(.intPK3Trio(i, 1)).intStatus(intDay) <> 1 Then
                        'Not a player of that team or not on the roster
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intPK3Trio(i, 1)).strName & " is not on Farm roster for this team." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intPK3Trio(i, 1), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    ElseIf udtPlayer(.intPK3Trio(i, 1)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPK3Trio(i, 1)).intSuspension >= intDay Then
                        'Take also the concideration that i may report the player to the game.
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intPK3Trio(i, 1)).strName & " is injured or suspended." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intPK3Trio(i, 1), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    End If
                    'Verify no one is included twice

                    If .intPPTrio(i, 1) <> 0 Then
                        ' PP units are checked pairwise across five slots, as normal lines are.
                        ' The message carries the unit number i, 1 or 2.
                        If .intPPTrio(i, 1) = .intPPTrio(i, 2) Or .intPPTrio(i, 1) = .intPPTrio(i, 3) Or .intPPTrio(i, 1) = .intPPDuo(i, 1) Or .intPPTrio(i, 1) = .intPPDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(i, 1)).strName & " is used twice in PP line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .intPPTrio(i, 2) <> 0 Then
                        If .intPPTrio(i, 2) = .intPPTrio(i, 3) Or .intPPTrio(i, 2) = .intPPDuo(i, 1) Or .intPPTrio(i, 2) = .intPPDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(i, 2)).strName & " is used twice in PP line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .intPPTrio(i, 3) <> 0 Then
                        If .intPPTrio(i, 3) = .intPPDuo(i, 1) Or .intPPTrio(i, 3) = .intPPDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(i, 3)).strName & " is used twice in PP line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .intPPDuo(i, 1) <> 0 Then
                        If .intPPDuo(i, 1) = .intPPDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPDuo(i, 1)).strName & " is used twice PP in line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    ' PK units have four slots, two forwards and two defense. Slot 1 is tested
                    ' against three others, slot 2 against two, and then the defense pair, for six
                    ' comparisons.
                    If .intPKTrio(i, 1) <> 0 Then
                        If .intPKTrio(i, 1) = .intPKTrio(i, 2) Or .intPKTrio(i, 1) = .intPKDuo(i, 1) Or .intPKTrio(i, 1) = .intPKDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKTrio(i, 1)).strName & " is used twice in PK line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .intPKTrio(i, 2) <> 0 Then
                        If .intPKTrio(i, 2) = .intPKDuo(i, 1) Or .intPKTrio(i, 2) = .intPKDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKTrio(i, 2)).strName & " is used twice in PK line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .intPKDuo(i, 1) <> 0 Then
                        If .intPKDuo(i, 1) = .intPKDuo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKDuo(i, 1)).strName & " is used twice PK in line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    ' 4-vs-4 units follow the same four-slot, six-comparison pattern as PK units.
                    If .int44Trio(i, 1) <> 0 Then
                        If .int44Trio(i, 1) = .int44Trio(i, 2) Or .int44Trio(i, 1) = .int44Duo(i, 1) Or .int44Trio(i, 1) = .int44Duo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Trio(i, 1)).strName & " is used twice in 4 vs 4 line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .int44Trio(i, 2) <> 0 Then
                        If .int44Trio(i, 2) = .int44Duo(i, 1) Or .int44Trio(i, 2) = .int44Duo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Trio(i, 2)).strName & " is used twice in 4 vs 4 line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .int44Duo(i, 1) <> 0 Then
                        If .int44Duo(i, 1) = .int44Duo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Duo(i, 1)).strName & " is used twice 4 vs 4 in line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    ' PK3 units hold one forward and two defense. That gives three comparisons:
                    ' the forward against each defense slot, then the two defense slots against
                    ' each other.
                    If .intPK3Trio(i, 1) <> 0 Then
                        If .intPK3Trio(i, 1) = .intPK3Duo(i, 1) Or .intPK3Trio(i, 1) = .intPK3Duo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPK3Trio(i, 1)).strName & " is used twice in PK3 line#" & CStr(i) & vbNewLine
                        End If
                    End If
                    If .intPK3Duo(i, 1) <> 0 Then
                        If .intPK3Duo(i, 1) = .intPK3Duo(i, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPK3Duo(i, 1)).strName & " is used twice PK3 in line#" & CStr(i) & vbNewLine
                        End If
                    End If
                Next i
                'Verify if each player is included only once (PP)
                If udtLeague.booBlockPlayerFromPlayingLines1inPPPK = True Then
                    ' With the special-teams flag set, unit 1 of each situation is compared slot
                    ' by slot with unit 2 of the same situation. No check here compares different
                    ' situations, so a player may be in both a PP and a PK unit.
                    If .intPPTrio(1, 1) <> 0 Then
                        If .intPPTrio(1, 1) = .intPPTrio(2, 1) Or .intPPTrio(1, 1) = .intPPTrio(2, 2) Or .intPPTrio(1, 1) = .intPPTrio(2, 3) Or .intPPTrio(1, 1) = .intPPDuo(2, 1) Or .intPPTrio(1, 1) = .intPPDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(1, 1)).strName & " is used twice in PP lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPPTrio(1, 2) <> 0 Then
                        If .intPPTrio(1, 2) = .intPPTrio(2, 1) Or .intPPTrio(1, 2) = .intPPTrio(2, 2) Or .intPPTrio(1, 2) = .intPPTrio(2, 3) Or .intPPTrio(1, 2) = .intPPDuo(2, 1) Or .intPPTrio(1, 2) = .intPPDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(1, 2)).strName & " is used twice in PP lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPPTrio(1, 3) <> 0 Then
                        If .intPPTrio(1, 3) = .intPPTrio(2, 1) Or .intPPTrio(1, 3) = .intPPTrio(2, 2) Or .intPPTrio(1, 3) = .intPPTrio(2, 3) Or .intPPTrio(1, 3) = .intPPDuo(2, 1) Or .intPPTrio(1, 3) = .intPPDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPTrio(1, 3)).strName & " is used twice in PP lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPPDuo(1, 1) <> 0 Then
                        ' Unit 1 defense slots are compared with all five unit 2 slots, so a
                        ' player cannot move from PP defense in unit 1 to PP forward in unit 2.
                        If .intPPDuo(1, 1) = .intPPTrio(2, 1) Or .intPPDuo(1, 1) = .intPPTrio(2, 2) Or .intPPDuo(1, 1) = .intPPTrio(2, 3) Or .intPPDuo(1, 1) = .intPPDuo(2, 1) Or .intPPDuo(1, 1) = .intPPDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPDuo(1, 1)).strName & " is used twice in PP lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPPDuo(1, 2) <> 0 Then
                        If .intPPDuo(1, 2) = .intPPTrio(2, 1) Or .intPPDuo(1, 2) = .intPPTrio(2, 2) Or .intPPDuo(1, 2) = .intPPTrio(2, 3) Or .intPPDuo(1, 2) = .intPPDuo(2, 1) Or .intPPDuo(1, 2) = .intPPDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPPDuo(1, 2)).strName & " is used twice in PP lines 1 and 2." & vbNewLine
                        End If
                    End If
                    'Check PK Lines
                    If .intPKTrio(1, 1) <> 0 Then
                        ' PK unit 1 against PK unit 2: four slots on each side, so sixteen
                        ' comparisons.
                        If .intPKTrio(1, 1) = .intPKTrio(2, 1) Or .intPKTrio(1, 1) = .intPKTrio(2, 2) Or .intPKTrio(1, 1) = .intPKDuo(2, 1) Or .intPKTrio(1, 1) = .intPKDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKTrio(1, 1)).strName & " is used twice in PK lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPKTrio(1, 2) <> 0 Then
                        If .intPKTrio(1, 2) = .intPKTrio(2, 1) Or .intPKTrio(1, 2) = .intPKTrio(2, 2) Or .intPKTrio(1, 2) = .intPKDuo(2, 1) Or .intPKTrio(1, 2) = .intPKDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKTrio(1, 2)).strName & " is used twice in PK lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPKDuo(1, 1) <> 0 Then
                        If .intPKDuo(1, 1) = .intPKTrio(2, 1) Or .intPKDuo(1, 1) = .intPKTrio(2, 2) Or .intPKDuo(1, 1) = .intPKDuo(2, 1) Or .intPKDuo(1, 1) = .intPKDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKDuo(1, 1)).strName & " is used twice in PK lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPKDuo(1, 2) <> 0 Then
                        If .intPKDuo(1, 2) = .intPKTrio(2, 1) Or .intPKDuo(1, 2) = .intPKTrio(2, 2) Or .intPKDuo(1, 2) = .intPKDuo(2, 1) Or .intPKDuo(1, 2) = .intPKDuo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPKDuo(1, 2)).strName & " is used twice in PK lines 1 and 2." & vbNewLine
                        End If
                    End If
                    'Check 4vs4 Lines
                    If .int44Trio(1, 1) <> 0 Then
                        ' 4-vs-4 units are compared the same way as PK units, sixteen comparisons
                        ' across the two units.
                        If .int44Trio(1, 1) = .int44Trio(2, 1) Or .int44Trio(1, 1) = .int44Trio(2, 2) Or .int44Trio(1, 1) = .int44Duo(2, 1) Or .int44Trio(1, 1) = .int44Duo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Trio(1, 1)).strName & " is used twice in 4vs4 lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .int44Trio(1, 2) <> 0 Then
                        If .int44Trio(1, 2) = .int44Trio(2, 1) Or .int44Trio(1, 2) = .int44Trio(2, 2) Or .int44Trio(1, 2) = .int44Duo(2, 1) Or .int44Trio(1, 2) = .int44Duo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Trio(1, 2)).strName & " is used twice in 4vs4 lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .int44Duo(1, 1) <> 0 Then
                        If .int44Duo(1, 1) = .int44Trio(2, 1) Or .int44Duo(1, 1) = .int44Trio(2, 2) Or .int44Duo(1, 1) = .int44Duo(2, 1) Or .int44Duo(1, 1) = .int44Duo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Duo(1, 1)).strName & " is used twice in 4vs4 lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .int44Duo(1, 2) <> 0 Then
                        If .int44Duo(1, 2) = .int44Trio(2, 1) Or .int44Duo(1, 2) = .int44Trio(2, 2) Or .int44Duo(1, 2) = .int44Duo(2, 1) Or .int44Duo(1, 2) = .int44Duo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.int44Duo(1, 2)).strName & " is used twice in 4vs4 lines 1 and 2." & vbNewLine
                        End If
                    End If
                    'Check PK3 Lines
                    If .intPK3Trio(1, 1) <> 0 Then
                        ' PK3 units have three slots each, so comparing unit 1 with unit 2 takes
                        ' nine comparisons.
                        If .intPK3Trio(1, 1) = .intPK3Trio(2, 1) Or .intPK3Trio(1, 1) = .intPK3Duo(2, 1) Or .intPK3Trio(1, 1) = .intPK3Duo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPK3Trio(1, 1)).strName & " is used twice in PK3 lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPK3Duo(1, 1) <> 0 Then
                        If .intPK3Duo(1, 1) = .intPK3Trio(2, 1) Or .intPK3Duo(1, 1) = .intPK3Duo(2, 1) Or .intPK3Duo(1, 1) = .intPK3Duo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPK3Duo(1, 1)).strName & " is used twice in PK3 lines 1 and 2." & vbNewLine
                        End If
                    End If
                    If .intPK3Duo(1, 2) <> 0 Then
                        If .intPK3Duo(1, 2) = .intPK3Trio(2, 1) Or .intPK3Duo(1, 2) = .intPK3Duo(2, 1) Or .intPK3Duo(1, 2) = .intPK3Duo(2, 2) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPK3Duo(1, 2)).strName & " is used twice in PK3 lines 1 and 2." & vbNewLine
                        End If
                    End If
                End If
                'Validate LastMin lines
                For p = 1 To 3
                    ' The last-minute offensive and defensive units are single sets of three
                    ' forwards and two defense, addressed by p alone. The status test comes first
                    ' here, but Or evaluates both sides, so the order does not change the result.
                    If .intLastMinOffTrio(p) = 0 Then
                        'Nothing to do, valid
                    ElseIf udtPlayer(.intLastMinOffTrio(p)).intStatus(intDay) <> 1 Or udtPlayer(.intLastMinOffTrio(p)).intTeam <> intTeam Then
                        'Not a player of that team or not on the roster
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffTrio(p)).strName & " is not on Farm roster for this team." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffTrio(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    ElseIf udtPlayer(.intLastMinOffTrio(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinOffTrio(p)).intSuspension >= intDay Then
                        'Take also the concideration that i may report the player to the game.
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffTrio(p)).strName & " is injured or suspended." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffTrio(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    End If

                    If .intLastMinDefTrio(p) = 0 Then
                        'Nothing to do, valid
                    ElseIf udtPlayer(.intLastMinDefTrio(p)).intStatus(intDay) <> 1 Or udtPlayer(.intLastMinDefTrio(p)).intTeam <> intTeam Then
                        'Not a player of that team or not on the roster
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefTrio(p)).strName & " is not on Farm roster for this team." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefTrio(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    ElseIf udtPlayer(.intLastMinDefTrio(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinDefTrio(p)).intSuspension >= intDay Then
                        'Take also the concideration that i may report the player to the game.
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefTrio(p)).strName & " is injured or suspended." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefTrio(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    End If
                Next p
                ' The two-slot loop covers the defense slots of both last-minute units.
                For p = 1 To 2
                    If .intLastMinOffDuo(p) = 0 Then
                        'Nothing to do, valid
                    ElseIf udtPlayer(.intLastMinOffDuo(p)).intStatus(intDay) <> 1 Or udtPlayer(.intLastMinOffDuo(p)).intTeam <> intTeam Then
                        'Not a player of that team or not on the roster
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffDuo(p)).strName & " is not on Farm roster for this team." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffDuo(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    ElseIf udtPlayer(.intLastMinOffDuo(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinOffDuo(p)).intSuspension >= intDay Then
                        'Take also the concideration that i may report the player to the game.
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffDuo(p)).strName & " is injured or suspended." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffDuo(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    End If

                    If .intLastMinDefDuo(p) = 0 Then
                        'Nothing to do, valid
                    ElseIf udtPlayer(.intLastMinDefDuo(p)).intStatus(intDay) <> 1 Or udtPlayer(.intLastMinDefDuo(p)).intTeam <> intTeam Then
                        'Not a player of that team or not on the roster
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefDuo(p)).strName & " is not on Farm roster for this team." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefDuo(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    ElseIf udtPlayer(.intLastMinDefDuo(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinDefDuo(p)).intSuspension >= intDay Then
                        'Take also the concideration that i may report the player to the game.
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefDuo(p)).strName & " is injured or suspended." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefDuo(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    End If
                Next p
                'Verify if each player is included only once
                If .intLastMinOffTrio(1) = .intLastMinOffTrio(2) Or .intLastMinOffTrio(1) = .intLastMinOffTrio(3) Or .intLastMinOffTrio(1) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(1) = .intLastMinOffDuo(2) Then
                    ' For the last-minute units, equality is tested before the empty check, so two
                    ' empty slots that match are not reported.
                    If .intLastMinOffTrio(1) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffTrio(1)).strName & " is used twice in LastMinOff line" & vbNewLine
                    End If
                End If
                If .intLastMinOffTrio(2) = .intLastMinOffTrio(3) Or .intLastMinOffTrio(2) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(2) = .intLastMinOffDuo(2) Then
                    If .intLastMinOffTrio(2) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffTrio(2)).strName & " is used twice in LastMinOff line" & vbNewLine
                    End If
                End If
                If .intLastMinOffTrio(3) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(3) = .intLastMinOffDuo(2) Then
                    If .intLastMinOffTrio(3) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffTrio(3)).strName & " is used twice in LastMinOff line" & vbNewLine
                    End If
                End If
                If .intLastMinOffDuo(1) = .intLastMinOffDuo(2) Then
                    If .intLastMinOffDuo(1) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinOffDuo(1)).strName & " is used twice in LastMinOff line" & vbNewLine
                    End If
                End If
                'Verify if each player is included only once
                If .intLastMinDefTrio(1) = .intLastMinDefTrio(2) Or .intLastMinDefTrio(1) = .intLastMinDefTrio(3) Or .intLastMinDefTrio(1) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(1) = .intLastMinDefDuo(2) Then
                    ' The defensive last-minute unit is checked only against itself. No check
                    ' compares it with the offensive unit, so a player may be in both.
                    If .intLastMinDefTrio(1) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefTrio(1)).strName & " is used twice in LastMinDef line" & vbNewLine
                    End If
                End If
                If .intLastMinDefTrio(2) = .intLastMinDefTrio(3) Or .intLastMinDefTrio(2) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(2) = .intLastMinDefDuo(2) Then
                    If .intLastMinDefTrio(2) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefTrio(2)).strName & " is used twice in LastMinDef line" & vbNewLine
                    End If
                End If
                If .intLastMinDefTrio(3) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(3) = .intLastMinDefDuo(2) Then
                    If .intLastMinDefTrio(3) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefTrio(3)).strName & " is used twice in LastMinDef line" & vbNewLine
                    End If
                End If
                If .intLastMinDefDuo(1) = .intLastMinDefDuo(2) Then
                    If .intLastMinDefDuo(1) <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intLastMinDefDuo(1)).strName & " is used twice in LastMinDef line" & vbNewLine
                    End If
                End If
                'Check Extra Player
                For p = 0 To 5
                    ' Extra forwards and extra defense are read at indexes 0 to 5, including index
                    ' 0, unlike the line arrays, which start at 1.
                    If .intExtraForward(p) = 0 Then
                        'Nothing to do, valid
                    ElseIf udtPlayer(.intExtraForward(p)).intTeam <> intTeam Or udtPlayer(.intExtraForward(p)).intStatus(intDay) <> 1 Then
                        'Not a player of that team or not on the roster
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraForward(p)).strName & " is not on Farm roster for this team." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraForward(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    ElseIf udtPlayer(.intExtraForward(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intExtraForward(p)).intSuspension >= intDay Then
                        'Take also the concideration that i may report the player to the game.
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraForward(p)).strName & " is injured or suspended." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraForward(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    End If

                    ' Extra defense is checked at the same index p as extra forwards, so both
                    ' arrays are covered in one pass of the loop.
                    If .intExtraDefense(p) = 0 Then
                        'Nothing to do, valid
                    ElseIf udtPlayer(.intExtraDefense(p)).intTeam <> intTeam Or udtPlayer(.intExtraDefense(p)).intStatus(intDay) <> 1 Then
                        'Not a player of that team or not on the roster
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraDefense(p)).strName & " is not on Farm roster for this team." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraDefense(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    ElseIf udtPlayer(.intExtraDefense(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intExtraDefense(p)).intSuspension >= intDay Then
                        'Take also the concideration that i may report the player to the game.
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraDefense(p)).strName & " is injured or suspended." & vbNewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraDefense(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                    End If

                    ' Penalty shooters are stored at indexes 1 to 5, so index 0 of this shared
                    ' loop is skipped for them.
                    If p <> 0 Then
                        If .intPenaltyShot(p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intPenaltyShot(p)).intTeam <> intTeam Or udtPlayer(.intPenaltyShot(p)).intStatus(intDay) <> 1 Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPenaltyShot(p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPenaltyShot(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intPenaltyShot(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPenaltyShot(p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intPenaltyShot(p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intPenaltyShot(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                    End If
                Next p
                'Validate Extra (no need to verify for extra forward in normal/pp)
                If .intExtraForward(1) <> 0 Then
                    ' Extra forwards 1 to 3 form the group named Normal in the message and are
                    ' compared among themselves.
                    If .intExtraForward(1) = .intExtraForward(2) Or .intExtraForward(1) = .intExtraForward(3) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraForward(1)).strName & " is used twice in Extra Forward Normal" & vbNewLine
                    End If
                End If
                If .intExtraForward(2) <> 0 Then
                    If .intExtraForward(2) = .intExtraForward(3) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraForward(2)).strName & " is used twice in Extra Forward Normal" & vbNewLine
                    End If
                End If
                ' The two power-play extras, slots 4 and 5, are a pair, so one comparison covers
                ' them.
                If .intExtraForward(4) <> 0 Then
                    If .intExtraForward(4) = .intExtraForward(5) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraForward(4)).strName & " is used twice in Extra Forward PP" & vbNewLine
                    End If
                End If
                'Defense
                If .intExtraDefense(1) <> 0 Then
                    ' Extra defense slots 1 to 3 form the Normal group. Indexes 0 and 5 are
                    ' compared below as the pair the message names PK.
                    If .intExtraDefense(1) = .intExtraDefense(2) Or .intExtraDefense(1) = .intExtraDefense(3) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraDefense(1)).strName & " is used twice in Extra Defense Normal" & vbNewLine
                    End If
                End If
                If .intExtraDefense(2) <> 0 Then
                    If .intExtraDefense(2) = .intExtraDefense(3) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraDefense(2)).strName & " is used twice in Extra Defense Normal" & vbNewLine
                    End If
                End If
                If .intExtraDefense(0) <> 0 Then
                    If .intExtraDefense(0) = .intExtraDefense(5) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intExtraDefense(0)).strName & " is used twice in Extra Defense PK" & vbNewLine
                    End If
                End If
                'PenaltyShot
                If .intPenaltyShot(1) <> 0 Then
                    ' All five penalty shooters must differ. Each is compared with the ones after
                    ' it, which makes ten comparisons.
                    If .intPenaltyShot(1) = .intPenaltyShot(2) Or .intPenaltyShot(1) = .intPenaltyShot(3) Or .intPenaltyShot(1) = .intPenaltyShot(4) Or .intPenaltyShot(1) = .intPenaltyShot(5) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intPenaltyShot(1)).strName & " is used twice in Extra Penalty Shot" & vbNewLine
                    End If
                End If
                If .intPenaltyShot(2) <> 0 Then
                    If .intPenaltyShot(2) = .intPenaltyShot(3) Or .intPenaltyShot(2) = .intPenaltyShot(4) Or .intPenaltyShot(2) = .intPenaltyShot(5) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intPenaltyShot(2)).strName & " is used twice in Extra Penalty Shot" & vbNewLine
                    End If
                End If
                If .intPenaltyShot(3) <> 0 Then
                    If .intPenaltyShot(3) = .intPenaltyShot(4) Or .intPenaltyShot(3) = .intPenaltyShot(5) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intPenaltyShot(3)).strName & " is used twice in Extra Penalty Shot" & vbNewLine
                    End If
                End If
                ' Shooter 4 against shooter 5 closes the chain. Shooter 5 has no later slot to
                ' compare with.
                If .intPenaltyShot(4) <> 0 Then
                    If .intPenaltyShot(4) = .intPenaltyShot(5) Then
                        CheckLinesFarm = False
                        strNewName = strNewName & udtPlayer(.intPenaltyShot(4)).strName & " is used twice in Extra Penalty Shot" & vbNewLine
                    End If
                End If
                'Check OT
                If udtLeague.booFarmCustomOTLines = True Then
                    ' Overtime lines are validated only when the league uses custom farm OT lines.
                    ' Otherwise their slots are not read at all, neither for roster nor for
                    ' duplicates.
                    For p = 1 To 10
                        If .intOTForward(p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intOTForward(p)).intStatus(intDay) <> 1 Or udtPlayer(.intOTForward(p)).intTeam <> intTeam Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intOTForward(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intOTForward(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intOTForward(p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intOTForward(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                    Next p
                    If .intOTForward(1) <> 0 Then
                        ' OT forwards 1 to 6 are compared pairwise among themselves. Slots 7 to 10
                        ' are each compared with every earlier slot, so any non-empty id repeated
                        ' anywhere among the ten is reported.
                        If .intOTForward(1) = .intOTForward(2) Or .intOTForward(1) = .intOTForward(3) Or .intOTForward(1) = .intOTForward(4) Or .intOTForward(1) = .intOTForward(5) Or .intOTForward(1) = .intOTForward(6) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(1)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(2) <> 0 Then
                        If .intOTForward(2) = .intOTForward(3) Or .intOTForward(2) = .intOTForward(4) Or .intOTForward(2) = .intOTForward(5) Or .intOTForward(2) = .intOTForward(6) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(2)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(3) <> 0 Then
                        If .intOTForward(3) = .intOTForward(4) Or .intOTForward(3) = .intOTForward(5) Or .intOTForward(3) = .intOTForward(6) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(3)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(4) <> 0 Then
                        If .intOTForward(4) = .intOTForward(5) Or .intOTForward(4) = .intOTForward(6) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(4)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(5) <> 0 Then
                        If .intOTForward(5) = .intOTForward(6) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(5)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(7) <> 0 Then
                        If .intOTForward(7) = .intOTForward(1) Or .intOTForward(7) = .intOTForward(2) Or .intOTForward(7) = .intOTForward(3) Or .intOTForward(7) = .intOTForward(4) Or .intOTForward(7) = .intOTForward(5) Or .intOTForward(7) = .intOTForward(6) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(7)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(8) <> 0 Then
                        If .intOTForward(8) = .intOTForward(1) Or .intOTForward(8) = .intOTForward(2) Or .intOTForward(8) = .intOTForward(3) Or .intOTForward(8) = .intOTForward(4) Or .intOTForward(8) = .intOTForward(5) Or .intOTForward(8) = .intOTForward(6) Or .intOTForward(8) = .intOTForward(7) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(8)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(9) <> 0 Then
                        If .intOTForward(9) = .intOTForward(1) Or .intOTForward(9) = .intOTForward(2) Or .intOTForward(9) = .intOTForward(3) Or .intOTForward(9) = .intOTForward(4) Or .intOTForward(9) = .intOTForward(5) Or .intOTForward(9) = .intOTForward(6) Or .intOTForward(9) = .intOTForward(7) Or .intOTForward(9) = .intOTForward(8) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(9)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If
                    If .intOTForward(10) <> 0 Then
                        ' Slot 10 is compared with all nine earlier slots, the longest test in the
                        ' chain.
                        If .intOTForward(10) = .intOTForward(1) Or .intOTForward(10) = .intOTForward(2) Or .intOTForward(10) = .intOTForward(3) Or .intOTForward(10) = .intOTForward(4) Or .intOTForward(10) = .intOTForward(5) Or .intOTForward(10) = .intOTForward(6) Or .intOTForward(10) = .intOTForward(7) Or .intOTForward(10) = .intOTForward(8) Or .intOTForward(10) = .intOTForward(9) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTForward(10)).strName & " is used twice in OT Forward" & vbNewLine
                        End If
                    End If

                    For p = 1 To 5
                        ' The five OT defense slots get the same roster and health test as the OT
                        ' forwards.
                        If .intOTDefense(p) = 0 Then
                            'Nothing to do, valid
                        ElseIf udtPlayer(.intOTDefense(p)).intStatus(intDay) <> 1 Or udtPlayer(.intOTDefense(p)).intTeam <> intTeam Then
                            'Not a player of that team or not on the roster
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTDefense(p)).strName & " is not on Farm roster for this team." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intOTDefense(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        ElseIf udtPlayer(.intOTDefense(p)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intOTDefense(p)).intSuspension >= intDay Then
                            'Take also the concideration that i may report the player to the game.
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTDefense(p)).strName & " is injured or suspended." & vbNewLine
                            WipePlayerFromTeamLines(intTeam, .intOTDefense(p), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        End If
                    Next p
                    If .intOTDefense(1) <> 0 Then
                        ' All ten pairs among the five OT defense slots are covered by this chain
                        ' of four tests.
                        If .intOTDefense(1) = .intOTDefense(2) Or .intOTDefense(1) = .intOTDefense(3) Or .intOTDefense(1) = .intOTDefense(4) Or .intOTDefense(1) = .intOTDefense(5) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTDefense(1)).strName & " is used twice in OT Defense" & vbNewLine
                        End If
                    End If
                    If .intOTDefense(2) <> 0 Then
                        If .intOTDefense(2) = .intOTDefense(3) Or .intOTDefense(2) = .intOTDefense(4) Or .intOTDefense(2) = .intOTDefense(5) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTDefense(2)).strName & " is used twice in OT Defense" & vbNewLine
                        End If
                    End If
                    If .intOTDefense(3) <> 0 Then
                        If .intOTDefense(3) = .intOTDefense(4) Or .intOTDefense(3) = .intOTDefense(5) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTDefense(3)).strName & " is used twice in OT Defense" & vbNewLine
                        End If
                    End If
                    If .intOTDefense(4) <> 0 Then
                        If .intOTDefense(4) = .intOTDefense(5) Then
                            CheckLinesFarm = False
                            strNewName = strNewName & udtPlayer(.intOTDefense(4)).strName & " is used twice in OT Defense" & vbNewLine
                        End If
                    End If
                End If
                'Check goalies
                If .intStartGoaler = 0 Then
                    'Nothing to do, valid
                ElseIf udtGoaler(.intStartGoaler).intTeam <> intTeam Or udtGoaler(.intStartGoaler).intStatus(intDay) <> 1 Then
                    ' Goalies come from the separate udtGoaler array and are not passed to
                    ' WipePlayerFromTeamLines. A refused goalie's position is simply set to 0, and
                    ' the checks that follow see it as empty.
                    CheckLinesFarm = False
                    strNewName = strNewName & udtGoaler(.intStartGoaler).strName & " is not on Farm roster for this team." & vbNewLine
                    .intStartGoaler = 0
                ElseIf udtGoaler(.intStartGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtGoaler(.intStartGoaler).intSuspension >= intDay Then
                    ' Goalies use the same projected-condition rule as skaters: condition plus
                    ' sngLowestRecoveryRate times (intDay - 1) must reach 95, and a suspension
                    ' count at or above the day blocks them.
                    CheckLinesFarm = False
                    strNewName = strNewName & udtGoaler(.intStartGoaler).strName & " is injured or suspended." & vbNewLine
                    ' Clearing the starter does not move the backup up. The starting position is
                    ' left empty.
                    .intStartGoaler = 0
                End If
                ' The backup goalie gets the same two tests, in the same order, as the starter.
                If .intBackUpGoaler = 0 Then
                    'Nothing to do, valid
                ElseIf udtGoaler(.intBackUpGoaler).intTeam <> intTeam Or udtGoaler(.intBackUpGoaler).intStatus(intDay) <> 1 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & udtGoaler(.intBackUpGoaler).strName & " is not on Farm roster for this team." & vbNewLine
                    .intBackUpGoaler = 0
                ElseIf udtGoaler(.intBackUpGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtGoaler(.intBackUpGoaler).intSuspension >= intDay Then
                    CheckLinesFarm = False
                    strNewName = strNewName & udtGoaler(.intBackUpGoaler).strName & " is injured or suspended." & vbNewLine
                    .intBackUpGoaler = 0
                End If
                ' When the league setting is 2, any third goalie is cleared without a message
                ' before the third-goalie check runs. In that mode the third position never adds
                ' an error.
                If udtLeague.intFarmGoalerInGame = 2 Then 'The "traditional" way
                    If .intThirdGoaler <> 0 Then .intThirdGoaler = 0
                End If
                ' The third goalie is checked only if it is still set after the two-goalie rule
                ' above.
                If .intThirdGoaler = 0 Then
                    'Nothing to do, valid
                ElseIf udtGoaler(.intThirdGoaler).intTeam <> intTeam Or udtGoaler(.intThirdGoaler).intStatus(intDay) <> 1 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & udtGoaler(.intThirdGoaler).strName & " is not on Farm roster for this team." & vbNewLine
                    .intThirdGoaler = 0
                ElseIf udtGoaler(.intThirdGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtGoaler(.intThirdGoaler).intSuspension >= intDay Then
                    CheckLinesFarm = False
                    strNewName = strNewName & udtGoaler(.intThirdGoaler).strName & " is injured or suspended." & vbNewLine
                    .intThirdGoaler = 0
                End If
                ' The goalie duplicate checks run after refused goalies have been zeroed, and each
                ' requires a nonzero first value. A refused goalie is therefore not also reported
                ' as a duplicate, and two empty positions are skipped.
                If .intStartGoaler = .intBackUpGoaler Then
                    If .intStartGoaler <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & "Starting Goalie and BackUp Goalie are the same" & vbNewLine
                    End If
                End If
                If .intStartGoaler = .intThirdGoaler Then
                    If .intStartGoaler <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & "Starting Goalie and Third Goalie are the same" & vbNewLine
                    End If
                End If
                ' Three goalie positions give three pairwise comparisons. A match adds a message
                ' but clears neither goalie.
                If .intBackUpGoaler = .intThirdGoaler Then
                    If .intBackUpGoaler <> 0 Then
                        CheckLinesFarm = False
                        strNewName = strNewName & "BackUp Goalie and Third Goalie are the same" & vbNewLine
                    End If
                End If
                'Are the %times fine?
                If .intNormalTrioTime(1) + .intNormalTrioTime(2) + .intNormalTrioTime(3) + .intNormalTrioTime(4) <> 100 Then
                    ' Time shares must total exactly 100, for example 40, 30, 20 and 10 for the
                    ' four forward lines. A total of 99 or 101 both fail.
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total Forward Time Lines is not equal to " & 100 & vbNewLine
                End If
                ' Defense shares are summed apart from forward shares, so each set of four must
                ' reach 100 on its own.
                If .intNormalDuoTime(1) + .intNormalDuoTime(2) + .intNormalDuoTime(3) + .intNormalDuoTime(4) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total Defense Time Lines is not equal to " & 100 & vbNewLine
                End If
                ' Each special-team group splits its time between two units, so 60 and 40 passes
                ' and 60 and 60 fails.
                If .intPPTrioTime(1) + .intPPTrioTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total PP Forward Time Lines is not equal to " & 100 & vbNewLine
                End If
                If .intPPDuoTime(1) + .intPPDuoTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total PP Defense Time Lines is not equal to " & 100 & vbNewLine
                End If
                If .intPKTrioTime(1) + .intPKTrioTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total PK Forward Time Lines is not equal to " & 100 & vbNewLine
                End If
                If .intPKDuoTime(1) + .intPKDuoTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total PK Defense Time Lines is not equal to " & 100 & vbNewLine
                End If
                If .int44TrioTime(1) + .int44TrioTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total 44 Forward Time Lines is not equal to " & 100 & vbNewLine
                End If
                If .int44DuoTime(1) + .int44DuoTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total 44 Defense Time Lines is not equal to " & 100 & vbNewLine
                End If
                ' PK3 units follow the same two-unit, total-100 rule as the other special teams.
                If .intPK3TrioTime(1) + .intPK3TrioTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total PK3 Forward Time Lines is not equal to " & 100 & vbNewLine
                End If
                If .intPK3DuoTime(1) + .intPK3DuoTime(2) <> 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Total PK3 Defense Time Lines is not equal to " & 100 & vbNewLine
                End If
                ' Without the forced setting, each three-part plan may total at most 5: 2, 2 and 1
                ' passes, and so does 1, 0 and 0. With the setting, the Else branch requires
                ' exactly 5.
                If Not udtLeague.booFarmForceGameStrategiesAt5 Then
                    For i = 1 To 4
                        If .intNormalTrioPlan(i, 1) + .intNormalTrioPlan(i, 2) + .intNormalTrioPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "Normal Trio Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        ' Each normal line's defense pair has its own plan and is checked against
                        ' the same limit of 5.
                        If .intNormalDuoPlan(i, 1) + .intNormalDuoPlan(i, 2) + .intNormalDuoPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "Normal Duo Plan " & i & " is over " & 5 & vbNewLine
                        End If
                    Next i
                    For i = 1 To 2
                        ' Special-team plans have the same three components and the same limit for
                        ' each of their two units.
                        If .intPPTrioPlan(i, 1) + .intPPTrioPlan(i, 2) + .intPPTrioPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PP Trio Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        If .intPPDuoPlan(i, 1) + .intPPDuoPlan(i, 2) + .intPPDuoPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PP Duo Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        If .intPKTrioPlan(i, 1) + .intPKTrioPlan(i, 2) + .intPKTrioPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK Trio Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        If .intPKDuoPlan(i, 1) + .intPKDuoPlan(i, 2) + .intPKDuoPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK Duo Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        If .int44TrioPlan(i, 1) + .int44TrioPlan(i, 2) + .int44TrioPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "44 Trio Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        If .int44DuoPlan(i, 1) + .int44DuoPlan(i, 2) + .int44DuoPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "44 Duo Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        If .intPK3TrioPlan(i, 1) + .intPK3TrioPlan(i, 2) + .intPK3TrioPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK3 Trio Plan " & i & " is over " & 5 & vbNewLine
                        End If
                        If .intPK3DuoPlan(i, 1) + .intPK3DuoPlan(i, 2) + .intPK3DuoPlan(i, 3) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK3 Duo Plan " & i & " is over " & 5 & vbNewLine
                        End If
                    Next i
                    'Validate Team-Wide Strategies
                    For i = 0 To 4
                        ' Team-wide strategies are stored in rows 0 to 4 with components 0 to 2.
                        ' The message adds 1, so users see them numbered 1 to 5.
                        If .intCoach(i, 0) + .intCoach(i, 1) + .intCoach(i, 2) > 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "Team Wide Strategies " & i + 1 & " is over " & 5 & vbNewLine
                        End If
                    Next i
                Else
                    ' In forced mode, a plan of 1, 1 and 1, which would pass the limit above,
                    ' fails here because it totals 3 rather than 5.
                    For i = 1 To 4
                        If .intNormalTrioPlan(i, 1) + .intNormalTrioPlan(i, 2) + .intNormalTrioPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "Normal Trio Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                        If .intNormalDuoPlan(i, 1) + .intNormalDuoPlan(i, 2) + .intNormalDuoPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "Normal Duo Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                    Next i
                    For i = 1 To 2
                        If .intPPTrioPlan(i, 1) + .intPPTrioPlan(i, 2) + .intPPTrioPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PP Trio Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                        If .intPPDuoPlan(i, 1) + .intPPDuoPlan(i, 2) + .intPPDuoPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PP Duo Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If

                        If .intPKTrioPlan(i, 1) + .intPKTrioPlan(i, 2) + .intPKTrioPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK Trio Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                        If .intPKDuoPlan(i, 1) + .intPKDuoPlan(i, 2) + .intPKDuoPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK Duo Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If

                        If .int44TrioPlan(i, 1) + .int44TrioPlan(i, 2) + .int44TrioPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "44 Trio Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                        If .int44DuoPlan(i, 1) + .int44DuoPlan(i, 2) + .int44DuoPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "44 Duo Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                        If .intPK3TrioPlan(i, 1) + .intPK3TrioPlan(i, 2) + .intPK3TrioPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK3 Trio Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                        If .intPK3DuoPlan(i, 1) + .intPK3DuoPlan(i, 2) + .intPK3DuoPlan(i, 3) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "PK3 Duo Plan " & i & " is not equal to " & 5 & vbNewLine
                        End If
                    Next i
                    'Validate Team-Wide Strategies
                    For i = 0 To 4
                        ' In forced mode, every team-wide strategy row must also total exactly 5.
                        If .intCoach(i, 0) + .intCoach(i, 1) + .intCoach(i, 2) <> 5 Then
                            CheckLinesFarm = False
                            strNewName = strNewName & "Team Wide Strategies " & i + 1 & " is not equal to " & 5 & vbNewLine
                        End If
                    Next i
                End If
                'Check Winning/Losing by # of goals
                If Not .intCoachGoal(0) > .intCoachGoal(1) Then
                    ' The coaching goal thresholds must fall from index 0 to index 2 and rise from
                    ' 2 to 4; for example, 3, 2, 1, 2, 3 passes. The ElseIf chain reports only the
                    ' first broken step, so a second problem appears only after the first is
                    ' corrected.
                    CheckLinesFarm = False
                    strNewName = strNewName & "Team Wide Strategies Winning By #1 is incorrect." & vbNewLine
                ElseIf Not .intCoachGoal(1) > .intCoachGoal(2) Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Team Wide Strategies Winning By #2 is incorrect." & vbNewLine
                ElseIf Not .intCoachGoal(3) > .intCoachGoal(2) Then
                    ' The losing thresholds must rise again from index 2, so index 2 sits below
                    ' both of its neighbours.
                    CheckLinesFarm = False
                    strNewName = strNewName & "Team Wide Strategies Losing By #1 is incorrect." & vbNewLine
                ElseIf Not .intCoachGoal(4) > .intCoachGoal(3) Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Team Wide Strategies Losing By #2 is incorrect." & vbNewLine
                End If
                ' Both goal checks can fire for one value. With an enforced minimum of 3, a value
                ' of 0 fails this check and the 1 to 100 range below, while a value of 2 fails
                ' only this one.
                If .intPullGoalerMinGoal < udtLeague.intPullGoalerMinGoalEnforce Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Goalie 'Minimum # of Goals before Remove from Game' is incorrect. It must be at least " & udtLeague.intPullGoalerMinGoalEnforce & "." & vbNewLine
                End If
                ' A value inside 1 to 100 can still have failed above if it is below the league
                ' minimum.
                If .intPullGoalerMinGoal < 1 Or .intPullGoalerMinGoal > 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Goalie 'Minimum # of Goals before Remove from Game' is incorrect." & vbNewLine
                End If
                ' The save-percentage threshold is an integer that must lie between 1 and 100.
                If .intPullGoalerMinPct < 1 Or .intPullGoalerMinPct > 100 Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Goalie 'Save PCT Under before Remove from Game' is incorrect." & vbNewLine
                End If
                ' The upper bound on the removal time comes from udtLeague.intPullGoalerMax, not
                ' from a fixed number.
                If .intRemoveGoaliesSecond < 1 Or .intRemoveGoaliesSecond > udtLeague.intPullGoalerMax Then
                    CheckLinesFarm = False
                    strNewName = strNewName & "Goalie 'When to remove the goalies from goal if trailing by 1 in third period (In second)' is incorrect." & vbNewLine
                End If
                ' The distinct-skater count starts here. Entries are set to -1 so that an unfilled
                ' entry never matches a player id or the empty value 0.
                For p = 1 To 25
                    intTrio1(p) = -1
                Next p
                ' p now holds how many distinct values have been stored. Entries 1 to p are filled
                ' and the rest still hold -1.
                p = 0
                ' Extras and penalty shooters are gathered first. Each value is looked up in
                ' entries 1 to 24 and appended only if it is not there.
                For i = 0 To 5
                    j = 0
                    booFound = False
                    ' The search is linear: j runs from 1 up to 24 and stops at the first match.
                    ' If 7 is already at entry 1, a second 7 is found at j = 1 and skipped. A new
                    ' 9 walks all 24 entries, matching none, and is stored at p + 1.
                    Do While j < 24 And booFound = False
                        j += 1
                        ' The empty value 0 is handled like any id. The first empty slot met takes
                        ' one entry, and later empty slots are found as already present.
                        If intTrio1(j) = .intExtraForward(i) Then
                            booFound = True
                        End If
                    Loop
                    If booFound = False Then
                        ' At most 24 distinct values fit. When a 25th new value appears, the
                        ' message is added and control jumps to LinesCounted, leaving the With
                        ' block and skipping the rest of the count.
                        If p >= 24 Then
                            ' The jump follows at once, so this message is added at most once per
                            ' call. No False is set here; the check at LinesCounted does that.
                            strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                            GoTo LinesCounted
                        Else
                            ' p is incremented before the store, so entries 1 to p always hold the
                            ' collected values and p equals their number.
                            p += 1
                            intTrio1(p) = .intExtraForward(i)
                        End If
                    End If
                    ' The same search-and-append step is repeated for the extra defense value at
                    ' the same index before the loop moves on.
                    j = 0
                    booFound = False
                    Do While j < 24 And booFound = False
                        j += 1
                        If intTrio1(j) = .intExtraDefense(i) Then
                            booFound = True
                        End If
                    Loop
                    If booFound = False Then
                        If p >= 24 Then
                            strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                            GoTo LinesCounted
                        Else
                            p += 1
                            intTrio1(p) = .intExtraDefense(i)
                        End If
                    End If
                    ' As in the validation loop, penalty-shot index 0 is skipped.
                    If i <> 0 Then
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            If intTrio1(j) = .intPenaltyShot(i) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            ' A shooter already stored as an extra, or under any earlier slot, is
                            ' found by the search and not counted again.
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intPenaltyShot(i)
                            End If
                        End If
                    End If
                Next i
                ' Normal lines add up to 20 slots: four lines of three forwards and two defense.
                ' Players already stored from the extras are skipped by the search.
                For i = 1 To 4
                    For v = 1 To 3
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            If intTrio1(j) = .intNormalTrio(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intNormalTrio(i, v)
                            End If
                        End If
                    Next v
                    For v = 1 To 2
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            If intTrio1(j) = .intNormalDuo(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intNormalDuo(i, v)
                            End If
                        End If
                    Next v
                Next i
                ' Special-team units are counted last. Last-minute and OT slots and goalies are
                ' not part of the count, so they never add to the limit of 24.
                For i = 1 To 2
                    For v = 1 To 3
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            If intTrio1(j) = .intPPTrio(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intPPTrio(i, v)
                            End If
                        End If
                    Next v
                    ' Inside this two-slot loop each v triggers six searches: PP defense, 4-vs-4
                    ' forward, 4-vs-4 defense, PK forward, PK defense and PK3 defense, mirroring
                    ' the validation loop above.
                    For v = 1 To 2
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            If intTrio1(j) = .intPPDuo(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intPPDuo(i, v)
                            End If
                        End If
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            ' 4-vs-4 forwards are counted at two slots per unit, inside the
                            ' defense loop, which matches how they were validated.
                            If intTrio1(j) = .int44Trio(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .int44Trio(i, v)
                            End If
                        End If
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            If intTrio1(j) = .int44Duo(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .int44Duo(i, v)
                            End If
                        End If
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            ' PK forwards are also read at two slots here, the same two slots the
                            ' PK checks use.
                            If intTrio1(j) = .intPKTrio(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intPKTrio(i, v)
                            End If
                        End If
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            If intTrio1(j) = .intPKDuo(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intPKDuo(i, v)
                            End If
                        End If
                        j = 0
                        booFound = False
                        Do While j < 24 And booFound = False
                            j += 1
                            ' PK3 defense slots are added here; the single PK3 forward follows
                            ' after the inner loop.
                            If intTrio1(j) = .intPK3Duo(i, v) Then
                                booFound = True
                            End If
                        Loop
                        If booFound = False Then
                            If p >= 24 Then
                                strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                                GoTo LinesCounted
                            Else
                                p += 1
                                intTrio1(p) = .intPK3Duo(i, v)
                            End If
                        End If
                    Next v
                    ' The one PK3 forward slot of unit i is searched and added after both inner
                    ' loops are done.
                    j = 0
                    booFound = False
                    Do While j < 24 And booFound = False
                        j += 1
                        If intTrio1(j) = .intPK3Trio(i, 1) Then
                            booFound = True
                        End If
                    Loop
                    If booFound = False Then
                        If p >= 24 Then
                            strNewName = strNewName & "More that " & 24 & " Players Found" & vbNewLine
                            GoTo LinesCounted
                        Else
                            p += 1
                            intTrio1(p) = .intPK3Trio(i, 1)
                        End If
                    End If
                Next i
            End With
' Reached either by leaving the With block normally or by the jump taken when the distinct count
' passes 24.
LinesCounted:
            ' An empty string means no check failed. The result stays True and the text is
            ' replaced so the message box has something to show.
            If strNewName = "" Then
                strNewName = "Lines are perfect!"
            Else
                ' Set again here because the skater-count overflow adds its message without
                ' setting the result. Any collected text therefore makes the call return False.
                CheckLinesFarm = False
                ' The transaction entry is written only when errors exist and the caller asked for
                ' it. Perfect lines are never logged.
                If booVerboseTransaction = True Then
                    ' The entry names the farm team, then its parent team in brackets, followed by
                    ' the full list of collected errors.
                    Transaction(udtTeam(intTeam).udtFarm.strName & " (" & udtTeam(intTeam).strName & ") lines errors : " & strNewName, TransactionType.RosterLineError)
                End If
            End If
            ' The box is shown in both outcomes, so a verbose call also confirms lines that passed
            ' every check.
            If booVerbose = True Then MsgE(strNewName, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            ' Any exception raised during the checks goes to CatchError and the lines count as
            ' invalid. Messages collected before the exception are neither shown nor logged.
            CatchError(ex)
            CheckLinesFarm = False
        End Try
    End Function

End Module
