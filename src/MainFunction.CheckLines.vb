Partial Module MainFunction

    ''' <summary>
    ''' Checks one team's line set for one day and returns True only when no warning was produced.
    ''' It does not stop at the first problem: it reports everything in one message and clears
    ''' invalid players and goalies as it goes. This means a False result can come with changed line
    ''' data.
    ''' </summary>
    Public Function CheckLines(ByVal intTeam As Short, ByVal booVerbose As Boolean, ByVal intDay As Short, Optional ByVal booVerboseTransaction As Boolean = False) As Boolean
        ' Validates the line set stored for one team and one game day against the player and
        ' goalie records and the league settings, adding a message for each broken rule. After the
        ' arguments pass their range tests, all work happens inside a With on
        ' udtTeam(intTeam).udtLine(intDay). Skater slots are checked group by group for being
        ' filled, on the roster for that day and fit to play, then for repeats inside each unit
        ' and, where league flags ask, across units. Goalies, ice-time shares, strategy sums, goal
        ' thresholds and goalie-pull settings follow. The collected text is then optionally logged
        ' through Transaction and shown through VelleRio.MsgE.
        Try
            'validation of parameter value 
            If intTeam < 1 Or intTeam > 100 Then
                ' A team number outside 1 to 100 is rejected before udtTeam is indexed. The ElseIf
                ' that reads udtTeam(intTeam).booUse comes only after this range test, so an
                ' out-of-range team never reaches that array lookup. VB's Or evaluates both sides,
                ' which does no harm here because both are plain comparisons.
                VelleRio.GeneralError()
                ' Leaving here skips the whole With block. An invalid call changes no line data,
                ' passes nobody to WipePlayerFromTeamLines, writes no transaction and never shows
                ' the warning box, even when booVerbose is True.
                Return False
            ElseIf Not udtTeam(intTeam).booUse Then
                ' Reached for a team number inside 1 to 100 whose booUse flag is False. That
                ' team's lines are not examined at all, and the result is False, the same as for a
                ' bad index.
                VelleRio.GeneralError()
                Return False
            ElseIf intDay < 1 Or intDay > 10 Then
                ' The day must be 1 to 10. It is used below as the udtLine index, as the day
                ' offset in the fitness formula and in the suspension test, so on day 1 no
                ' recovery is added to a player's condition.
                VelleRio.GeneralError()
                ' As with the team checks, this return happens before strWarning is declared. The
                ' caller gets False with no text from this function beyond whatever
                ' VelleRio.GeneralError reports.
                Return False
            End If

            ' strWarning collects one line per problem, each ending with a newline. Its emptiness
            ' at the end decides the final result text.
            Dim strWarning As String = "", i As Short, j As Short

            ' Every field reference below, including the goalie clears, acts on this team's line
            ' set for intDay only. Other days are untouched.
            With udtTeam(intTeam).udtLine(intDay)

                ' The function name doubles as the result variable. It starts True and every
                ' failing check sets it False without leaving, so all problems are gathered before
                ' the final report.
                CheckLines = True

                ' Four even-strength lines are walked. For each line the five slots are first
                ' validated one by one and then compared with each other, so the repeat tests for
                ' line i always see that line after its own WipePlayerFromTeamLines calls.
                For i = 1 To 4

                    ' j indexes the three forward slots and also picks the label from strPosition,
                    ' so strPosition must have entries 1 to 3 for these messages to build.
                    For j = 1 To 3

                        ' A player number of 0 marks an empty slot. Because of the ElseIf chain,
                        ' an empty slot is never looked up in udtPlayer for the roster or health
                        ' tests.
                        If .intNormalTrio(i, j) = 0 Then
                            ' An empty slot adds its warning but calls no wipe, because there is
                            ' no player number to remove. Each slot produces at most one of the
                            ' three warnings, because the tests form a single If/ElseIf chain.
                            CheckLines = False
                            strWarning &= "Normal line # " & i & " " & strPosition(j) & " is empty." & System.Environment.NewLine
                        ElseIf Not (udtPlayer(.intNormalTrio(i, j)).intStatus(intDay) = 3) Or Not udtPlayer(.intNormalTrio(i, j)).intTeam = intTeam Then
                            ' The slot passes the roster test only if the player's intStatus for
                            ' intDay equals 3 and the player's intTeam equals this team. A player
                            ' whose intTeam points to another team fails even with status 3, and a
                            ' player of this team with any other status value for that day fails
                            ' too.
                            CheckLines = False
                            strWarning &= udtPlayer(.intNormalTrio(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            ' The warning text is built before this call, so the name is read from
                            ' the player number as it was found in the slot. The player number is
                            ' passed, not the slot position, together with the team, the day,
                            ' False and the Pro type. What gets removed is decided inside
                            ' WipePlayerFromTeamLines.
                            WipePlayerFromTeamLines(intTeam, .intNormalTrio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intNormalTrio(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intNormalTrio(i, j)).intSuspension >= intDay Then
                            ' Fitness adds sngLowestRecoveryRate to the stored condition for each
                            ' day after day 1. Example: a condition of 90 with a rate of 2 gives
                            ' 94 on day 3 and fails, then 96 on day 4 and passes. A suspension
                            ' value of 2 blocks days 1 and 2 and allows day 3, because the test is
                            ' intSuspension >= intDay.
                            CheckLines = False
                            strWarning &= udtPlayer(.intNormalTrio(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            ' This branch makes the same call with the same arguments as the
                            ' roster failure, so both causes have the same effect on the line
                            ' data. Only the warning text tells them apart.
                            WipePlayerFromTeamLines(intTeam, .intNormalTrio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                    Next j

                    ' Defense pairs use the same three-step test as the forwards: empty, then
                    ' roster, then condition and suspension.
                    For j = 1 To 2

                        ' Defense slots are labelled by number rather than through strPosition, so
                        ' the message reads like "Normal line # 2 Defense #1 is empty."
                        If .intNormalDuo(i, j) = 0 Then
                            CheckLines = False
                            strWarning &= "Normal line # " & i & " Defense #" & j & " is empty." & System.Environment.NewLine
                        ElseIf Not (udtPlayer(.intNormalDuo(i, j)).intStatus(intDay) = 3) Or Not udtPlayer(.intNormalDuo(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intNormalDuo(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intNormalDuo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intNormalDuo(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intNormalDuo(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intNormalDuo(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intNormalDuo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                    Next j

                    ' Within a line, the five slots form 10 pairs, split here as 4, 3, 2 and 1
                    ' comparisons. Each message names the lower slot. These checks run after the
                    ' wipe calls above for the same line.
                    If .intNormalTrio(i, 1) = .intNormalTrio(i, 2) Or .intNormalTrio(i, 1) = .intNormalTrio(i, 3) Or .intNormalTrio(i, 1) = .intNormalDuo(i, 1) Or .intNormalTrio(i, 1) = .intNormalDuo(i, 2) Then
                        ' Each If ORs all its comparisons, so a player placed in several slots of
                        ' one line is reported once for each earlier slot that matches a later
                        ' one. Example: the same number in trio slots 1, 2 and 3 adds two
                        ' warnings, one from slot 1 and one from slot 2.
                        CheckLines = False
                        ' Empty slots hold 0, so two empty slots in this line compare equal. They
                        ' add this warning as well as their empty-slot warnings, and the name is
                        ' read from udtPlayer(0).
                        strWarning &= udtPlayer(.intNormalTrio(i, 1)).strName & " is used twice in Normal line #" & i & System.Environment.NewLine
                    End If

                    ' Slot 2 skips slot 1, which the test above already compared against it, so no
                    ' pair is compared twice within one line.
                    If .intNormalTrio(i, 2) = .intNormalTrio(i, 3) Or .intNormalTrio(i, 2) = .intNormalDuo(i, 1) Or .intNormalTrio(i, 2) = .intNormalDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(i, 2)).strName & " is used twice in Normal line #" & i & System.Environment.NewLine
                    End If

                    ' The third forward only needs comparing with the two defense slots. Both
                    ' forward pairs that involve it are covered by the two tests above.
                    If .intNormalTrio(i, 3) = .intNormalDuo(i, 1) Or .intNormalTrio(i, 3) = .intNormalDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(i, 3)).strName & " is used twice in Normal line #" & i & System.Environment.NewLine
                    End If

                    ' This is the last of the ten pairs. For a repeated defenseman the message
                    ' names defense slot 1.
                    If .intNormalDuo(i, 1) = .intNormalDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(i, 1)).strName & " is used twice in Normal line #" & i & System.Environment.NewLine
                    End If

                Next i

                If udtLeague.booBlockPlayerFromPlayingLines12 Then

                    If .intNormalTrio(1, 1) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 3) _
                            Or .intNormalTrio(1, 1) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 1) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 1)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(1, 2) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 3) _
                            Or .intNormalTrio(1, 2) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 2) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 2)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(1, 3) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 3) _
                            Or .intNormalTrio(1, 3) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 3) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 3)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(1, 1) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 3) _
                            Or .intNormalDuo(1, 1) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 1) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(1, 1)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(1, 2) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 3) _
                            Or .intNormalDuo(1, 2) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 2) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(1, 2)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                End If

                If udtLeague.booBlockPlayerFromPlayingLines123 And Not udtLeague.booBlockPlayerFromPlayingLines12 Then

                    ' The comparisons and messages here match the block above slot for slot. If
                    ' one is changed without the other, the two league settings would report the
                    ' same conflict differently.
                    If .intNormalTrio(1, 1) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 3) _
                            Or .intNormalTrio(1, 1) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 1) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 1)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(1, 2) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 3) _
                            Or .intNormalTrio(1, 2) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 2) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 2)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(1, 3) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 3) _
                            Or .intNormalTrio(1, 3) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 3) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 3)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(1, 1) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 3) _
                            Or .intNormalDuo(1, 1) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 1) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(1, 1)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(1, 2) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 3) _
                            Or .intNormalDuo(1, 2) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 2) = .intNormalDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(1, 2)).strName & " is used twice in normal lines 1 and 2." & System.Environment.NewLine
                    End If

                End If

                If udtLeague.booBlockPlayerFromPlayingLines123 Then

                    If .intNormalTrio(1, 1) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 1) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 1) = .intNormalTrio(3, 3) _
                            Or .intNormalTrio(1, 1) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 1) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 1)).strName & " is used twice in normal lines 1 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(1, 2) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 2) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 2) = .intNormalTrio(3, 3) _
                            Or .intNormalTrio(1, 2) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 2) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 2)).strName & " is used twice in normal lines 1 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(1, 3) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 3) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 3) = .intNormalTrio(3, 3) _
                            Or .intNormalTrio(1, 3) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 3) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(1, 3)).strName & " is used twice in normal lines 1 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(1, 1) = .intNormalTrio(3, 1) Or .intNormalDuo(1, 1) = .intNormalTrio(3, 2) Or .intNormalDuo(1, 1) = .intNormalTrio(3, 3) _
                            Or .intNormalDuo(1, 1) = .intNormalDuo(3, 1) Or .intNormalDuo(1, 1) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(1, 1)).strName & " is used twice in normal lines 1 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(1, 2) = .intNormalTrio(3, 1) Or .intNormalDuo(1, 2) = .intNormalTrio(3, 2) Or .intNormalDuo(1, 2) = .intNormalTrio(3, 3) _
                            Or .intNormalDuo(1, 2) = .intNormalDuo(3, 1) Or .intNormalDuo(1, 2) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(1, 2)).strName & " is used twice in normal lines 1 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(2, 1) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 1) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 1) = .intNormalTrio(3, 3) _
                            Or .intNormalTrio(2, 1) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 1) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(2, 1)).strName & " is used twice in normal lines 2 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(2, 2) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 2) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 2) = .intNormalTrio(3, 3) _
                            Or .intNormalTrio(2, 2) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 2) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(2, 2)).strName & " is used twice in normal lines 2 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalTrio(2, 3) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 3) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 3) = .intNormalTrio(3, 3) _
                            Or .intNormalTrio(2, 3) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 3) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalTrio(2, 3)).strName & " is used twice in normal lines 2 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(2, 1) = .intNormalTrio(3, 1) Or .intNormalDuo(2, 1) = .intNormalTrio(3, 2) Or .intNormalDuo(2, 1) = .intNormalTrio(3, 3) _
                            Or .intNormalDuo(2, 1) = .intNormalDuo(3, 1) Or .intNormalDuo(2, 1) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(2, 1)).strName & " is used twice in normal lines 2 and 3." & System.Environment.NewLine
                    End If

                    If .intNormalDuo(2, 2) = .intNormalTrio(3, 1) Or .intNormalDuo(2, 2) = .intNormalTrio(3, 2) Or .intNormalDuo(2, 2) = .intNormalTrio(3, 3) _
                            Or .intNormalDuo(2, 2) = .intNormalDuo(3, 1) Or .intNormalDuo(2, 2) = .intNormalDuo(3, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intNormalDuo(2, 2)).strName & " is used twice in normal lines 2 and 3." & System.Environment.NewLine
                    End If

                End If

                ' The special-team units each have two entries. PP uses three forwards and two
                ' defensemen, PK and 4 vs 4 use two of each, and PK3 uses one forward and two
                ' defensemen.
                For i = 1 To 2

                    ' i selects special-team unit 1 or 2. The three PP forward slots of that unit
                    ' get the same empty, roster and fitness chain as the even-strength slots.
                    For j = 1 To 3

                        If .intPPTrio(i, j) = 0 Then
                            CheckLines = False
                            strWarning &= "PP line " & i & " " & strPosition(j) & " is empty." & System.Environment.NewLine
                        ElseIf Not (udtPlayer(.intPPTrio(i, j)).intStatus(intDay) = 3) Or Not udtPlayer(.intPPTrio(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPPTrio(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPPTrio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intPPTrio(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPPTrio(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPPTrio(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPPTrio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                    Next j

                    ' One pass of this loop validates six slot families at position j: PP defense,
                    ' PK forward, PK defense, 4 vs 4 forward, 4 vs 4 defense and PK3 defense. Each
                    ' family therefore has two checked positions per unit.
                    For j = 1 To 2

                        If .intPPDuo(i, j) = 0 Then
                            CheckLines = False
                            strWarning &= "PP line " & i & " Defense #" & j & " is empty." & System.Environment.NewLine
                        ElseIf Not (udtPlayer(.intPPDuo(i, j)).intStatus(intDay) = 3) Or Not udtPlayer(.intPPDuo(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPPDuo(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPPDuo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intPPDuo(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPPDuo(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPPDuo(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPPDuo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                        ' PK forwards are checked inside the two-step loop, so only PK trio
                        ' positions 1 and 2 are used. Position 3 is never read here.
                        If .intPKTrio(i, j) = 0 Then
                            CheckLines = False
                            ' Because j only reaches 2 here, the label for a PK forward is always
                            ' strPosition(1) or strPosition(2).
                            strWarning &= "PK line " & i & " " & strPosition(j) & " is empty." & System.Environment.NewLine
                        ElseIf Not udtPlayer(.intPKTrio(i, j)).intStatus(intDay) = 3 Or Not udtPlayer(.intPKTrio(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPKTrio(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPKTrio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intPKTrio(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPKTrio(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPKTrio(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPKTrio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                        If .intPKDuo(i, j) = 0 Then
                            CheckLines = False
                            strWarning &= "PK line " & i & " Defense #" & j & " is empty." & System.Environment.NewLine
                        ElseIf Not udtPlayer(.intPKDuo(i, j)).intStatus(intDay) = 3 Or Not udtPlayer(.intPKDuo(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPKDuo(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPKDuo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intPKDuo(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPKDuo(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPKDuo(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPKDuo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                        ' 4 vs 4 forwards are also limited to positions 1 and 2 by this loop.
                        If .int44Trio(i, j) = 0 Then
                            CheckLines = False
                            strWarning &= "4 vs 4 line " & i & " " & strPosition(j) & " is empty." & System.Environment.NewLine
                        ElseIf Not udtPlayer(.int44Trio(i, j)).intStatus(intDay) = 3 Or Not udtPlayer(.int44Trio(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.int44Trio(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .int44Trio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.int44Trio(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.int44Trio(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.int44Trio(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .int44Trio(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                        If .int44Duo(i, j) = 0 Then
                            CheckLines = False
                            strWarning &= "4 vs 4 line " & i & " Defense #" & j & " is empty." & System.Environment.NewLine
                        ElseIf Not udtPlayer(.int44Duo(i, j)).intStatus(intDay) = 3 Or Not udtPlayer(.int44Duo(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.int44Duo(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .int44Duo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.int44Duo(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.int44Duo(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.int44Duo(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .int44Duo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                        ' The PK3 defense pair is checked here. The single PK3 forward is checked
                        ' after the loop.
                        If .intPK3Duo(i, j) = 0 Then
                            CheckLines = False
                            ' Among the PK3 messages only the defense slots carry a "#" number.
                            ' The single forward uses the fixed word "forward" below.
                            strWarning &= "PK3 line " & i & " Defense #" & j & " is empty." & System.Environment.NewLine
                        ElseIf Not udtPlayer(.intPK3Duo(i, j)).intStatus(intDay) = 3 Or Not udtPlayer(.intPK3Duo(i, j)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPK3Duo(i, j)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPK3Duo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intPK3Duo(i, j)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPK3Duo(i, j)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intPK3Duo(i, j)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPK3Duo(i, j), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                    Next j

                    ' PK3 has a single forward at position 1. Any other trio positions are not
                    ' read.
                    If .intPK3Trio(i, 1) = 0 Then
                        ' Trio index 1 is the only forward read for each PK3 unit, here and in
                        ' every PK3 repeat test, so values in higher trio positions have no effect
                        ' on the result.
                        CheckLines = False
                        strWarning &= "PK3 line " & i & " forward is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intPK3Trio(i, 1)).intStatus(intDay) = 3 Or Not udtPlayer(.intPK3Trio(i, 1)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPK3Trio(i, 1)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intPK3Trio(i, 1), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intPK3Trio(i, 1)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPK3Trio(i, 1)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPK3Trio(i, 1)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intPK3Trio(i, 1), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                    ' A PP unit has five skaters, giving 10 pairs, the same pattern as an
                    ' even-strength line.
                    If .intPPTrio(i, 1) = .intPPTrio(i, 2) Or .intPPTrio(i, 1) = .intPPTrio(i, 3) Or .intPPTrio(i, 1) = .intPPDuo(i, 1) Or .intPPTrio(i, 1) = .intPPDuo(i, 2) Then
                        ' The PP repeat tests come after that unit's slots are validated in the
                        ' same pass of i, so unit 1 is fully checked before any unit 2 slot is
                        ' read.
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPTrio(i, 1)).strName & " is used twice in PP line#" & i & System.Environment.NewLine
                    End If

                    If .intPPTrio(i, 2) = .intPPTrio(i, 3) Or .intPPTrio(i, 2) = .intPPDuo(i, 1) Or .intPPTrio(i, 2) = .intPPDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPTrio(i, 2)).strName & " is used twice in PP line#" & i & System.Environment.NewLine
                    End If

                    If .intPPTrio(i, 3) = .intPPDuo(i, 1) Or .intPPTrio(i, 3) = .intPPDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPTrio(i, 3)).strName & " is used twice in PP line#" & i & System.Environment.NewLine
                    End If

                    If .intPPDuo(i, 1) = .intPPDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPDuo(i, 1)).strName & " is used twice PP in line#" & i & System.Environment.NewLine
                    End If

                    ' PK and 4 vs 4 units have four skaters, giving 6 pairs as 3, 2 and 1
                    ' comparisons.
                    If .intPKTrio(i, 1) = .intPKTrio(i, 2) Or .intPKTrio(i, 1) = .intPKDuo(i, 1) Or .intPKTrio(i, 1) = .intPKDuo(i, 2) Then
                        ' Four PK slots need six comparisons. Forward 1 is compared with forward 2
                        ' and both defensemen, forward 2 with both defensemen, and then the
                        ' defensemen with each other.
                        CheckLines = False
                        strWarning &= udtPlayer(.intPKTrio(i, 1)).strName & " is used twice in PK line#" & i & System.Environment.NewLine
                    End If

                    If .intPKTrio(i, 2) = .intPKDuo(i, 1) Or .intPKTrio(i, 2) = .intPKDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPKTrio(i, 2)).strName & " is used twice in PK line#" & i & System.Environment.NewLine
                    End If

                    If .intPKDuo(i, 1) = .intPKDuo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPKDuo(i, 1)).strName & " is used twice PK in line#" & i & System.Environment.NewLine
                    End If

                    ' 4 vs 4 uses the same six-pair layout as PK, over the int44 arrays.
                    If .int44Trio(i, 1) = .int44Trio(i, 2) Or .int44Trio(i, 1) = .int44Duo(i, 1) Or .int44Trio(i, 1) = .int44Duo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.int44Trio(i, 1)).strName & " is used twice in 4 vs 4 line#" & i & System.Environment.NewLine
                    End If

                    If .int44Trio(i, 2) = .int44Duo(i, 1) Or .int44Trio(i, 2) = .int44Duo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.int44Trio(i, 2)).strName & " is used twice in 4 vs 4 line#" & i & System.Environment.NewLine
                    End If

                    If .int44Duo(i, 1) = .int44Duo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.int44Duo(i, 1)).strName & " is used twice 4 vs 4 in line#" & i & System.Environment.NewLine
                    End If

                    ' A PK3 unit has three skaters, giving 3 pairs.
                    If .intPK3Trio(i, 1) = .intPK3Duo(i, 1) Or .intPK3Trio(i, 1) = .intPK3Duo(i, 2) Then
                        ' The PK3 forward is compared with each defenseman. With a single forward
                        ' there is no forward-to-forward pair.
                        CheckLines = False
                        strWarning &= udtPlayer(.intPK3Trio(i, 1)).strName & " is used twice in PK3 line#" & i & System.Environment.NewLine
                    End If

                    If .intPK3Duo(i, 1) = .intPK3Duo(i, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPK3Duo(i, 1)).strName & " is used twice PK3 in line#" & i & System.Environment.NewLine
                    End If

                Next i

                ' A single flag keeps the first and second units apart for PP, PK, 4 vs 4 and PK3
                ' together. Each comparison covers only the slots that unit type actually uses.
                If udtLeague.booBlockPlayerFromPlayingLines1inPPPK Then

                    ' PP unit 1's slots are each compared with all five of unit 2's, 25 pairs, so
                    ' a PP player may not switch between forward and defense from one unit to the
                    ' other either.
                    If .intPPTrio(1, 1) = .intPPTrio(2, 1) Or .intPPTrio(1, 1) = .intPPTrio(2, 2) Or .intPPTrio(1, 1) = .intPPTrio(2, 3) Or .intPPTrio(1, 1) = .intPPDuo(2, 1) Or .intPPTrio(1, 1) = .intPPDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPTrio(1, 1)).strName & " is used twice in PP lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPPTrio(1, 2) = .intPPTrio(2, 1) Or .intPPTrio(1, 2) = .intPPTrio(2, 2) Or .intPPTrio(1, 2) = .intPPTrio(2, 3) Or .intPPTrio(1, 2) = .intPPDuo(2, 1) Or .intPPTrio(1, 2) = .intPPDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPTrio(1, 2)).strName & " is used twice in PP lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPPTrio(1, 3) = .intPPTrio(2, 1) Or .intPPTrio(1, 3) = .intPPTrio(2, 2) Or .intPPTrio(1, 3) = .intPPTrio(2, 3) Or .intPPTrio(1, 3) = .intPPDuo(2, 1) Or .intPPTrio(1, 3) = .intPPDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPTrio(1, 3)).strName & " is used twice in PP lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPPDuo(1, 1) = .intPPTrio(2, 1) Or .intPPDuo(1, 1) = .intPPTrio(2, 2) Or .intPPDuo(1, 1) = .intPPTrio(2, 3) Or .intPPDuo(1, 1) = .intPPDuo(2, 1) Or .intPPDuo(1, 1) = .intPPDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPDuo(1, 1)).strName & " is used twice in PP lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPPDuo(1, 2) = .intPPTrio(2, 1) Or .intPPDuo(1, 2) = .intPPTrio(2, 2) Or .intPPDuo(1, 2) = .intPPTrio(2, 3) Or .intPPDuo(1, 2) = .intPPDuo(2, 1) Or .intPPDuo(1, 2) = .intPPDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPPDuo(1, 2)).strName & " is used twice in PP lines 1 and 2." & System.Environment.NewLine
                    End If

                    ' PK units compare four slots against four, 16 pairs, and read only trio
                    ' positions 1 and 2, as the validation loop does.
                    If .intPKTrio(1, 1) = .intPKTrio(2, 1) Or .intPKTrio(1, 1) = .intPKTrio(2, 2) Or .intPKTrio(1, 1) = .intPKDuo(2, 1) Or .intPKTrio(1, 1) = .intPKDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPKTrio(1, 1)).strName & " is used twice in PK lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPKTrio(1, 2) = .intPKTrio(2, 1) Or .intPKTrio(1, 2) = .intPKTrio(2, 2) Or .intPKTrio(1, 2) = .intPKDuo(2, 1) Or .intPKTrio(1, 2) = .intPKDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPKTrio(1, 2)).strName & " is used twice in PK lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPKDuo(1, 1) = .intPKTrio(2, 1) Or .intPKDuo(1, 1) = .intPKTrio(2, 2) Or .intPKDuo(1, 1) = .intPKDuo(2, 1) Or .intPKDuo(1, 1) = .intPKDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPKDuo(1, 1)).strName & " is used twice in PK lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPKDuo(1, 2) = .intPKTrio(2, 1) Or .intPKDuo(1, 2) = .intPKTrio(2, 2) Or .intPKDuo(1, 2) = .intPKDuo(2, 1) Or .intPKDuo(1, 2) = .intPKDuo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPKDuo(1, 2)).strName & " is used twice in PK lines 1 and 2." & System.Environment.NewLine
                    End If

                    ' 4 vs 4 uses the same 16-pair layout. These messages say "4vs4" without
                    ' spaces, unlike the "4 vs 4" wording of the per-unit messages.
                    If .int44Trio(1, 1) = .int44Trio(2, 1) Or .int44Trio(1, 1) = .int44Trio(2, 2) Or .int44Trio(1, 1) = .int44Duo(2, 1) Or .int44Trio(1, 1) = .int44Duo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.int44Trio(1, 1)).strName & " is used twice in 4vs4 lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .int44Trio(1, 2) = .int44Trio(2, 1) Or .int44Trio(1, 2) = .int44Trio(2, 2) Or .int44Trio(1, 2) = .int44Duo(2, 1) Or .int44Trio(1, 2) = .int44Duo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.int44Trio(1, 2)).strName & " is used twice in 4vs4 lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .int44Duo(1, 1) = .int44Trio(2, 1) Or .int44Duo(1, 1) = .int44Trio(2, 2) Or .int44Duo(1, 1) = .int44Duo(2, 1) Or .int44Duo(1, 1) = .int44Duo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.int44Duo(1, 1)).strName & " is used twice in 4vs4 lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .int44Duo(1, 2) = .int44Trio(2, 1) Or .int44Duo(1, 2) = .int44Trio(2, 2) Or .int44Duo(1, 2) = .int44Duo(2, 1) Or .int44Duo(1, 2) = .int44Duo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.int44Duo(1, 2)).strName & " is used twice in 4vs4 lines 1 and 2." & System.Environment.NewLine
                    End If

                    ' PK3 compares three slots against three, 9 pairs, and uses trio position 1
                    ' only.
                    If .intPK3Trio(1, 1) = .intPK3Trio(2, 1) Or .intPK3Trio(1, 1) = .intPK3Duo(2, 1) Or .intPK3Trio(1, 1) = .intPK3Duo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPK3Trio(1, 1)).strName & " is used twice in PK3 lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPK3Duo(1, 1) = .intPK3Trio(2, 1) Or .intPK3Duo(1, 1) = .intPK3Duo(2, 1) Or .intPK3Duo(1, 1) = .intPK3Duo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPK3Duo(1, 1)).strName & " is used twice in PK3 lines 1 and 2." & System.Environment.NewLine
                    End If

                    If .intPK3Duo(1, 2) = .intPK3Trio(2, 1) Or .intPK3Duo(1, 2) = .intPK3Duo(2, 1) Or .intPK3Duo(1, 2) = .intPK3Duo(2, 2) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPK3Duo(1, 2)).strName & " is used twice in PK3 lines 1 and 2." & System.Environment.NewLine
                    End If

                End If

                ' The last-minute offensive and defensive units each need three forwards and two
                ' defensemen. Position labels come from strPosition, indexed 1 to 3.
                For i = 1 To 3

                    ' Each last-minute unit is a single line, so its arrays take one index.
                    ' strPosition(i) again supplies the label for forward slots 1 to 3.
                    If .intLastMinOffTrio(i) = 0 Then
                        CheckLines = False
                        strWarning &= "LastMinOff line " & strPosition(i) & " is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intLastMinOffTrio(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intLastMinOffTrio(i)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinOffTrio(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffTrio(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intLastMinOffTrio(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinOffTrio(i)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinOffTrio(i)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffTrio(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                    ' Each slot is judged on its own. A player who failed in the offensive unit is
                    ' tested again here if the defensive slot still holds him after the wipe
                    ' above.
                    If .intLastMinDefTrio(i) = 0 Then
                        CheckLines = False
                        strWarning &= "LastMinDef line " & strPosition(i) & " is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intLastMinDefTrio(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intLastMinDefTrio(i)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinDefTrio(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefTrio(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intLastMinDefTrio(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinDefTrio(i)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinDefTrio(i)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefTrio(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                Next i

                ' Each last-minute unit has two defense slots. The messages number them through i
                ' rather than strPosition.
                For i = 1 To 2

                    If .intLastMinOffDuo(i) = 0 Then
                        CheckLines = False
                        strWarning &= "LastMinOff line Defense #" & i & " is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intLastMinOffDuo(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intLastMinOffDuo(i)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinOffDuo(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffDuo(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intLastMinOffDuo(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinOffDuo(i)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinOffDuo(i)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinOffDuo(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                    If .intLastMinDefDuo(i) = 0 Then
                        CheckLines = False
                        strWarning &= "LastMinDef line Defense #" & i & " is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intLastMinDefDuo(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intLastMinDefDuo(i)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinDefDuo(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefDuo(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intLastMinDefDuo(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intLastMinDefDuo(i)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intLastMinDefDuo(i)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intLastMinDefDuo(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                Next i

                ' Last-minute units are compared only within themselves. The same player may
                ' appear in both the offensive and defensive unit, or in any other line.
                If .intLastMinOffTrio(1) = .intLastMinOffTrio(2) Or .intLastMinOffTrio(1) = .intLastMinOffTrio(3) Or .intLastMinOffTrio(1) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(1) = .intLastMinOffDuo(2) Then
                    ' Within one last-minute unit the ten pairs follow the same 4, 3, 2 and 1
                    ' layout as a normal line.
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinOffTrio(1)).strName & " is used twice in LastMinOff line" & System.Environment.NewLine
                End If

                If .intLastMinOffTrio(2) = .intLastMinOffTrio(3) Or .intLastMinOffTrio(2) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(2) = .intLastMinOffDuo(2) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinOffTrio(2)).strName & " is used twice in LastMinOff line" & System.Environment.NewLine
                End If

                If .intLastMinOffTrio(3) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(3) = .intLastMinOffDuo(2) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinOffTrio(3)).strName & " is used twice in LastMinOff line" & System.Environment.NewLine
                End If

                If .intLastMinOffDuo(1) = .intLastMinOffDuo(2) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinOffDuo(1)).strName & " is used twice in LastMinOff line" & System.Environment.NewLine
                End If

                ' The defensive unit's messages name "LastMinDef", which is the only thing that
                ' tells its repeat warnings apart from the offensive unit's.
                If .intLastMinDefTrio(1) = .intLastMinDefTrio(2) Or .intLastMinDefTrio(1) = .intLastMinDefTrio(3) Or .intLastMinDefTrio(1) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(1) = .intLastMinDefDuo(2) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinDefTrio(1)).strName & " is used twice in LastMinDef line" & System.Environment.NewLine
                End If

                If .intLastMinDefTrio(2) = .intLastMinDefTrio(3) Or .intLastMinDefTrio(2) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(2) = .intLastMinDefDuo(2) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinDefTrio(2)).strName & " is used twice in LastMinDef line" & System.Environment.NewLine
                End If

                If .intLastMinDefTrio(3) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(3) = .intLastMinDefDuo(2) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinDefTrio(3)).strName & " is used twice in LastMinDef line" & System.Environment.NewLine
                End If

                If .intLastMinDefDuo(1) = .intLastMinDefDuo(2) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intLastMinDefDuo(1)).strName & " is used twice in LastMinDef line" & System.Environment.NewLine
                End If

                ' Extras use indexes 0 to 5 and penalty shooters 1 to 5. Every used index must be
                ' filled, rostered and healthy.
                For i = 0 To 5

                    ' Index 0 exists in both extra arrays and is validated like every other index.
                    ' A player number of 0 at any of the six positions gives an empty-slot
                    ' warning.
                    If .intExtraForward(i) = 0 Then
                        CheckLines = False
                        strWarning &= "Extra Forward #" & i & " is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intExtraForward(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intExtraForward(i)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intExtraForward(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraForward(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intExtraForward(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intExtraForward(i)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intExtraForward(i)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraForward(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                    ' Extra defense slots get the same checks in the same pass, so extra forward i
                    ' is always validated before extra defense i.
                    If .intExtraDefense(i) = 0 Then
                        CheckLines = False
                        strWarning &= "Extra Defense #" & i & " is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intExtraDefense(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intExtraDefense(i)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intExtraDefense(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraDefense(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intExtraDefense(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intExtraDefense(i)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intExtraDefense(i)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intExtraDefense(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                    ' The penalty shot list starts at 1 while the extras start at 0. This skip
                    ' comes after both extra checks, so index 0 of the extras is still validated.
                    ' Moving it above them would leave extra forward 0 and extra defense 0
                    ' unchecked.
                    If i = 0 Then Continue For

                    ' Penalty shooters go through the same chain. A shooter who is off the roster
                    ' or unfit is reported and passed to WipePlayerFromTeamLines even if he is
                    ' valid in every other slot he holds.
                    If .intPenaltyShot(i) = 0 Then
                        CheckLines = False
                        strWarning &= "Penalty Shot Player #" & i & " is empty." & System.Environment.NewLine
                    ElseIf Not udtPlayer(.intPenaltyShot(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intPenaltyShot(i)).intTeam = intTeam Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPenaltyShot(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intPenaltyShot(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    ElseIf udtPlayer(.intPenaltyShot(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intPenaltyShot(i)).intSuspension >= intDay Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intPenaltyShot(i)).strName & " is injured or suspended." & System.Environment.NewLine
                        WipePlayerFromTeamLines(intTeam, .intPenaltyShot(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                    End If

                Next i

                ' Extra slots are grouped by situation in the messages: forwards 1 to 3 for Normal
                ' and 4 to 5 for PP, defense 1 to 3 for Normal and 0 with 5 for PK. Duplicates are
                ' only looked for inside each group.
                If .intExtraForward(1) = .intExtraForward(2) Or .intExtraForward(1) = .intExtraForward(3) Then
                    ' Forward 1 against 2 and 3 here, then 2 against 3 below, covers all three
                    ' pairs of the Normal group.
                    CheckLines = False
                    strWarning &= udtPlayer(.intExtraForward(1)).strName & " is used twice in Extra Forward Normal" & System.Environment.NewLine
                End If

                If .intExtraForward(2) = .intExtraForward(3) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intExtraForward(2)).strName & " is used twice in Extra Forward Normal" & System.Environment.NewLine
                End If

                ' The PP group has only two members, so one comparison is enough.
                If .intExtraForward(4) = .intExtraForward(5) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intExtraForward(4)).strName & " is used twice in Extra Forward PP" & System.Environment.NewLine
                End If

                If .intExtraDefense(1) = .intExtraDefense(2) Or .intExtraDefense(1) = .intExtraDefense(3) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intExtraDefense(1)).strName & " is used twice in Extra Defense Normal" & System.Environment.NewLine
                End If

                If .intExtraDefense(2) = .intExtraDefense(3) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intExtraDefense(2)).strName & " is used twice in Extra Defense Normal" & System.Environment.NewLine
                End If

                ' Extra defense 0 and 5 form the PK group, so a single comparison covers it.
                If .intExtraDefense(0) = .intExtraDefense(5) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intExtraDefense(0)).strName & " is used twice in Extra Defense PK" & System.Environment.NewLine
                End If

                ' All five penalty shooters must differ, giving 10 pairs as 4, 3, 2 and 1
                ' comparisons.
                If .intPenaltyShot(1) = .intPenaltyShot(2) Or .intPenaltyShot(1) = .intPenaltyShot(3) Or .intPenaltyShot(1) = .intPenaltyShot(4) Or .intPenaltyShot(1) = .intPenaltyShot(5) Then
                    ' Unlike the extras, the penalty shot list has no sub-groups: every shooter is
                    ' compared with every later one.
                    CheckLines = False
                    strWarning &= udtPlayer(.intPenaltyShot(1)).strName & " is used twice in Extra Penalty Shot" & System.Environment.NewLine
                End If

                If .intPenaltyShot(2) = .intPenaltyShot(3) Or .intPenaltyShot(2) = .intPenaltyShot(4) Or .intPenaltyShot(2) = .intPenaltyShot(5) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intPenaltyShot(2)).strName & " is used twice in Extra Penalty Shot" & System.Environment.NewLine
                End If

                If .intPenaltyShot(3) = .intPenaltyShot(4) Or .intPenaltyShot(3) = .intPenaltyShot(5) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intPenaltyShot(3)).strName & " is used twice in Extra Penalty Shot" & System.Environment.NewLine
                End If

                If .intPenaltyShot(4) = .intPenaltyShot(5) Then
                    CheckLines = False
                    strWarning &= udtPlayer(.intPenaltyShot(4)).strName & " is used twice in Extra Penalty Shot" & System.Environment.NewLine
                End If

                ' Overtime slots are validated only when the league uses custom overtime lines.
                ' Otherwise their contents are ignored here.
                If udtLeague.booProCustomOTLines Then

                    ' Ten forward slots are walked whatever the league minimum is. Only the empty
                    ' branch reads that minimum.
                    For i = 1 To 10

                        If .intOTForward(i) = 0 Then
                            ' Only the first intProMinForward overtime forward slots are required.
                            ' Example: with a minimum of 7, slots 1 to 7 must be filled, and empty
                            ' slots 8 to 10 are skipped without a warning. A filled optional slot
                            ' is still checked for roster, condition and suspension.
                            If i > udtLeague.intProMinForward Then Continue For
                            ' Reached only for a required slot. Example: with a minimum of 5, an
                            ' empty slot 5 gets here, while an empty slot 6 continues silently.
                            CheckLines = False
                            strWarning &= "OT Forward #" & i & " is empty." & System.Environment.NewLine
                        ElseIf Not udtPlayer(.intOTForward(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intOTForward(i)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTForward(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intOTForward(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intOTForward(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intOTForward(i)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTForward(i)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intOTForward(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                    Next i

                    ' Overtime forward slots 1 to 6 are always compared among themselves in a
                    ' triangle of 5, 4, 3, 2 and 1 comparisons, whatever the league minimum is.
                    If .intOTForward(1) = .intOTForward(2) Or .intOTForward(1) = .intOTForward(3) Or .intOTForward(1) = .intOTForward(4) Or .intOTForward(1) = .intOTForward(5) Or .intOTForward(1) = .intOTForward(6) Then
                        ' Each test here ORs the later slots, so a number repeated among slots 1
                        ' to 6 is reported once for each earlier slot that matches a later one.
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTForward(1)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                    End If

                    If .intOTForward(2) = .intOTForward(3) Or .intOTForward(2) = .intOTForward(4) Or .intOTForward(2) = .intOTForward(5) Or .intOTForward(2) = .intOTForward(6) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTForward(2)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                    End If

                    If .intOTForward(3) = .intOTForward(4) Or .intOTForward(3) = .intOTForward(5) Or .intOTForward(3) = .intOTForward(6) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTForward(3)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                    End If

                    If .intOTForward(4) = .intOTForward(5) Or .intOTForward(4) = .intOTForward(6) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTForward(4)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                    End If

                    If .intOTForward(5) = .intOTForward(6) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTForward(5)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                    End If

                    ' Slot 7 is compared against slots 1 to 6 only when it is required or filled.
                    ' This keeps an empty optional slot out of the duplicate test. Slots 8 to 10
                    ' below follow the same rule and each also compares against every lower slot.
                    If udtLeague.intProMinForward >= 7 Or .intOTForward(7) <> 0 Then

                        ' Slot 7 is compared with all six lower slots in one test. Slot 8 below
                        ' adds slot 7 to its list, and so on up to slot 10.
                        If .intOTForward(7) = .intOTForward(1) Or .intOTForward(7) = .intOTForward(2) Or .intOTForward(7) = .intOTForward(3) Or .intOTForward(7) = .intOTForward(4) Or .intOTForward(7) = .intOTForward(5) _
                            Or .intOTForward(7) = .intOTForward(6) Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTForward(7)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                        End If

                    End If

                    ' Example: with a minimum of 7 and slot 8 empty, this test is skipped, so that
                    ' empty slot is not matched against other empty slots. If slot 8 holds a
                    ' player, he is compared with slots 1 to 7.
                    If udtLeague.intProMinForward >= 8 Or .intOTForward(8) <> 0 Then

                        If .intOTForward(8) = .intOTForward(1) Or .intOTForward(8) = .intOTForward(2) Or .intOTForward(8) = .intOTForward(3) Or .intOTForward(8) = .intOTForward(4) Or .intOTForward(8) = .intOTForward(5) _
                            Or .intOTForward(8) = .intOTForward(6) Or .intOTForward(8) = .intOTForward(7) Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTForward(8)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                        End If

                    End If

                    ' Slot 9 follows the same pattern and is compared with slots 1 to 8.
                    If udtLeague.intProMinForward >= 9 Or .intOTForward(9) <> 0 Then

                        If .intOTForward(9) = .intOTForward(1) Or .intOTForward(9) = .intOTForward(2) Or .intOTForward(9) = .intOTForward(3) Or .intOTForward(9) = .intOTForward(4) Or .intOTForward(9) = .intOTForward(5) _
                            Or .intOTForward(9) = .intOTForward(6) Or .intOTForward(9) = .intOTForward(7) Or .intOTForward(9) = .intOTForward(8) Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTForward(9)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                        End If
                    End If

                    ' Slot 10 is the last and needs the most comparisons: nine, against slots 1 to
                    ' 9.
                    If udtLeague.intProMinForward >= 10 Or .intOTForward(10) <> 0 Then

                        If .intOTForward(10) = .intOTForward(1) Or .intOTForward(10) = .intOTForward(2) Or .intOTForward(10) = .intOTForward(3) Or .intOTForward(10) = .intOTForward(4) Or .intOTForward(10) = .intOTForward(5) _
                            Or .intOTForward(10) = .intOTForward(6) Or .intOTForward(10) = .intOTForward(7) Or .intOTForward(10) = .intOTForward(8) Or .intOTForward(10) = .intOTForward(9) Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTForward(10)).strName & " is used twice in OT Forward" & System.Environment.NewLine
                        End If

                    End If

                    ' All five overtime defense slots are required, with no league minimum like
                    ' the forwards have.
                    For i = 1 To 5

                        If .intOTDefense(i) = 0 Then
                            CheckLines = False
                            strWarning &= "OT Defense #" & i & " is empty." & System.Environment.NewLine
                        ElseIf Not udtPlayer(.intOTDefense(i)).intStatus(intDay) = 3 Or Not udtPlayer(.intOTDefense(i)).intTeam = intTeam Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTDefense(i)).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intOTDefense(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        ElseIf udtPlayer(.intOTDefense(i)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtPlayer(.intOTDefense(i)).intSuspension >= intDay Then
                            CheckLines = False
                            strWarning &= udtPlayer(.intOTDefense(i)).strName & " is injured or suspended." & System.Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intOTDefense(i), intDay, False, WipePlayerFromTeamLinesType.Pro)
                        End If

                    Next i

                    ' The five overtime defensemen must all differ, giving 10 pairs.
                    If .intOTDefense(1) = .intOTDefense(2) Or .intOTDefense(1) = .intOTDefense(3) Or .intOTDefense(1) = .intOTDefense(4) Or .intOTDefense(1) = .intOTDefense(5) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTDefense(1)).strName & " is used twice in OT Defense" & System.Environment.NewLine
                    End If

                    If .intOTDefense(2) = .intOTDefense(3) Or .intOTDefense(2) = .intOTDefense(4) Or .intOTDefense(2) = .intOTDefense(5) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTDefense(2)).strName & " is used twice in OT Defense" & System.Environment.NewLine
                    End If

                    If .intOTDefense(3) = .intOTDefense(4) Or .intOTDefense(3) = .intOTDefense(5) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTDefense(3)).strName & " is used twice in OT Defense" & System.Environment.NewLine
                    End If

                    If .intOTDefense(4) = .intOTDefense(5) Then
                        CheckLines = False
                        strWarning &= udtPlayer(.intOTDefense(4)).strName & " is used twice in OT Defense" & System.Environment.NewLine
                    End If

                End If

                ' The starting and backup goalies are both required. An invalid goalie is set to 0
                ' here rather than wiped.
                If .intStartGoaler = 0 Then
                    ' Goalie numbers index udtGoaler. The tests here use the same rules as for
                    ' skaters: status 3 for intDay, a matching team, a projected condition of at
                    ' least 95 and no suspension that reaches intDay.
                    CheckLines = False
                    strWarning &= "Starting Goalie is empty." & System.Environment.NewLine
                ElseIf Not udtGoaler(.intStartGoaler).intStatus(intDay) = 3 Or Not udtGoaler(.intStartGoaler).intTeam = intTeam Then
                    CheckLines = False
                    strWarning &= udtGoaler(.intStartGoaler).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                    ' Goalies live in udtGoaler, not udtPlayer, so they are cleared here directly
                    ' instead of through WipePlayerFromTeamLines. The duplicate checks further
                    ' down then see the cleared value.
                    .intStartGoaler = 0
                ElseIf udtGoaler(.intStartGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtGoaler(.intStartGoaler).intSuspension >= intDay Then
                    CheckLines = False
                    strWarning &= udtGoaler(.intStartGoaler).strName & " is injured or suspended." & System.Environment.NewLine
                    ' The health branch clears the starter the same way as the roster branch.
                    ' After this block, a starter of 0 can mean empty from the start or removed
                    ' here, and only the warning text tells which.
                    .intStartGoaler = 0
                End If

                ' The backup goalie goes through the same empty, roster and health steps as the
                ' starter.
                If .intBackUpGoaler = 0 Then
                    CheckLines = False
                    strWarning &= "Backup Goalie is empty." & System.Environment.NewLine
                ElseIf Not udtGoaler(.intBackUpGoaler).intStatus(intDay) = 3 Or Not udtGoaler(.intBackUpGoaler).intTeam = intTeam Then
                    CheckLines = False
                    strWarning &= udtGoaler(.intBackUpGoaler).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                    .intBackUpGoaler = 0
                ElseIf udtGoaler(.intBackUpGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtGoaler(.intBackUpGoaler).intSuspension >= intDay Then
                    CheckLines = False
                    strWarning &= udtGoaler(.intBackUpGoaler).strName & " is injured or suspended." & System.Environment.NewLine
                    .intBackUpGoaler = 0
                End If

                ' In a league set to two goalies per game, any stored third goalie is set to 0
                ' here without a warning, so the result can stay True while the line data has
                ' changed. The clear happens before the third-goalie checks, which then take the
                ' empty branch.
                If udtLeague.intProGoalerInGame = 2 And .intThirdGoaler <> 0 Then 'set the value to 0, because don't check db on the third goaler.
                    .intThirdGoaler = 0
                End If

                ' An empty third goalie is allowed, so this branch does nothing. The roster and
                ' health checks run only when a third goalie is set.
                If .intThirdGoaler = 0 Then
                ElseIf Not udtGoaler(.intThirdGoaler).intStatus(intDay) = 3 Or Not udtGoaler(.intThirdGoaler).intTeam = intTeam Then
                    ' A third goalie is validated only when one is set and the league does not use
                    ' two goalies. Failing either test sets the result to False and clears the
                    ' slot.
                    CheckLines = False
                    strWarning &= udtGoaler(.intThirdGoaler).strName & " is not on Pro roster for this team." & System.Environment.NewLine
                    .intThirdGoaler = 0
                ElseIf udtGoaler(.intThirdGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95 Or udtGoaler(.intThirdGoaler).intSuspension >= intDay Then
                    CheckLines = False
                    strWarning &= udtGoaler(.intThirdGoaler).strName & " is injured or suspended." & System.Environment.NewLine
                    .intThirdGoaler = 0
                End If

                ' Goalie numbers index udtGoaler, so they are only compared with each other and
                ' never with skater slots.
                If .intStartGoaler = .intBackUpGoaler Then
                    ' This comparison runs after the clears above, so it tests the values left by
                    ' the roster and fitness checks, not the values found on entry.
                    CheckLines = False
                    strWarning &= "Starting Goalie and BackUp Goalie are the same" & System.Environment.NewLine
                End If

                ' The non-zero guard is needed because the third goalie may legitimately be empty.
                ' The guard stops an empty third slot from being compared as a match.
                If .intStartGoaler = .intThirdGoaler And .intThirdGoaler <> 0 Then
                    CheckLines = False
                    strWarning &= "Starting Goalie and Third Goalie are the same" & System.Environment.NewLine
                End If

                If .intBackUpGoaler = .intThirdGoaler And .intThirdGoaler <> 0 Then
                    CheckLines = False
                    strWarning &= "BackUp Goalie and Third Goalie are the same" & System.Environment.NewLine
                End If

                If .intNormalTrioTime(1) < .intNormalTrioTime(2) Then
                    CheckLines = False
                    strWarning &= "Normal Forward Time Lines 1 is smaller than Normal Forward Time Lines 2." & System.Environment.NewLine
                End If

                If .intNormalTrioTime(2) < .intNormalTrioTime(3) Then
                    CheckLines = False
                    strWarning &= "Normal Forward Time Lines 2 is smaller than Normal Forward Time Lines 3." & System.Environment.NewLine
                End If

                If .intNormalTrioTime(3) < .intNormalTrioTime(4) Then
                    CheckLines = False
                    strWarning &= "Normal Forward Time Lines 3 is smaller than Normal Forward Time Lines 4." & System.Environment.NewLine
                End If

                ' The defense pairs must also not increase in time from pair 1 to pair 4.
                If .intNormalDuoTime(1) < .intNormalDuoTime(2) Then
                    CheckLines = False
                    strWarning &= "Normal Defense Time Lines 1 is smaller than Normal Defense Time Lines 2." & System.Environment.NewLine
                End If

                If .intNormalDuoTime(2) < .intNormalDuoTime(3) Then
                    CheckLines = False
                    strWarning &= "Normal Defense Time Lines 2 is smaller than Normal Defense Time Lines 3." & System.Environment.NewLine
                End If

                If .intNormalDuoTime(3) < .intNormalDuoTime(4) Then
                    CheckLines = False
                    strWarning &= "Normal Defense Time Lines 3 is smaller than Normal Defense Time Lines 4." & System.Environment.NewLine
                End If

                ' The four even-strength shares must total exactly 100, independently of the
                ' ordering checks above. Example: 40/30/20/10 gives 100; 40/30/20/5 gives 95 and
                ' fails.
                If .intNormalTrioTime(1) + .intNormalTrioTime(2) + .intNormalTrioTime(3) + .intNormalTrioTime(4) <> 100 Then
                    ' Ordering and total are separate tests. 50/30/20/0 passes both, while
                    ' 30/30/30/30 passes the ordering but totals 120 and fails here.
                    CheckLines = False
                    strWarning &= "Total Forward Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                ' The defense pairs follow the same exact total of 100 as the forwards, checked
                ' separately.
                If .intNormalDuoTime(1) + .intNormalDuoTime(2) + .intNormalDuoTime(3) + .intNormalDuoTime(4) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total Defense Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                ' The two units of each special team must total exactly 100. Unlike the
                ' even-strength lines, there is no rule that unit 1 gets more time than unit 2, so
                ' 30/70 is accepted.
                If .intPPTrioTime(1) + .intPPTrioTime(2) <> 100 Then
                    ' PP forward and PP defense shares are totalled separately, so each pair must
                    ' add up to 100 on its own even when the other pair is correct.
                    CheckLines = False
                    strWarning &= "Total PP Forward Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                If .intPPDuoTime(1) + .intPPDuoTime(2) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total PP Defense Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                If .intPKTrioTime(1) + .intPKTrioTime(2) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total PK Forward Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                If .intPKDuoTime(1) + .intPKDuoTime(2) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total PK Defense Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                If .int44TrioTime(1) + .int44TrioTime(2) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total 44 Forward Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                If .int44DuoTime(1) + .int44DuoTime(2) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total 44 Defense Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                ' The two PK3 units must also total 100 between them, even though each PK3 unit
                ' has only one forward.
                If .intPK3TrioTime(1) + .intPK3TrioTime(2) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total PK3 Forward Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                If .intPK3DuoTime(1) + .intPK3DuoTime(2) <> 100 Then
                    CheckLines = False
                    strWarning &= "Total PK3 Defense Time Lines is not equal to " & 100 & System.Environment.NewLine
                End If

                If .intNormalTrioTime(1) > udtLeague.intMaximumLinesPCT1 And udtLeague.intMaximumLinesPCT1 <> 0 Then
                    CheckLines = False
                    strWarning &= "Forward Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT1 & System.Environment.NewLine
                End If

                If .intNormalTrioTime(2) > udtLeague.intMaximumLinesPCT2 And udtLeague.intMaximumLinesPCT2 <> 0 Then
                    CheckLines = False
                    strWarning &= "Forward Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT2 & System.Environment.NewLine
                End If

                If .intNormalTrioTime(3) > udtLeague.intMaximumLinesPCT3 And udtLeague.intMaximumLinesPCT3 <> 0 Then
                    CheckLines = False
                    strWarning &= "Forward Lines #3 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT3 & System.Environment.NewLine
                End If

                ' Together with the required total of 100, the four caps must leave room for a
                ' split. Caps of 30, 25, 25 and 15 sum to 95, so any split that totals 100 breaks
                ' at least one of them.
                If .intNormalTrioTime(4) > udtLeague.intMaximumLinesPCT4 And udtLeague.intMaximumLinesPCT4 <> 0 Then
                    CheckLines = False
                    strWarning &= "Forward Lines #4 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT4 & System.Environment.NewLine
                End If

                If .intNormalDuoTime(1) > udtLeague.intMaximumLinesPCT1 And udtLeague.intMaximumLinesPCT1 <> 0 Then
                    CheckLines = False
                    strWarning &= "Defense Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT1 & System.Environment.NewLine
                End If

                If .intNormalDuoTime(2) > udtLeague.intMaximumLinesPCT2 And udtLeague.intMaximumLinesPCT2 <> 0 Then
                    CheckLines = False
                    strWarning &= "Defense Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT2 & System.Environment.NewLine
                End If

                If .intNormalDuoTime(3) > udtLeague.intMaximumLinesPCT3 And udtLeague.intMaximumLinesPCT3 <> 0 Then
                    CheckLines = False
                    strWarning &= "Defense Lines #3 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT3 & System.Environment.NewLine
                End If

                If .intNormalDuoTime(4) > udtLeague.intMaximumLinesPCT4 And udtLeague.intMaximumLinesPCT4 <> 0 Then
                    CheckLines = False
                    strWarning &= "Defense Lines #4 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT4 & System.Environment.NewLine
                End If

                ' Special teams share two caps: PCT5 limits the first unit and PCT6 the second,
                ' for PP, PK, PK3 and 4 vs 4 alike. Since each pair must total 100, PCT5 = 60
                ' together with PCT6 = 30 leaves no valid split. Example: 65/35 breaks PCT5 and
                ' 70/30 breaks it too.
                If .intPPTrioTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "PP Forward Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .intPPTrioTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "PP Forward Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                ' PP defense uses PCT5 and PCT6 just like the PP forwards, so both parts of a PP
                ' unit are held to the same first-unit and second-unit limits.
                If .intPPDuoTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "PP Defense Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .intPPDuoTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "PP Defense Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                If .intPKTrioTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK Forward Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .intPKTrioTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK Forward Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                If .intPKDuoTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK Defense Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .intPKDuoTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK Defense Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                If .intPK3TrioTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK3 Forward Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .intPK3TrioTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK3 Forward Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                If .intPK3DuoTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK3 Defense Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .intPK3DuoTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "PK3 Defense Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                ' Each cap test only adds its own warning, so the order of the special-team checks
                ' does not change the result.
                If .int44TrioTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "44 Forward Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .int44TrioTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "44 Forward Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                If .int44DuoTime(1) > udtLeague.intMaximumLinesPCT5 And udtLeague.intMaximumLinesPCT5 <> 0 Then
                    CheckLines = False
                    strWarning &= "44 Defense Lines #1 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT5 & System.Environment.NewLine
                End If

                If .int44DuoTime(2) > udtLeague.intMaximumLinesPCT6 And udtLeague.intMaximumLinesPCT6 <> 0 Then
                    CheckLines = False
                    strWarning &= "44 Defense Lines #2 Time Lines is over the maximum of " & udtLeague.intMaximumLinesPCT6 & System.Environment.NewLine
                End If

                ' There are two rule sets for each three-part plan. When strategies are not
                ' forced, each sum may be at most 5. When they are forced, each sum must be
                ' exactly 5. Example: 2 + 1 + 1 = 4 passes only the first rule, 2 + 2 + 1 = 5
                ' passes both, and 2 + 2 + 2 = 6 fails both.
                If udtLeague.booProForceGameStrategiesAt5 = False Then

                    ' Normal lines have four forward plans and four defense plans, each a row of
                    ' three parts indexed 1 to 3. Special teams below have two rows each.
                    For i = 1 To 4

                        ' Only the sum is tested, never a single part. This branch has no lower
                        ' bound, so a row of 0, 0, 0 passes.
                        If .intNormalTrioPlan(i, 1) + .intNormalTrioPlan(i, 2) + .intNormalTrioPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "Normal Trio Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        ' Defense plans follow the same three-part limit as the forward plans for
                        ' the same line.
                        If .intNormalDuoPlan(i, 1) + .intNormalDuoPlan(i, 2) + .intNormalDuoPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "Normal Duo Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                    Next i

                    ' The eight special-team plan arrays are each summed per unit. Every failing
                    ' row adds one warning, so a unit with both its trio and duo over 5 adds two.
                    For i = 1 To 2

                        If .intPPTrioPlan(i, 1) + .intPPTrioPlan(i, 2) + .intPPTrioPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "PP Trio Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        If .intPPDuoPlan(i, 1) + .intPPDuoPlan(i, 2) + .intPPDuoPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "PP Duo Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        If .intPKTrioPlan(i, 1) + .intPKTrioPlan(i, 2) + .intPKTrioPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "PK Trio Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        If .intPKDuoPlan(i, 1) + .intPKDuoPlan(i, 2) + .intPKDuoPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "PK Duo Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        If .int44TrioPlan(i, 1) + .int44TrioPlan(i, 2) + .int44TrioPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "44 Trio Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        If .int44DuoPlan(i, 1) + .int44DuoPlan(i, 2) + .int44DuoPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "44 Duo Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        If .intPK3TrioPlan(i, 1) + .intPK3TrioPlan(i, 2) + .intPK3TrioPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "PK3 Trio Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                        If .intPK3DuoPlan(i, 1) + .intPK3DuoPlan(i, 2) + .intPK3DuoPlan(i, 3) > 5 Then
                            CheckLines = False
                            strWarning &= "PK3 Duo Plan " & i & " is over " & 5 & System.Environment.NewLine
                        End If

                    Next i

                    ' Coach rows are indexed 0 to 4 but reported as 1 to 5 in the message.
                    For i = 0 To 4

                        ' Coach rows are summed over columns 0 to 2, while the plan arrays are
                        ' summed over columns 1 to 3.
                        If .intCoach(i, 0) + .intCoach(i, 1) + .intCoach(i, 2) > 5 Then
                            CheckLines = False
                            strWarning &= "Team Wide Strategies " & i + 1 & " is over " & 5 & System.Environment.NewLine
                        End If

                    Next i

                Else

                    ' Only one of the two branches runs. This one checks the same rows as the
                    ' other but with an equality test, so a row of 2, 2, 1 passes either way.
                    For i = 1 To 4

                        ' In forced mode, a plan total of 0 is rejected as well as totals above 5.
                        If Not .intNormalTrioPlan(i, 1) + .intNormalTrioPlan(i, 2) + .intNormalTrioPlan(i, 3) = 5 Then
                            ' Example: a row of 3, 1, 0 totals 4 and fails here, though it would
                            ' pass when strategies are not forced.
                            CheckLines = False
                            strWarning &= "Normal Trio Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .intNormalDuoPlan(i, 1) + .intNormalDuoPlan(i, 2) + .intNormalDuoPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "Normal Duo Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                    Next i

                    For i = 1 To 2

                        ' All eight special-team plans are held to exactly 5 per unit, with "is
                        ' not equal to 5" messages instead of "is over 5".
                        If Not .intPPTrioPlan(i, 1) + .intPPTrioPlan(i, 2) + .intPPTrioPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "PP Trio Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .intPPDuoPlan(i, 1) + .intPPDuoPlan(i, 2) + .intPPDuoPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "PP Duo Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .intPKTrioPlan(i, 1) + .intPKTrioPlan(i, 2) + .intPKTrioPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "PK Trio Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .intPKDuoPlan(i, 1) + .intPKDuoPlan(i, 2) + .intPKDuoPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "PK Duo Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .int44TrioPlan(i, 1) + .int44TrioPlan(i, 2) + .int44TrioPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "44 Trio Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .int44DuoPlan(i, 1) + .int44DuoPlan(i, 2) + .int44DuoPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "44 Duo Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .intPK3TrioPlan(i, 1) + .intPK3TrioPlan(i, 2) + .intPK3TrioPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "PK3 Trio Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                        If Not .intPK3DuoPlan(i, 1) + .intPK3DuoPlan(i, 2) + .intPK3DuoPlan(i, 3) = 5 Then
                            CheckLines = False
                            strWarning &= "PK3 Duo Plan " & i & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                    Next i

                    For i = 0 To 4

                        ' These are the same coach rows as in the other branch, here held to an
                        ' exact total of 5.
                        If Not .intCoach(i, 0) + .intCoach(i, 1) + .intCoach(i, 2) = 5 Then
                            CheckLines = False
                            strWarning &= "Team Wide Strategies " & i + 1 & " is not equal to " & 5 & System.Environment.NewLine
                        End If

                    Next i

                End If

                ' The goal thresholds must fall strictly from index 0 to index 2 and then rise
                ' strictly from index 2 to index 4. Index 2 is the lowest value, shared by the
                ' winning and losing sides. Example: 3, 2, 1, 2, 3 passes, and 3, 2, 2, 3, 4 fails
                ' at Winning By #2. Because this is an ElseIf chain, only the first broken step is
                ' reported per call.
                If Not .intCoachGoal(0) > .intCoachGoal(1) Then
                    ' The Not > form means that equal neighbours fail. Example: 3, 3, 1, 2, 3
                    ' stops at Winning By #1.
                    CheckLines = False
                    strWarning &= "Team Wide Strategies Winning By #1 is incorrect." & System.Environment.NewLine
                ElseIf Not .intCoachGoal(1) > .intCoachGoal(2) Then
                    ' Reached only when index 0 is above index 1. Index 1 must then be above index
                    ' 2.
                    CheckLines = False
                    strWarning &= "Team Wide Strategies Winning By #2 is incorrect." & System.Environment.NewLine
                ElseIf Not .intCoachGoal(3) > .intCoachGoal(2) Then
                    ' Index 3 is compared with index 2, not with index 1, so the losing side
                    ' climbs from the shared lowest value. Example: 4, 2, 1, 1, 3 stops here at
                    ' Losing By #1.
                    CheckLines = False
                    strWarning &= "Team Wide Strategies Losing By #1 is incorrect." & System.Environment.NewLine
                ElseIf Not .intCoachGoal(4) > .intCoachGoal(3) Then
                    ' This step is reached only when every earlier step holds. After one step is
                    ' fixed, the next call can report the next broken one.
                    CheckLines = False
                    strWarning &= "Team Wide Strategies Losing By #2 is incorrect." & System.Environment.NewLine
                End If

                ' This can fail together with the range check below. Example: with a league
                ' minimum of 3, a value of 2 fails only here, while a value of 0 fails both checks
                ' and adds two warnings.
                If .intPullGoalerMinGoal < udtLeague.intPullGoalerMinGoalEnforce Then
                    ' The league minimum is read without a zero test. A league value of 0 or less
                    ' lets any value pass this check, which leaves only the 1 to 100 range below.
                    CheckLines = False
                    strWarning &= "Goalie 'Minimum # of Goals before Remove from Game' is incorrect. It must be at least " & udtLeague.intPullGoalerMinGoalEnforce & "." & System.Environment.NewLine
                End If

                ' The fixed 1 to 100 range applies whatever the league minimum is.
                If .intPullGoalerMinGoal < 1 Or .intPullGoalerMinGoal > 100 Then
                    ' Example: a value of 150 passes the league minimum above but fails here.
                    CheckLines = False
                    strWarning &= "Goalie 'Minimum # of Goals before Remove from Game' is incorrect." & System.Environment.NewLine
                End If

                ' The save percentage threshold is taken as a whole number from 1 to 100.
                If .intPullGoalerMinPct < 1 Or .intPullGoalerMinPct > 100 Then
                    ' No league setting limits this value, so both 1 and 100 are accepted.
                    CheckLines = False
                    strWarning &= "Goalie 'Save PCT Under before Remove from Game' is incorrect." & System.Environment.NewLine
                End If

                ' The upper limit comes from the league. If intPullGoalerMax is below 1, no value
                ' can pass this check.
                If .intRemoveGoaliesSecond < 1 Or .intRemoveGoaliesSecond > udtLeague.intPullGoalerMax Then
                    ' Example: with a league maximum of 120, values from 1 to 120 pass, while 0
                    ' and 121 both fail.
                    CheckLines = False
                    strWarning &= "Goalie 'When to remove the goalies from goal if trailing by 1 in third period (In second)' is incorrect." & System.Environment.NewLine
                End If

            End With

            ' The success text is used only for the verbose message. The return value is based on
            ' whether strWarning is empty, not on this text.
            If strWarning = "" Then
                ' Because the empty text is replaced here, strWarning is never empty by the time
                ' it reaches the message box.
                strWarning = "Lines are perfect!"
            Else
                ' Every path that added a warning has already set the result to False. This keeps
                ' the result tied to the text.
                CheckLines = False
                ' A transaction entry is written only when there were warnings and the caller
                ' asked for it. A clean check never logs one.
                If booVerboseTransaction Then
                    ' The log entry carries the team's name followed by every collected warning,
                    ' each already ending in a newline, so one call records the whole report.
                    Transaction(udtTeam(intTeam).strName & " lines errors : " & strWarning, TransactionType.RosterLineError)
                End If
            End If

            ' With booVerbose, the result is shown either way, including the success text when
            ' nothing failed.
            If booVerbose = True Then VelleRio.MsgE(strWarning, MessageBoxIcon.Exclamation)

        Catch ex As Exception
            ' Any exception, such as a slot number outside the player or goalie arrays, lands here
            ' and returns False. The collected warnings are then never shown, because the
            ' message-box line is skipped. Wipes and goalie clears done before the exception stay
            ' in effect.
            VelleRio.CatchError(ex)
            ' The transaction log is skipped as well, because it is written only after the With
            ' block has finished.
            Return False
        End Try

    End Function

End Module
