Partial Module MainFunction

    ''' <summary>
    ''' Checks one farm team's lines for day intDay and returns True only when no error text was
    ''' collected. The check also changes data. Each player found off the farm roster, injured or
    ''' suspended is removed from that day's farm lines through WipePlayerFromTeamLines, and a
    ''' rejected goalie slot is set to 0. booVerbose shows the result in a message box;
    ''' booVerboseTransaction also records any errors as a transaction.
    ''' </summary>
    Function CheckLinesFarmFullFarm(intTeam As Short, booVerbose As Boolean, intDay As Short, Optional booVerboseTransaction As Boolean = False) As Boolean
        'Do not add any Exit Function from this Function

        Try
            'Check Team Input from User are within allowed values
            If intTeam < 1 Or intTeam > 100 Then
                ' Team numbers run from 1 to 100. An out-of-range value fails through GeneralError
                ' before any line is read.
                GeneralError()
                ' This early return happens before the With block and before strError is used, so
                ' none of the day's lines are read or changed, no message box comes from this
                ' function and nothing goes to the transaction log, whatever booVerbose and
                ' booVerboseTransaction ask for.
                Return False
            End If
            ' A team slot that is not in use fails the same way.
            If udtTeam(intTeam).booUse = False Then
                ' booUse is read from the same udtTeam entry whose farm lines are checked below,
                ' so an unused slot is turned away before its udtFarm data is touched; like the
                ' range check, this path builds no error text and leaves the lines unchanged.
                GeneralError()
                Return False
            End If
            ' intDay indexes both the day's lines and each player's intStatus, so only days 1 to
            ' 10 are accepted.
            If intDay < 1 Or intDay > 10 Then
                ' Both the With target udtLine(intDay) and every intStatus(intDay) lookup below
                ' are indexed by this value, so the day is tested before any of them runs, and a
                ' bad day returns False with the stored lines untouched.
                GeneralError()
                Return False
            End If

            'Declare
            Dim c As Short
            ' c steps through line numbers (1 to 4 for normal lines, 1 to 2 for the special units)
            ' and a steps through positions within a line or within the extra, shooter and OT
            ' lists. Both are reused by every loop below, and after a For loop ends, a holds one
            ' more than its last value.
            Dim a As Short
            ' strError collects every message, and booOK drops to False with each one. No check
            ' stops early, so one pass removes every ineligible player, lists every problem
            ' together and always reaches the message and log at the end.
            Dim strError As String = ""
            ' booOK and strError move together: every check that clears booOK also appends a
            ' message, and near the end booOK is cleared again whenever the text is not empty, so
            ' the returned value matches whether anything was reported.
            Dim booOK As Boolean = True

            ' Assignments made through this With block, such as clearing a goalie slot, act on the
            ' farm lines stored for this day.
            With udtTeam(intTeam).udtFarm.udtLine(intDay)
                'Check Normal Line Setup

                For c = 1 To 4
                    ' Positions 1 to 3 name each forward slot through strPosition.
                    For a = 1 To 3
                        ' A slot value of 0 means no player is placed there. The other branches
                        ' use the slot value as an index into udtPlayer, so the empty test has to
                        ' come first; an empty slot is reported but never wiped, since there is no
                        ' player to remove.
                        If .intNormalTrio(c, a) = 0 Then
                            booOK = False
                            strError &= "Normal line # " & c & " " & strPosition(a) & " is empty." & Environment.NewLine
                        Else
                            ' A player must hold Farm status on this day and belong to intTeam;
                            ' any other status that day, or another team, fails here. A player
                            ' rejected here is wiped without the injury test below.
                            If udtPlayer(.intNormalTrio(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intNormalTrio(c, a)).intTeam <> intTeam Then
                                ' Or in Visual Basic evaluates both sides, so the team field is
                                ' read even when the status test has already failed. Either
                                ' failure leads to the same message and the same wipe, so the text
                                ' does not say whether the status or the team was wrong.
                                booOK = False
                                ' The name is read through udtPlayer at the slot's value, so any
                                ' non-zero slot must be a valid index into udtPlayer; only 0 is
                                ' filtered out before this lookup.
                                strError &= udtPlayer(.intNormalTrio(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                ' The arguments name this team, the player, the day being checked,
                                ' False and the Farm line type. The message is built before the
                                ' call, so its name comes from the slot value as it stood when the
                                ' check failed.
                                WipePlayerFromTeamLines(intTeam, .intNormalTrio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                ' A player passes only if today's condition, plus the slowest
                                ' recovery rate for each day still ahead, reaches 95. Example:
                                ' with condition 90 and sngLowestRecoveryRate 2, day 2 gives 92
                                ' and day 3 gives 94, so both are rejected; day 4 gives 96 and is
                                ' accepted. On day 1 the current condition stands alone. A
                                ' suspension value of 2 blocks days 1 and 2 and allows day 3.
                                ' Every slot below, goalies included, uses this same test.
                                If (udtPlayer(.intNormalTrio(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intNormalTrio(c, a)).intSuspension >= intDay) Then
                                    ' Since intDay is at least 1, an intSuspension of 0 never
                                    ' blocks anyone. Injury and suspension share a single message,
                                    ' so the text does not tell the user which of the two caused
                                    ' the rejection; only one of the tests needs to hold.
                                    booOK = False
                                    strError &= udtPlayer(.intNormalTrio(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    ' Roster failures and health failures both end in the same
                                    ' wipe call, so either kind of rejection changes the stored
                                    ' lines for this day as well as the returned text; a caller
                                    ' that only wanted a yes or no still gets the removal.
                                    WipePlayerFromTeamLines(intTeam, .intNormalTrio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                    Next
                    For a = 1 To 2
                        ' Each defense slot goes through the same three stages as the forwards:
                        ' empty slot, then Farm status and team, then projected condition and
                        ' suspension. A slot that fails one stage is not tested against the later
                        ' ones.
                        If .intNormalDuo(c, a) = 0 Then
                            booOK = False
                            strError &= "Normal line # " & c & " Defense #" & c & " is empty." & Environment.NewLine
                        Else
                            ' Every slot type below repeats this same eligibility pattern, the
                            ' goalie copies included, so a change to the rule has to be made in
                            ' each copy for all slots to be judged alike.
                            If udtPlayer(.intNormalDuo(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intNormalDuo(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intNormalDuo(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                ' The call receives only the player index and not the slot, so
                                ' which slots it clears is decided inside WipePlayerFromTeamLines,
                                ' not here.
                                WipePlayerFromTeamLines(intTeam, .intNormalDuo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                ' The projected condition is a single-precision value compared
                                ' with 95, so fractional rates count. Example: condition 94.5 with
                                ' rate 0.25 reaches 94.75 on day 2 and is rejected, then 95 on day
                                ' 3 and is accepted.
                                If (udtPlayer(.intNormalDuo(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intNormalDuo(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intNormalDuo(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intNormalDuo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                    Next
                    ' These four tests cover all ten pairs among the five slots of the line (4 + 3
                    ' + 2 + 1). Each one reports the name held by the earlier slot.
                    If .intNormalTrio(c, 1) = .intNormalTrio(c, 2) Or .intNormalTrio(c, 1) = .intNormalTrio(c, 3) Or .intNormalTrio(c, 1) = .intNormalDuo(c, 1) Or .intNormalTrio(c, 1) = .intNormalDuo(c, 2) Then
                        ' Empty slots hold 0, so two empty slots in the same line also compare
                        ' equal here, and a used-twice message is added next to the empty-slot
                        ' messages, with the name read from udtPlayer at index 0.
                        booOK = False
                        ' Each earlier slot adds at most one message however many later slots it
                        ' matches. Example: if the three forward slots of a line all hold one
                        ' player, the first test adds a message and the second adds another, so
                        ' that player is named twice.
                        strError &= udtPlayer(.intNormalTrio(c, 1)).strName & " is used twice in Normal line #" & c & Environment.NewLine
                    End If
                    If .intNormalTrio(c, 2) = .intNormalTrio(c, 3) Or .intNormalTrio(c, 2) = .intNormalDuo(c, 1) Or .intNormalTrio(c, 2) = .intNormalDuo(c, 2) Then
                        booOK = False
                        ' Slot 2 is compared only with the slots after it; its match with slot 1
                        ' was already covered by the test above, so the name reported for that
                        ' pair is the slot 1 player.
                        strError &= udtPlayer(.intNormalTrio(c, 2)).strName & " is used twice in Normal line #" & c & Environment.NewLine
                    End If
                    If .intNormalTrio(c, 3) = .intNormalDuo(c, 1) Or .intNormalTrio(c, 3) = .intNormalDuo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(c, 3)).strName & " is used twice in Normal line #" & c & Environment.NewLine
                    End If
                    If .intNormalDuo(c, 1) = .intNormalDuo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalDuo(c, 1)).strName & " is used twice in Normal line #" & c & Environment.NewLine
                    End If
                Next

                If udtLeague.booBlockPlayerFromPlayingLines12 = True Or udtLeague.booBlockPlayerFromPlayingLines123 = True Then

                    If .intNormalTrio(1, 1) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 1) = .intNormalTrio(2, 3) Or .intNormalTrio(1, 1) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 1) = .intNormalDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(1, 1)).strName & " is used twice in Normal lines 1 and 2." & Environment.NewLine
                    End If

                    If .intNormalTrio(1, 2) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 2) = .intNormalTrio(2, 3) Or .intNormalTrio(1, 2) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 2) = .intNormalDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(1, 2)).strName & " is used twice in Normal lines 1 and 2." & Environment.NewLine
                    End If

                    If .intNormalTrio(1, 3) = .intNormalTrio(2, 1) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 2) Or .intNormalTrio(1, 3) = .intNormalTrio(2, 3) Or .intNormalTrio(1, 3) = .intNormalDuo(2, 1) Or .intNormalTrio(1, 3) = .intNormalDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(1, 3)).strName & " is used twice in Normal lines 1 and 2." & Environment.NewLine
                    End If


                    If .intNormalDuo(1, 1) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 1) = .intNormalTrio(2, 3) Or .intNormalDuo(1, 1) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 1) = .intNormalDuo(2, 2) Then
                        booOK = False
                        ' A slot left empty in both lines reads 0 on both sides, so this cross
                        ' test fires for it as well, alongside the empty-slot messages added in
                        ' the loop above.
                        strError &= udtPlayer(.intNormalDuo(1, 1)).strName & " is used twice in Normal lines 1 and 2." & Environment.NewLine
                    End If

                    If .intNormalDuo(1, 2) = .intNormalTrio(2, 1) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 2) Or .intNormalDuo(1, 2) = .intNormalTrio(2, 3) Or .intNormalDuo(1, 2) = .intNormalDuo(2, 1) Or .intNormalDuo(1, 2) = .intNormalDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalDuo(1, 2)).strName & " is used twice in Normal lines 1 and 2." & Environment.NewLine

                    End If
                End If

                If udtLeague.booBlockPlayerFromPlayingLines123 = True Then
                    If .intNormalTrio(1, 1) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 1) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 1) = .intNormalTrio(3, 3) Or .intNormalTrio(1, 1) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 1) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(1, 1)).strName & " is used twice in normal lines 1 and 3." & Environment.NewLine
                    End If

                    If .intNormalTrio(1, 2) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 2) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 2) = .intNormalTrio(3, 3) Or .intNormalTrio(1, 2) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 2) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(1, 2)).strName & " is used twice in normal lines 1 and 3." & Environment.NewLine
                    End If

                    If .intNormalTrio(1, 3) = .intNormalTrio(3, 1) Or .intNormalTrio(1, 3) = .intNormalTrio(3, 2) Or .intNormalTrio(1, 3) = .intNormalTrio(3, 3) Or .intNormalTrio(1, 3) = .intNormalDuo(3, 1) Or .intNormalTrio(1, 3) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(1, 3)).strName & " is used twice in normal lines 1 and 3." & Environment.NewLine
                    End If

                    If .intNormalDuo(1, 1) = .intNormalTrio(3, 1) Or .intNormalDuo(1, 1) = .intNormalTrio(3, 2) Or .intNormalDuo(1, 1) = .intNormalTrio(3, 3) Or .intNormalDuo(1, 1) = .intNormalDuo(3, 1) Or .intNormalDuo(1, 1) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalDuo(1, 1)).strName & " is used twice in normal lines 1 and 3." & Environment.NewLine
                    End If


                    If .intNormalDuo(1, 2) = .intNormalTrio(3, 1) Or .intNormalDuo(1, 2) = .intNormalTrio(3, 2) Or .intNormalDuo(1, 2) = .intNormalTrio(3, 3) Or .intNormalDuo(1, 2) = .intNormalDuo(3, 1) Or .intNormalDuo(1, 2) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalDuo(1, 2)).strName & " is used twice in normal lines 1 and 3." & Environment.NewLine
                    End If
                    If .intNormalTrio(2, 1) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 1) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 1) = .intNormalTrio(3, 3) Or .intNormalTrio(2, 1) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 1) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(2, 1)).strName & " is used twice in normal lines 2 and 3." & Environment.NewLine
                    End If

                    If .intNormalTrio(2, 2) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 2) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 2) = .intNormalTrio(3, 3) Or .intNormalTrio(2, 2) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 2) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(2, 2)).strName & " is used twice in normal lines 2 and 3." & Environment.NewLine
                    End If

                    If .intNormalTrio(2, 3) = .intNormalTrio(3, 1) Or .intNormalTrio(2, 3) = .intNormalTrio(3, 2) Or .intNormalTrio(2, 3) = .intNormalTrio(3, 3) Or .intNormalTrio(2, 3) = .intNormalDuo(3, 1) Or .intNormalTrio(2, 3) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalTrio(2, 3)).strName & " is used twice in normal lines 2 and 3." & Environment.NewLine
                    End If

                    If .intNormalDuo(2, 1) = .intNormalTrio(3, 1) Or .intNormalDuo(2, 1) = .intNormalTrio(3, 2) Or .intNormalDuo(2, 1) = .intNormalTrio(3, 3) Or .intNormalDuo(2, 1) = .intNormalDuo(3, 1) Or .intNormalDuo(2, 1) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalDuo(2, 1)).strName & " is used twice in normal lines 2 and 3." & Environment.NewLine
                    End If


                    If .intNormalDuo(2, 2) = .intNormalTrio(3, 1) Or .intNormalDuo(2, 2) = .intNormalTrio(3, 2) Or .intNormalDuo(2, 2) = .intNormalTrio(3, 3) Or .intNormalDuo(2, 2) = .intNormalDuo(3, 1) Or .intNormalDuo(2, 2) = .intNormalDuo(3, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intNormalDuo(2, 2)).strName & " is used twice in normal lines 2 and 3." & Environment.NewLine
                    End If

                End If

                ' The special units have two lines each. For each c, the PP forwards are checked
                ' first, then one two-slot loop handles PP defense, PK, 4 vs 4 and PK3 defense,
                ' and then come the PK3 forward and the duplicate tests within that line. Each
                ' special line is finished, its own duplicate tests included, before the next one
                ' starts.
                For c = 1 To 2
                    For a = 1 To 3
                        ' PP forwards are the only special-unit forwards whose loop runs to 3, so
                        ' PP lines hold five players like the normal lines.
                        If .intPPTrio(c, a) = 0 Then
                            booOK = False
                            strError &= "PP line" & c & " " & strPosition(a) & " is empty." & Environment.NewLine
                        Else
                            If udtPlayer(.intPPTrio(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intPPTrio(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intPPTrio(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                ' PP slots are wiped with the same Farm type as the normal lines;
                                ' the call is given the player, team and day but not the unit the
                                ' slot came from.
                                WipePlayerFromTeamLines(intTeam, .intPPTrio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intPPTrio(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intPPTrio(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intPPTrio(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intPPTrio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                    Next
                    ' Each pass of this loop checks six slots at position a: PP defense, PK
                    ' forward, PK defense, 4 vs 4 forward, 4 vs 4 defense and PK3 defense. Two
                    ' passes cover twelve slots per special line, messages from different units
                    ' interleave by position, and a slot that fails is wiped before the next
                    ' unit's slot at the same position is read.
                    For a = 1 To 2
                        If .intPPDuo(c, a) = 0 Then
                            booOK = False
                            strError &= "PP line " & c & " Defense #" & c & " is empty." & Environment.NewLine
                        Else
                            If udtPlayer(.intPPDuo(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intPPDuo(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intPPDuo(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intPPDuo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intPPDuo(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intPPDuo(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intPPDuo(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intPPDuo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                        ' PK forwards sit in the same two-slot loop as the defense, so only PK
                        ' forward slots 1 and 2 are checked.
                        If .intPKTrio(c, a) = 0 Then
                            booOK = False
                            strError &= "PK line " & c & " " & strPosition(a) & " is empty." & Environment.NewLine
                        Else
                            ' PK players are held to the same Farm status and team rule as every
                            ' other slot; nothing here requires them to appear in a normal line as
                            ' well, and PK slots are compared with other PK slots only.
                            If udtPlayer(.intPKTrio(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intPKTrio(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intPKTrio(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intPKTrio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intPKTrio(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intPKTrio(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intPKTrio(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intPKTrio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                        If .intPKDuo(c, a) = 0 Then
                            booOK = False
                            strError &= "PK line " & c & " Defense #" & c & " is empty." & Environment.NewLine
                        Else
                            If udtPlayer(.intPKDuo(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intPKDuo(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intPKDuo(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intPKDuo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intPKDuo(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intPKDuo(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intPKDuo(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intPKDuo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                        ' Like PK, the 4 vs 4 forward unit has two slots, checked within the
                        ' two-slot loop.
                        If .int44Trio(c, a) = 0 Then
                            booOK = False
                            strError &= "4 vs 4 line " & c & " " & strPosition(a) & " is empty." & Environment.NewLine
                        Else
                            If udtPlayer(.int44Trio(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.int44Trio(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.int44Trio(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .int44Trio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.int44Trio(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.int44Trio(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.int44Trio(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .int44Trio(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                        If .int44Duo(c, a) = 0 Then
                            booOK = False
                            strError &= "4 vs 4 line " & c & " Defense #" & c & " is empty." & Environment.NewLine
                        Else
                            If udtPlayer(.int44Duo(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.int44Duo(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.int44Duo(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .int44Duo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.int44Duo(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.int44Duo(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.int44Duo(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .int44Duo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                        ' PK3 has two defense slots, so its defense is checked here in the
                        ' two-slot loop, while its single forward slot is checked once after the
                        ' loop ends.
                        If .intPK3Duo(c, a) = 0 Then
                            booOK = False
                            strError &= "PK3 line " & c & " Defense #" & c & " is empty." & Environment.NewLine
                        Else
                            If udtPlayer(.intPK3Duo(c, a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intPK3Duo(c, a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intPK3Duo(c, a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intPK3Duo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intPK3Duo(c, a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intPK3Duo(c, a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intPK3Duo(c, a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intPK3Duo(c, a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                    Next
                    ' The PK3 forward unit has a single slot, checked once per line outside the
                    ' position loop.
                    If .intPK3Trio(c, 1) = 0 Then
                        booOK = False
                        strError &= "PK3 line " & c & " " & strPosition(a) & " is empty." & Environment.NewLine
                    Else
                        ' The PK3 forward goes through the same roster, condition and suspension
                        ' tests as every other skater, with index 1 fixed in place of the loop
                        ' variable.
                        If udtPlayer(.intPK3Trio(c, 1)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intPK3Trio(c, 1)).intTeam <> intTeam Then
                            booOK = False
                            strError &= udtPlayer(.intPK3Trio(c, 1)).strName & " is not on Farm roster for this team." & Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intPK3Trio(c, 1), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        Else
                            If (udtPlayer(.intPK3Trio(c, 1)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intPK3Trio(c, 1)).intSuspension >= intDay) Then
                                booOK = False
                                strError &= udtPlayer(.intPK3Trio(c, 1)).strName & " is injured or suspended." & Environment.NewLine
                                ' A PK3 forward rejected here is wiped before the PK3 duplicate
                                ' tests below, which then compare the slot as it stands after the
                                ' call.
                                WipePlayerFromTeamLines(intTeam, .intPK3Trio(c, 1), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            End If
                        End If
                    End If

                    ' The duplicate tests for the special units run after all their slot checks
                    ' for this line, so they compare whatever the slots hold after the wipe calls
                    ' made above for this same line.
                    If .intPPTrio(c, 1) = .intPPTrio(c, 2) Or .intPPTrio(c, 1) = .intPPTrio(c, 3) Or .intPPTrio(c, 1) = .intPPDuo(c, 1) Or .intPPTrio(c, 1) = .intPPDuo(c, 2) Then
                        booOK = False
                        ' The PP duplicate tests reach all ten pairs of the five PP slots in the
                        ' same four-step pattern as the normal lines, each naming the earlier slot
                        ' of a matching pair.
                        strError &= udtPlayer(.intPPTrio(c, 1)).strName & " is used twice in PP line#" & c & Environment.NewLine
                    End If
                    If .intPPTrio(c, 2) = .intPPTrio(c, 3) Or .intPPTrio(c, 2) = .intPPDuo(c, 1) Or .intPPTrio(c, 2) = .intPPDuo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPTrio(c, 2)).strName & " is used twice in PP line#" & c & Environment.NewLine
                    End If
                    If .intPPTrio(c, 3) = .intPPDuo(c, 1) Or .intPPTrio(c, 3) = .intPPDuo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPTrio(c, 3)).strName & " is used twice in PP line#" & c & Environment.NewLine
                    End If
                    If .intPPDuo(c, 1) = .intPPDuo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPDuo(c, 1)).strName & " is used twice PP in line#" & c & Environment.NewLine
                    End If

                    ' PK and 4 vs 4 lines hold four players, so three tests cover all six pairs.
                    If .intPKTrio(c, 1) = .intPKTrio(c, 2) Or .intPKTrio(c, 1) = .intPKDuo(c, 1) Or .intPKTrio(c, 1) = .intPKDuo(c, 2) Then
                        booOK = False
                        ' Only PK forward slots 1 and 2 take part, matching the two forward slots
                        ' checked in the loop above.
                        strError &= udtPlayer(.intPKTrio(c, 1)).strName & " is used twice in PK line#" & c & Environment.NewLine
                    End If
                    If .intPKTrio(c, 2) = .intPKDuo(c, 1) Or .intPKTrio(c, 2) = .intPKDuo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPKTrio(c, 2)).strName & " is used twice in PK line#" & c & Environment.NewLine
                    End If
                    If .intPKDuo(c, 1) = .intPKDuo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPKDuo(c, 1)).strName & " is used twice PK in line#" & c & Environment.NewLine
                    End If

                    If .int44Trio(c, 1) = .int44Trio(c, 2) Or .int44Trio(c, 1) = .int44Duo(c, 1) Or .int44Trio(c, 1) = .int44Duo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.int44Trio(c, 1)).strName & " is used twice in 4 vs 4 line#" & c & Environment.NewLine
                    End If
                    If .int44Trio(c, 2) = .int44Duo(c, 1) Or .int44Trio(c, 2) = .int44Duo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.int44Trio(c, 2)).strName & " is used twice in 4 vs 4 line#" & c & Environment.NewLine
                    End If
                    If .int44Duo(c, 1) = .int44Duo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.int44Duo(c, 1)).strName & " is used twice 4 vs 4 in line#" & c & Environment.NewLine
                    End If
                    ' With one forward and two defense, a PK3 line has three pairs to compare.
                    If .intPK3Trio(c, 1) = .intPK3Duo(c, 1) Or .intPK3Trio(c, 1) = .intPK3Duo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPK3Trio(c, 1)).strName & " is used twice in PK3 line#" & c & Environment.NewLine
                    End If
                    If .intPK3Duo(c, 1) = .intPK3Duo(c, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPK3Duo(c, 1)).strName & " is used twice PK3 in line#" & c & Environment.NewLine
                    End If

                Next


                If udtLeague.booBlockPlayerFromPlayingLines1inPPPK = True Then
                    If .intPPTrio(1, 1) = .intPPTrio(2, 1) Or .intPPTrio(1, 1) = .intPPTrio(2, 2) Or .intPPTrio(1, 1) = .intPPTrio(2, 3) Or .intPPTrio(1, 1) = .intPPDuo(2, 1) Or .intPPTrio(1, 1) = .intPPDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPTrio(1, 1)).strName & " is used twice in PP lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPPTrio(1, 2) = .intPPTrio(2, 1) Or .intPPTrio(1, 2) = .intPPTrio(2, 2) Or .intPPTrio(1, 2) = .intPPTrio(2, 3) Or .intPPTrio(1, 2) = .intPPDuo(2, 1) Or .intPPTrio(1, 2) = .intPPDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPTrio(1, 2)).strName & " is used twice in PP lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPPTrio(1, 3) = .intPPTrio(2, 1) Or .intPPTrio(1, 3) = .intPPTrio(2, 2) Or .intPPTrio(1, 3) = .intPPTrio(2, 3) Or .intPPTrio(1, 3) = .intPPDuo(2, 1) Or .intPPTrio(1, 3) = .intPPDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPTrio(1, 3)).strName & " is used twice in PP lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPPDuo(1, 1) = .intPPTrio(2, 1) Or .intPPDuo(1, 1) = .intPPTrio(2, 2) Or .intPPDuo(1, 1) = .intPPTrio(2, 3) Or .intPPDuo(1, 1) = .intPPDuo(2, 1) Or .intPPDuo(1, 1) = .intPPDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPDuo(1, 1)).strName & " is used twice in PP lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPPDuo(1, 2) = .intPPTrio(2, 1) Or .intPPDuo(1, 2) = .intPPTrio(2, 2) Or .intPPDuo(1, 2) = .intPPTrio(2, 3) Or .intPPDuo(1, 2) = .intPPDuo(2, 1) Or .intPPDuo(1, 2) = .intPPDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPPDuo(1, 2)).strName & " is used twice in PP lines 1 and 2." & Environment.NewLine
                    End If


                    If .intPKTrio(1, 1) = .intPKTrio(2, 1) Or .intPKTrio(1, 1) = .intPKTrio(2, 2) Or .intPKTrio(1, 1) = .intPKDuo(2, 1) Or .intPKTrio(1, 1) = .intPKDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPKTrio(1, 1)).strName & " is used twice in PK lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPKTrio(1, 2) = .intPKTrio(2, 1) Or .intPKTrio(1, 2) = .intPKTrio(2, 2) Or .intPKTrio(1, 2) = .intPKDuo(2, 1) Or .intPKTrio(1, 2) = .intPKDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPKTrio(1, 2)).strName & " is used twice in PK lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPKDuo(1, 1) = .intPKTrio(2, 1) Or .intPKDuo(1, 1) = .intPKTrio(2, 2) Or .intPKDuo(1, 1) = .intPKDuo(2, 1) Or .intPKDuo(1, 1) = .intPKDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPKDuo(1, 1)).strName & " is used twice in PK lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPKDuo(1, 2) = .intPKTrio(2, 1) Or .intPKDuo(1, 2) = .intPKTrio(2, 2) Or .intPKDuo(1, 2) = .intPKDuo(2, 1) Or .intPKDuo(1, 2) = .intPKDuo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPKDuo(1, 2)).strName & " is used twice in PK lines 1 and 2." & Environment.NewLine
                    End If

                    ' The 4 vs 4 cross tests use the same four-by-four pattern as PK, since both
                    ' units check two forwards and two defense per line.
                    If .int44Trio(1, 1) = .int44Trio(2, 1) Or .int44Trio(1, 1) = .int44Trio(2, 2) Or .int44Trio(1, 1) = .int44Duo(2, 1) Or .int44Trio(1, 1) = .int44Duo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.int44Trio(1, 1)).strName & " is used twice in 4vs4 lines 1 and 2." & Environment.NewLine
                    End If

                    If .int44Trio(1, 2) = .int44Trio(2, 1) Or .int44Trio(1, 2) = .int44Trio(2, 2) Or .int44Trio(1, 2) = .int44Duo(2, 1) Or .int44Trio(1, 2) = .int44Duo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.int44Trio(1, 2)).strName & " is used twice in 4vs4 lines 1 and 2." & Environment.NewLine
                    End If

                    If .int44Duo(1, 1) = .int44Trio(2, 1) Or .int44Duo(1, 1) = .int44Trio(2, 2) Or .int44Duo(1, 1) = .int44Duo(2, 1) Or .int44Duo(1, 1) = .int44Duo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.int44Duo(1, 1)).strName & " is used twice in 4vs4 lines 1 and 2." & Environment.NewLine
                    End If
                    If .int44Duo(1, 2) = .int44Trio(2, 1) Or .int44Duo(1, 2) = .int44Trio(2, 2) Or .int44Duo(1, 2) = .int44Duo(2, 1) Or .int44Duo(1, 2) = .int44Duo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.int44Duo(1, 2)).strName & " is used twice in 4vs4 lines 1 and 2." & Environment.NewLine
                    End If

                    ' PK3 lines have three slots, one forward and two defense, so three tests of
                    ' three comparisons cover the nine cross pairs between the two PK3 lines.
                    If .intPK3Trio(1, 1) = .intPK3Trio(2, 1) Or .intPK3Trio(1, 1) = .intPK3Duo(2, 1) Or .intPK3Trio(1, 1) = .intPK3Duo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPK3Trio(1, 1)).strName & " is used twice in PK3 lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPK3Duo(1, 1) = .intPK3Trio(2, 1) Or .intPK3Duo(1, 1) = .intPK3Duo(2, 1) Or .intPK3Duo(1, 1) = .intPK3Duo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPK3Duo(1, 1)).strName & " is used twice in PK3 lines 1 and 2." & Environment.NewLine
                    End If

                    If .intPK3Duo(1, 2) = .intPK3Trio(2, 1) Or .intPK3Duo(1, 2) = .intPK3Duo(2, 1) Or .intPK3Duo(1, 2) = .intPK3Duo(2, 2) Then
                        booOK = False
                        strError &= udtPlayer(.intPK3Duo(1, 2)).strName & " is used twice in PK3 lines 1 and 2." & Environment.NewLine
                    End If

                End If


                'LastMinOff Line
                For a = 1 To 3

                    ' The last-minute offensive and defensive lines each need three forwards and
                    ' two defense, all filled and eligible.
                    If .intLastMinOffTrio(a) = 0 Then
                        booOK = False
                        strError &= "LastMinOff line " & strPosition(a) & " is empty." & Environment.NewLine
                    Else
                        ' The last-minute lines are plain arrays indexed by position only, with no
                        ' line number, so each day has one offensive and one defensive last-minute
                        ' unit, both drawn from the Farm roster like every other slot. The three
                        ' forward positions are named through strPosition, as in the normal lines.
                        If udtPlayer(.intLastMinOffTrio(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intLastMinOffTrio(a)).intTeam <> intTeam Then
                            booOK = False
                            strError &= udtPlayer(.intLastMinOffTrio(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                            ' A rejected last-minute player is wiped for this day like a
                            ' normal-line player; the call names only team, player, day and type,
                            ' not the array the player came from.
                            WipePlayerFromTeamLines(intTeam, .intLastMinOffTrio(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        Else
                            If (udtPlayer(.intLastMinOffTrio(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intLastMinOffTrio(a)).intSuspension >= intDay) Then
                                booOK = False
                                strError &= udtPlayer(.intLastMinOffTrio(a)).strName & " is injured or suspended." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intLastMinOffTrio(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            End If
                        End If
                    End If
                    ' The defensive last-minute forward at the same position is checked straight
                    ' after the offensive one, so messages for the two units alternate by position
                    ' rather than coming in two separate groups.
                    If .intLastMinDefTrio(a) = 0 Then
                        booOK = False
                        strError &= "LastMinDef line " & strPosition(a) & " is empty." & Environment.NewLine
                    Else
                        If udtPlayer(.intLastMinDefTrio(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intLastMinDefTrio(a)).intTeam <> intTeam Then
                            booOK = False
                            strError &= udtPlayer(.intLastMinDefTrio(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intLastMinDefTrio(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        Else
                            If (udtPlayer(.intLastMinDefTrio(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intLastMinDefTrio(a)).intSuspension >= intDay) Then
                                booOK = False
                                strError &= udtPlayer(.intLastMinDefTrio(a)).strName & " is injured or suspended." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intLastMinDefTrio(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            End If
                        End If
                    End If
                Next


                ' The defense slots get their own two-pass loop because the last-minute forward
                ' arrays run to 3 and the defense arrays to 2. The empty-slot messages for defense
                ' do not include the slot number, so two empty defense slots give two identical
                ' lines of text.
                For a = 1 To 2

                    If .intLastMinOffDuo(a) = 0 Then
                        booOK = False
                        strError &= "LastMinOff line Defense is empty." & Environment.NewLine
                    Else
                        If udtPlayer(.intLastMinOffDuo(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intLastMinOffDuo(a)).intTeam <> intTeam Then
                            booOK = False
                            strError &= udtPlayer(.intLastMinOffDuo(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intLastMinOffDuo(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        Else
                            If (udtPlayer(.intLastMinOffDuo(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intLastMinOffDuo(a)).intSuspension >= intDay) Then
                                booOK = False
                                strError &= udtPlayer(.intLastMinOffDuo(a)).strName & " is injured or suspended." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intLastMinOffDuo(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            End If
                        End If
                    End If
                    If .intLastMinDefDuo(a) = 0 Then
                        booOK = False
                        strError &= "LastMinDef line Defense is empty." & Environment.NewLine
                    Else
                        If udtPlayer(.intLastMinDefDuo(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intLastMinDefDuo(a)).intTeam <> intTeam Then
                            booOK = False
                            strError &= udtPlayer(.intLastMinDefDuo(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intLastMinDefDuo(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        Else
                            If (udtPlayer(.intLastMinDefDuo(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intLastMinDefDuo(a)).intSuspension >= intDay) Then
                                booOK = False
                                strError &= udtPlayer(.intLastMinDefDuo(a)).strName & " is injured or suspended." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intLastMinDefDuo(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            End If
                        End If
                    End If
                Next

                ' These tests cover the ten pairs among the five last-minute offensive slots. The
                ' defensive line below is checked the same way.
                If .intLastMinOffTrio(1) = .intLastMinOffTrio(2) Or .intLastMinOffTrio(1) = .intLastMinOffTrio(3) Or .intLastMinOffTrio(1) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(1) = .intLastMinOffDuo(2) Then
                    ' As with the normal lines, three copies of one player give two messages, and
                    ' two empty slots compare equal as 0 and add a used-twice message next to
                    ' their empty-slot messages.
                    booOK = False
                    strError &= udtPlayer(.intLastMinOffTrio(1)).strName & " is used twice in LastMinOff line" & Environment.NewLine
                End If
                If .intLastMinOffTrio(2) = .intLastMinOffTrio(3) Or .intLastMinOffTrio(2) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(2) = .intLastMinOffDuo(2) Then
                    booOK = False
                    strError &= udtPlayer(.intLastMinOffTrio(2)).strName & " is used twice in LastMinOff line" & Environment.NewLine
                End If
                If .intLastMinOffTrio(3) = .intLastMinOffDuo(1) Or .intLastMinOffTrio(3) = .intLastMinOffDuo(2) Then
                    booOK = False
                    strError &= udtPlayer(.intLastMinOffTrio(3)).strName & " is used twice in LastMinOff line" & Environment.NewLine
                End If
                If .intLastMinOffDuo(1) = .intLastMinOffDuo(2) Then
                    booOK = False
                    strError &= udtPlayer(.intLastMinOffDuo(1)).strName & " is used twice in LastMinOff line" & Environment.NewLine
                End If


                ' The defensive last-minute line gets the same ten pair tests. The offensive and
                ' defensive units are never compared with each other, so one player may appear in
                ' both.
                If .intLastMinDefTrio(1) = .intLastMinDefTrio(2) Or .intLastMinDefTrio(1) = .intLastMinDefTrio(3) Or .intLastMinDefTrio(1) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(1) = .intLastMinDefDuo(2) Then
                    booOK = False
                    strError &= udtPlayer(.intLastMinDefTrio(1)).strName & " is used twice in LastMinDef line" & Environment.NewLine
                End If
                If .intLastMinDefTrio(2) = .intLastMinDefTrio(3) Or .intLastMinDefTrio(2) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(2) = .intLastMinDefDuo(2) Then
                    booOK = False
                    strError &= udtPlayer(.intLastMinDefTrio(2)).strName & " is used twice in LastMinDef line" & Environment.NewLine
                End If
                If .intLastMinDefTrio(3) = .intLastMinDefDuo(1) Or .intLastMinDefTrio(3) = .intLastMinDefDuo(2) Then
                    booOK = False
                    strError &= udtPlayer(.intLastMinDefTrio(3)).strName & " is used twice in LastMinDef line" & Environment.NewLine
                End If
                If .intLastMinDefDuo(1) = .intLastMinDefDuo(2) Then
                    booOK = False
                    strError &= udtPlayer(.intLastMinDefDuo(1)).strName & " is used twice in LastMinDef line" & Environment.NewLine
                End If


                'Extra
                For a = 0 To 5

                    ' Extra forwards and extra defense use indexes 0 to 5, so six slots of each
                    ' are required, and an empty slot at index 0 is reported as '#0'. The same
                    ' loop pass also checks one penalty shooter whenever a is not 0.
                    If .intExtraForward(a) = 0 Then
                        booOK = False
                        strError &= "Extra Forward #" & a & " is empty." & Environment.NewLine
                    Else
                        If udtPlayer(.intExtraForward(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intExtraForward(a)).intTeam <> intTeam Then
                            booOK = False
                            strError &= udtPlayer(.intExtraForward(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                            ' The wipe for an extra forward uses the same Farm type and day as the
                            ' line slots, so the extras are cleared through the same routine as
                            ' everything else.
                            WipePlayerFromTeamLines(intTeam, .intExtraForward(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        Else
                            If (udtPlayer(.intExtraForward(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intExtraForward(a)).intSuspension >= intDay) Then
                                booOK = False
                                strError &= udtPlayer(.intExtraForward(a)).strName & " is injured or suspended." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intExtraForward(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            End If
                        End If
                    End If

                    ' Extra defense index 0 is required here like the rest, and it is also one
                    ' half of the PK pair compared with index 5 further down.
                    If .intExtraDefense(a) = 0 Then
                        booOK = False
                        strError &= "Extra Defense #" & a & " is empty." & Environment.NewLine
                    Else
                        If udtPlayer(.intExtraDefense(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intExtraDefense(a)).intTeam <> intTeam Then
                            booOK = False
                            strError &= udtPlayer(.intExtraDefense(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                            WipePlayerFromTeamLines(intTeam, .intExtraDefense(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                        Else
                            If (udtPlayer(.intExtraDefense(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intExtraDefense(a)).intSuspension >= intDay) Then
                                booOK = False
                                strError &= udtPlayer(.intExtraDefense(a)).strName & " is injured or suspended." & Environment.NewLine
                                ' Extra defense slots share the roster and health rules of the
                                ' line slots; passing here says nothing about whether the player
                                ' also appears in a line.
                                WipePlayerFromTeamLines(intTeam, .intExtraDefense(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            End If
                        End If
                    End If

                    ' Penalty shot index 0 is not used, so it is skipped here.
                    If a <> 0 Then
                        ' Across the six passes of the loop the shooter test runs five times, for
                        ' indexes 1 to 5, so five shooters are required and each goes through the
                        ' usual roster, condition and suspension tests.
                        If .intPenaltyShot(a) = 0 Then
                            booOK = False
                            ' The shooter message uses a directly, so the numbers shown run from 1
                            ' to 5 and match the array indexes.
                            strError &= "Penalty Shot Player #" & a & " is empty." & Environment.NewLine
                        Else
                            If udtPlayer(.intPenaltyShot(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intPenaltyShot(a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intPenaltyShot(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intPenaltyShot(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intPenaltyShot(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intPenaltyShot(a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intPenaltyShot(a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intPenaltyShot(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If
                    End If
                Next

                ' Extra forwards are compared only within their group: slots 1 to 3 against each
                ' other, and slots 4 and 5 against each other. The same player may appear in both
                ' groups.
                If .intExtraForward(1) = .intExtraForward(2) Or .intExtraForward(1) = .intExtraForward(3) Then
                    ' Extra forward index 0 belongs to neither group and is never compared, so it
                    ' may hold the same player as any other extra forward without a message.
                    booOK = False
                    strError &= udtPlayer(.intExtraForward(1)).strName & " is used twice in Extra Forward Normal" & Environment.NewLine
                End If
                If .intExtraForward(2) = .intExtraForward(3) Then
                    booOK = False
                    strError &= udtPlayer(.intExtraForward(2)).strName & " is used twice in Extra Forward Normal" & Environment.NewLine
                End If
                If .intExtraForward(4) = .intExtraForward(5) Then
                    booOK = False
                    strError &= udtPlayer(.intExtraForward(4)).strName & " is used twice in Extra Forward PP" & Environment.NewLine
                End If

                ' Extra defense is grouped the same way: slots 1 to 3 form one group, and slots 0
                ' and 5 form the other.
                If .intExtraDefense(1) = .intExtraDefense(2) Or .intExtraDefense(1) = .intExtraDefense(3) Then
                    ' Extra defense index 4 belongs to neither group and is never compared with
                    ' another slot, so it may repeat any other extra defenseman.
                    booOK = False
                    strError &= udtPlayer(.intExtraDefense(1)).strName & " is used twice in Extra Defense Normal" & Environment.NewLine
                End If
                If .intExtraDefense(2) = .intExtraDefense(3) Then
                    booOK = False
                    strError &= udtPlayer(.intExtraDefense(2)).strName & " is used twice in Extra Defense Normal" & Environment.NewLine
                End If
                If .intExtraDefense(0) = .intExtraDefense(5) Then
                    booOK = False
                    ' The PK group of extra defense is the single pair 0 and 5, so a player in
                    ' slot 0 may also sit in any of slots 1 to 4.
                    strError &= udtPlayer(.intExtraDefense(0)).strName & " is used twice in Extra Defense PK" & Environment.NewLine
                End If

                ' The five penalty shooters must all be different; these four tests cover the ten
                ' pairs.
                If .intPenaltyShot(1) = .intPenaltyShot(2) Or .intPenaltyShot(1) = .intPenaltyShot(3) Or .intPenaltyShot(1) = .intPenaltyShot(4) Or .intPenaltyShot(1) = .intPenaltyShot(5) Then
                    ' Shooters are compared only with one another; a shooter may also be an extra
                    ' or be placed in any line. Three copies of one shooter in slots 1, 2 and 3
                    ' give two messages, one from slot 1 and one from slot 2.
                    booOK = False
                    strError &= udtPlayer(.intPenaltyShot(1)).strName & " is used twice in Extra Penalty Shot" & Environment.NewLine
                End If
                If .intPenaltyShot(2) = .intPenaltyShot(3) Or .intPenaltyShot(2) = .intPenaltyShot(4) Or .intPenaltyShot(2) = .intPenaltyShot(5) Then
                    booOK = False
                    strError &= udtPlayer(.intPenaltyShot(2)).strName & " is used twice in Extra Penalty Shot" & Environment.NewLine
                End If
                If .intPenaltyShot(3) = .intPenaltyShot(4) Or .intPenaltyShot(3) = .intPenaltyShot(5) Then
                    booOK = False
                    strError &= udtPlayer(.intPenaltyShot(3)).strName & " is used twice in Extra Penalty Shot" & Environment.NewLine
                End If
                If .intPenaltyShot(4) = .intPenaltyShot(5) Then
                    booOK = False
                    strError &= udtPlayer(.intPenaltyShot(4)).strName & " is used twice in Extra Penalty Shot" & Environment.NewLine
                End If


                'OT Forward
                If udtLeague.booFarmCustomOTLines = True Then
                    ' OT lines are checked only when the league lets farm teams set custom OT
                    ' lines. Otherwise the OT slots are not examined at all.
                    For a = 1 To 10

                        ' All ten OT forward slots are visited. A filled slot gets the full
                        ' roster, condition and suspension tests at any index, even past the
                        ' league minimum, while an empty slot is judged only against
                        ' intFarmMinForward. A filled slot beyond the minimum that fails is still
                        ' wiped and still turns the result to False.
                        If .intOTForward(a) = 0 Then
                            ' An empty OT forward slot is an error only up to intFarmMinForward.
                            ' Example: with a minimum of 6, slots 7 to 10 may stay at 0 and the
                            ' check still passes.
                            If a <= udtLeague.intFarmMinForward Then
                                ' If intFarmMinForward is 0, no empty OT forward slot is an error;
                                ' if it is 10 or more, every one of the ten slots must be filled.
                                booOK = False
                                ' The message uses the slot number a, so with a minimum of 6 and
                                ' slots 5 and 6 empty, two separate OT messages appear, one for
                                ' each slot.
                                strError &= "OT Forward #" & a & " is empty." & Environment.NewLine
                            End If
                        Else
                            If udtPlayer(.intOTForward(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intOTForward(a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intOTForward(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intOTForward(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intOTForward(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intOTForward(a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intOTForward(a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intOTForward(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If

                    Next

                    ' The first six OT forward slots are compared pairwise whatever the league
                    ' minimum is.
                    If .intOTForward(1) = .intOTForward(2) Or .intOTForward(1) = .intOTForward(3) Or .intOTForward(1) = .intOTForward(4) Or .intOTForward(1) = .intOTForward(5) Or .intOTForward(1) = .intOTForward(6) Then
                        booOK = False
                        ' The six leading slots are always compared, and the name comes from the
                        ' earlier slot of the matching pair, as in the other pair tests.
                        strError &= udtPlayer(.intOTForward(1)).strName & " is used twice in OT Forward" & Environment.NewLine
                    End If
                    If .intOTForward(2) = .intOTForward(3) Or .intOTForward(2) = .intOTForward(4) Or .intOTForward(2) = .intOTForward(5) Or .intOTForward(2) = .intOTForward(6) Then
                        booOK = False
                        strError &= udtPlayer(.intOTForward(2)).strName & " is used twice in OT Forward" & Environment.NewLine
                    End If
                    If .intOTForward(3) = .intOTForward(4) Or .intOTForward(3) = .intOTForward(5) Or .intOTForward(3) = .intOTForward(6) Then
                        booOK = False
                        strError &= udtPlayer(.intOTForward(3)).strName & " is used twice in OT Forward" & Environment.NewLine
                    End If
                    If .intOTForward(4) = .intOTForward(5) Or .intOTForward(4) = .intOTForward(6) Then
                        booOK = False
                        strError &= udtPlayer(.intOTForward(4)).strName & " is used twice in OT Forward" & Environment.NewLine
                    End If
                    If .intOTForward(5) = .intOTForward(6) Then
                        booOK = False
                        strError &= udtPlayer(.intOTForward(5)).strName & " is used twice in OT Forward" & Environment.NewLine
                    End If

                    ' Slots 7 to 10 are compared only when the league requires them or they hold a
                    ' player. An empty optional slot holds 0, so two empty slots would otherwise
                    ' match each other as a duplicate.
                    If udtLeague.intFarmMinForward >= 7 OrElse .intOTForward(7) <> 0 Then
                        ' Slot 7 is compared with each of the six earlier slots; each later slot
                        ' adds one more comparison, up to nine for slot 10.
                        If .intOTForward(7) = .intOTForward(1) Or .intOTForward(7) = .intOTForward(2) Or .intOTForward(7) = .intOTForward(3) Or .intOTForward(7) = .intOTForward(4) Or .intOTForward(7) = .intOTForward(5) Or .intOTForward(7) = .intOTForward(6) Then
                            booOK = False
                            strError &= udtPlayer(.intOTForward(7)).strName & " is used twice in OT Forward" & Environment.NewLine
                        End If
                    End If
                    If udtLeague.intFarmMinForward >= 8 OrElse .intOTForward(8) <> 0 Then
                        ' Slot 8 is also compared with slot 7 even when slot 7 is empty; an empty
                        ' slot 7 holds 0 and matches only if slot 8 is 0 too, which the guard
                        ' rules out unless the minimum reaches 8.
                        If .intOTForward(8) = .intOTForward(1) Or .intOTForward(8) = .intOTForward(2) Or .intOTForward(8) = .intOTForward(3) Or .intOTForward(8) = .intOTForward(4) Or .intOTForward(8) = .intOTForward(5) Or .intOTForward(8) = .intOTForward(6) Or .intOTForward(8) = .intOTForward(7) Then
                            booOK = False
                            strError &= udtPlayer(.intOTForward(8)).strName & " is used twice in OT Forward" & Environment.NewLine
                        End If
                    End If
                    If udtLeague.intFarmMinForward >= 9 OrElse .intOTForward(9) <> 0 Then
                        If .intOTForward(9) = .intOTForward(1) Or .intOTForward(9) = .intOTForward(2) Or .intOTForward(9) = .intOTForward(3) Or .intOTForward(9) = .intOTForward(4) Or .intOTForward(9) = .intOTForward(5) Or .intOTForward(9) = .intOTForward(6) Or .intOTForward(9) = .intOTForward(7) Or .intOTForward(9) = .intOTForward(8) Then
                            booOK = False
                            strError &= udtPlayer(.intOTForward(9)).strName & " is used twice in OT Forward" & Environment.NewLine
                        End If
                    End If
                    ' Example: with intFarmMinForward at 8 and slots 9 and 10 left at 0, neither
                    ' condition holds for those two slots, so they are not compared at all and no
                    ' used-twice message comes from them.
                    If udtLeague.intFarmMinForward >= 10 OrElse .intOTForward(10) <> 0 Then
                        If .intOTForward(10) = .intOTForward(1) Or .intOTForward(10) = .intOTForward(2) Or .intOTForward(10) = .intOTForward(3) Or .intOTForward(10) = .intOTForward(4) Or .intOTForward(10) = .intOTForward(5) Or .intOTForward(10) = .intOTForward(6) Or .intOTForward(10) = .intOTForward(7) Or .intOTForward(10) = .intOTForward(8) Or .intOTForward(10) = .intOTForward(9) Then
                            booOK = False
                            strError &= udtPlayer(.intOTForward(10)).strName & " is used twice in OT Forward" & Environment.NewLine
                        End If
                    End If

                    ' All five OT defense slots are required; no league minimum applies to them.
                    For a = 1 To 5

                        If .intOTDefense(a) = 0 Then
                            booOK = False
                            strError &= "OT Defense #" & a & " is empty." & Environment.NewLine
                        Else
                            ' OT defense slots are judged by the same roster and health rules as
                            ' the OT forwards, and a rejected defenseman is wiped from the farm
                            ' lines in the same way.
                            If udtPlayer(.intOTDefense(a)).intStatus(intDay) <> Status.enuStatus.Farm Or udtPlayer(.intOTDefense(a)).intTeam <> intTeam Then
                                booOK = False
                                strError &= udtPlayer(.intOTDefense(a)).strName & " is not on Farm roster for this team." & Environment.NewLine
                                WipePlayerFromTeamLines(intTeam, .intOTDefense(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                            Else
                                If (udtPlayer(.intOTDefense(a)).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtPlayer(.intOTDefense(a)).intSuspension >= intDay) Then
                                    booOK = False
                                    strError &= udtPlayer(.intOTDefense(a)).strName & " is injured or suspended." & Environment.NewLine
                                    WipePlayerFromTeamLines(intTeam, .intOTDefense(a), intDay, False, WipePlayerFromTeamLinesType.Farm)
                                End If
                            End If
                        End If

                    Next

                    ' The five OT defense slots get the usual ten pair tests. OT forwards and OT
                    ' defense are never compared with each other, nor with the regular lines.
                    If .intOTDefense(1) = .intOTDefense(2) Or .intOTDefense(1) = .intOTDefense(3) Or .intOTDefense(1) = .intOTDefense(4) Or .intOTDefense(1) = .intOTDefense(5) Then
                        booOK = False
                        strError &= udtPlayer(.intOTDefense(1)).strName & " is used twice in OT Defense" & Environment.NewLine
                    End If
                    If .intOTDefense(2) = .intOTDefense(3) Or .intOTDefense(2) = .intOTDefense(4) Or .intOTDefense(2) = .intOTDefense(5) Then
                        booOK = False
                        strError &= udtPlayer(.intOTDefense(2)).strName & " is used twice in OT Defense" & Environment.NewLine
                    End If
                    If .intOTDefense(3) = .intOTDefense(4) Or .intOTDefense(3) = .intOTDefense(5) Then
                        booOK = False
                        strError &= udtPlayer(.intOTDefense(3)).strName & " is used twice in OT Defense" & Environment.NewLine
                    End If
                    If .intOTDefense(4) = .intOTDefense(5) Then
                        booOK = False
                        strError &= udtPlayer(.intOTDefense(4)).strName & " is used twice in OT Defense" & Environment.NewLine
                    End If

                End If
                'Goaler
                If .intStartGoaler = 0 Then
                    ' An empty starter is reported but the slot is left at 0, and it still takes
                    ' part in the goalie comparisons below.
                    booOK = False
                    strError &= "Starting Goalie is empty." & Environment.NewLine
                Else
                    ' Goalies come from udtGoaler, a list kept apart from skaters. The same
                    ' roster, condition and suspension rules apply to them.
                    If udtGoaler(.intStartGoaler).intStatus(intDay) <> Status.enuStatus.Farm Or udtGoaler(.intStartGoaler).intTeam <> intTeam Then
                        booOK = False
                        ' A goalie value is an index into udtGoaler, not udtPlayer, so goalie
                        ' slots are never compared with skater slots in any of the tests above.
                        strError &= udtGoaler(.intStartGoaler).strName & " is not on Farm roster for this team." & Environment.NewLine
                        ' A rejected goalie is cleared by setting the slot to 0 directly, not
                        ' through WipePlayerFromTeamLines.
                        .intStartGoaler = 0
                    Else
                        ' Goalies are projected to intDay with the same sngLowestRecoveryRate as
                        ' skaters. Example: a goalie at condition 93 with a rate of 1 is rejected
                        ' on day 2 (94) and accepted on day 3 (95).
                        If (udtGoaler(.intStartGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtGoaler(.intStartGoaler).intSuspension >= intDay) Then
                            booOK = False
                            strError &= udtGoaler(.intStartGoaler).strName & " is injured or suspended." & Environment.NewLine
                            .intStartGoaler = 0
                        End If
                    End If
                End If

                If .intBackUpGoaler = 0 Then
                    booOK = False
                    ' A missing backup is an error just like a missing starter; of the three
                    ' goalie slots, only the third may stay empty.
                    strError &= "Backup Goalie is empty." & Environment.NewLine
                Else
                    If udtGoaler(.intBackUpGoaler).intStatus(intDay) <> Status.enuStatus.Farm Or udtGoaler(.intBackUpGoaler).intTeam <> intTeam Then
                        booOK = False
                        strError &= udtGoaler(.intBackUpGoaler).strName & " is not on Farm roster for this team." & Environment.NewLine
                        ' The backup is cleared the same way as the starter, so after this block
                        ' either slot may read 0 even though it was filled when the check began.
                        .intBackUpGoaler = 0
                    Else
                        If (udtGoaler(.intBackUpGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtGoaler(.intBackUpGoaler).intSuspension >= intDay) Then
                            booOK = False
                            strError &= udtGoaler(.intBackUpGoaler).strName & " is injured or suspended." & Environment.NewLine
                            .intBackUpGoaler = 0
                        End If
                    End If
                End If
                ' When the league dresses only two farm goalies, any third goalie is cleared and
                ' no error is added.
                If udtLeague.intFarmGoalerInGame = 2 AndAlso .intThirdGoaler <> 0 Then
                    ' This reset runs before the third goalie is examined, so in a two-goalie
                    ' league the third slot always reaches the checks below as 0 and passes them.
                    .intThirdGoaler = 0
                End If
                ' The third goalie slot is optional: 0 is accepted, and only a filled slot is
                ' checked.
                If .intThirdGoaler = 0 Then
                Else
                    ' Only a non-zero value reaches this test: a slot filled from the start that
                    ' was not cleared by the two-goalie rule just above.
                    If udtGoaler(.intThirdGoaler).intStatus(intDay) <> Status.enuStatus.Farm Or udtGoaler(.intThirdGoaler).intTeam <> intTeam Then
                        booOK = False
                        strError &= udtGoaler(.intThirdGoaler).strName & " is not on Farm roster for this team." & Environment.NewLine
                        .intThirdGoaler = 0
                    Else
                        If (udtGoaler(.intThirdGoaler).sngCondition + sngLowestRecoveryRate * (intDay - 1) < 95) Or (udtGoaler(.intThirdGoaler).intSuspension >= intDay) Then
                            booOK = False
                            strError &= udtGoaler(.intThirdGoaler).strName & " is injured or suspended." & Environment.NewLine
                            .intThirdGoaler = 0
                        End If
                    End If
                End If

                ' The goalie resets above run first, so a rejected goalie now reads 0. Example: if
                ' both starter and backup fail the roster test, both slots become 0, they compare
                ' equal, and this message is added as well; two slots left empty give the same
                ' result. With the third slot at 0, this is the only goalie pair test that can
                ' fire.
                If .intStartGoaler = .intBackUpGoaler Then
                    booOK = False
                    strError &= "Starting Goalie and BackUp Goalie are the same" & Environment.NewLine
                End If
                ' An empty third slot is allowed, so a match with the third goalie counts only
                ' when that slot is filled.
                If .intStartGoaler = .intThirdGoaler Then
                    If .intThirdGoaler = 0 Then
                    Else
                        booOK = False
                        strError &= "Starting Goalie and Third Goalie are the same" & Environment.NewLine
                    End If
                End If
                If .intBackUpGoaler = .intThirdGoaler Then
                    ' As with the starter, a backup that matches an empty third slot is not an
                    ' error; both sides reading 0 after a reset above also passes this test.
                    If .intThirdGoaler = 0 Then
                    Else
                        booOK = False
                        strError &= "BackUp Goalie and Third Goalie are the same" & Environment.NewLine
                    End If
                End If

                If .intNormalTrioTime(1) < .intNormalTrioTime(2) Then
                    booOK = False
                    strError &= "Normal Forward Time Lines 1 is smaller than Normal Forward Time Lines 2." & Environment.NewLine
                End If
                If .intNormalTrioTime(2) < .intNormalTrioTime(3) Then
                    booOK = False
                    strError &= "Normal Forward Time Lines 1 is smaller than Normal Forward Time Lines 3." & Environment.NewLine
                End If
                If .intNormalTrioTime(3) < .intNormalTrioTime(4) Then
                    booOK = False
                    strError &= "Normal Forward Time Lines 1 is smaller than Normal Forward Time Lines 4." & Environment.NewLine
                End If

                ' Defense time values follow the same non-increasing rule, checked apart from the
                ' forwards, so the forward and defense values need not match each other.
                If .intNormalDuoTime(1) < .intNormalDuoTime(2) Then
                    booOK = False
                    strError &= "Normal Defense Time Lines 1 is smaller than Normal Defense Time Lines 2." & Environment.NewLine
                End If
                If .intNormalDuoTime(2) < .intNormalDuoTime(3) Then
                    booOK = False
                    strError &= "Normal Defense Time Lines 1 is smaller than Normal Defense Time Lines 3." & Environment.NewLine
                End If
                If .intNormalDuoTime(3) < .intNormalDuoTime(4) Then
                    booOK = False
                    strError &= "Normal Defense Time Lines 1 is smaller than Normal Defense Time Lines 4." & Environment.NewLine
                End If

                ' The four normal forward shares must add up to exactly 100, as in 40 + 30 + 20 +
                ' 10. Order and total are checked separately, so one bad setting can produce
                ' several messages.
                If Not .intNormalTrioTime(1) + .intNormalTrioTime(2) + .intNormalTrioTime(3) + .intNormalTrioTime(4) = 100 Then
                    ' Example: 40, 30, 20, 5 passes all three order tests but totals 95, so only
                    ' this total message is added for the forwards.
                    booOK = False
                    strError &= "Total Forward Time Lines is not equal to " & 100 & Environment.NewLine
                End If

                If Not .intNormalDuoTime(1) + .intNormalDuoTime(2) + .intNormalDuoTime(3) + .intNormalDuoTime(4) = 100 Then
                    ' Example: defense values 50, 30, 15, 5 total 100 and are non-increasing, so
                    ' they pass both the order tests and this total.
                    booOK = False
                    strError &= "Total Defense Time Lines is not equal to " & 100 & Environment.NewLine
                End If

                ' Each special unit has two lines whose values must add to exactly 100, for
                ' example 60 and 40. No order is required between the two lines here, so 40 and 60
                ' also pass.
                If Not .intPPTrioTime(1) + .intPPTrioTime(2) = 100 Then
                    booOK = False
                    strError &= "Total PP Forward Time Lines is not equal to " & 100 & Environment.NewLine
                End If
                If Not .intPPDuoTime(1) + .intPPDuoTime(2) = 100 Then
                    booOK = False
                    strError &= "Total PP Defense Time Lines is not equal to " & 100 & Environment.NewLine
                End If
                If Not .intPKTrioTime(1) + .intPKTrioTime(2) = 100 Then
                    booOK = False
                    strError &= "Total PK Forward Time Lines is not equal to " & 100 & Environment.NewLine
                End If
                If Not .intPKDuoTime(1) + .intPKDuoTime(2) = 100 Then
                    booOK = False
                    strError &= "Total PK Defense Time Lines is not equal to " & 100 & Environment.NewLine
                End If
                If Not .int44TrioTime(1) + .int44TrioTime(2) = 100 Then
                    booOK = False
                    strError &= "Total 44 Forward Time Lines is not equal to " & 100 & Environment.NewLine
                End If
                If Not .int44DuoTime(1) + .int44DuoTime(2) = 100 Then
                    booOK = False
                    strError &= "Total 44 Defense Time Lines is not equal to " & 100 & Environment.NewLine
                End If
                ' PK3 forward time follows the same two-line total as the other units, even though
                ' each PK3 line has only one forward slot.
                If Not .intPK3TrioTime(1) + .intPK3TrioTime(2) = 100 Then
                    booOK = False
                    strError &= "Total PK3 Forward Time Lines is not equal to " & 100 & Environment.NewLine
                End If
                If Not .intPK3DuoTime(1) + .intPK3DuoTime(2) = 100 Then
                    booOK = False
                    ' The strategy checks below read only plan and coach values, so moving them
                    ' before or after the time checks would change only the order of messages, not
                    ' the result.
                    strError &= "Total PK3 Defense Time Lines is not equal to " & 100 & Environment.NewLine
                End If

                ' Each strategy plan holds three values. Without forcing, a plan may add up to at
                ' most 5: 2 + 2 + 1 and 1 + 1 + 0 pass, while 3 + 2 + 1 fails. When the league
                ' forces strategies at 5, every plan must add up to exactly 5.
                If udtLeague.booFarmForceGameStrategiesAt5 = False Then

                    ' The normal plans have four rows and the special-unit plans two, matching the
                    ' number of lines checked above for each kind; every row is reported with its
                    ' own message.
                    For a = 1 To 4

                        If .intNormalTrioPlan(a, 1) + .intNormalTrioPlan(a, 2) + .intNormalTrioPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "Normal Trio Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        ' Duo plans are summed the same way as the trio plans, so a forward plan
                        ' of 2, 2, 1 and a defense plan of 1, 1, 1 for the same line both pass.
                        If .intNormalDuoPlan(a, 1) + .intNormalDuoPlan(a, 2) + .intNormalDuoPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "Normal Duo Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                    Next

                    For a = 1 To 2

                        If .intPPTrioPlan(a, 1) + .intPPTrioPlan(a, 2) + .intPPTrioPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "PP Trio Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        ' Defense plans for the special units follow the same cap as their forward
                        ' plans, so each of the sixteen special-unit rows can add its own message.
                        If .intPPDuoPlan(a, 1) + .intPPDuoPlan(a, 2) + .intPPDuoPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "PP Duo Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        If .intPKTrioPlan(a, 1) + .intPKTrioPlan(a, 2) + .intPKTrioPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "PK Trio Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        If .intPKDuoPlan(a, 1) + .intPKDuoPlan(a, 2) + .intPKDuoPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "PK Duo Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        If .int44TrioPlan(a, 1) + .int44TrioPlan(a, 2) + .int44TrioPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "44 Trio Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        If .int44DuoPlan(a, 1) + .int44DuoPlan(a, 2) + .int44DuoPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "44 Duo Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        If .intPK3TrioPlan(a, 1) + .intPK3TrioPlan(a, 2) + .intPK3TrioPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "PK3 Trio Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                        If .intPK3DuoPlan(a, 1) + .intPK3DuoPlan(a, 2) + .intPK3DuoPlan(a, 3) > 5 Then
                            booOK = False
                            strError &= "PK3 Duo Plan " & a & " is over " & 5 & Environment.NewLine
                        End If

                    Next

                    ' intCoach rows 0 to 4 are reported as strategies 1 to 5.
                    For a = 0 To 4

                        ' The team-wide rows use columns 0 to 2, so each row is summed from three
                        ' values just like the line plans and held to the same limit of 5.
                        If .intCoach(a, 0) + .intCoach(a, 1) + .intCoach(a, 2) > 5 Then
                            booOK = False
                            strError &= "Team Wide Strategies " & a + 1 & " is over " & 5 & Environment.NewLine
                        End If

                    Next
                Else


                    ' With forcing on, the test changes from more than 5 to not exactly 5.
                    ' Example: 1 + 1 + 0 passes without forcing but fails here, while 2 + 2 + 1
                    ' passes either way.
                    For a = 1 To 4
                        If Not .intNormalTrioPlan(a, 1) + .intNormalTrioPlan(a, 2) + .intNormalTrioPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "Normal Trio Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .intNormalDuoPlan(a, 1) + .intNormalDuoPlan(a, 2) + .intNormalDuoPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "Normal Duo Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                    Next
                    For a = 1 To 2
                        If Not .intPPTrioPlan(a, 1) + .intPPTrioPlan(a, 2) + .intPPTrioPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "PP Trio Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .intPPDuoPlan(a, 1) + .intPPDuoPlan(a, 2) + .intPPDuoPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "PP Duo Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .intPKTrioPlan(a, 1) + .intPKTrioPlan(a, 2) + .intPKTrioPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "PK Trio Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .intPKDuoPlan(a, 1) + .intPKDuoPlan(a, 2) + .intPKDuoPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "PK Duo Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .int44TrioPlan(a, 1) + .int44TrioPlan(a, 2) + .int44TrioPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "44 Trio Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .int44DuoPlan(a, 1) + .int44DuoPlan(a, 2) + .int44DuoPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "44 Duo Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .intPK3TrioPlan(a, 1) + .intPK3TrioPlan(a, 2) + .intPK3TrioPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "PK3 Trio Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                        If Not .intPK3DuoPlan(a, 1) + .intPK3DuoPlan(a, 2) + .intPK3DuoPlan(a, 3) = 5 Then
                            booOK = False
                            strError &= "PK3 Duo Plan " & a & " is not equal to " & 5 & Environment.NewLine
                        End If
                    Next
                    For a = 0 To 4
                        ' Example: a team-wide row of 2, 2, 1 passes, while 2, 2, 0 fails here
                        ' even though it would pass when forcing is off.
                        If Not .intCoach(a, 0) + .intCoach(a, 1) + .intCoach(a, 2) = 5 Then
                            booOK = False
                            strError &= "Team Wide Strategies " & a + 1 & " is not equal to " & 5 & Environment.NewLine
                        End If
                    Next
                End If

                ' Winning thresholds must strictly decrease from intCoachGoal(0) to
                ' intCoachGoal(2). Losing thresholds must strictly increase from intCoachGoal(2)
                ' to intCoachGoal(4). Example: 3, 2, 1, 2, 3 passes. The ElseIf chain reports only
                ' the first threshold that fails.
                If .intCoachGoal(0) <= .intCoachGoal(1) Then
                    ' Because of the ElseIf chain, a setting of 2, 2, 2, 1, 1 reports only the
                    ' first winning threshold, although every later threshold also fails; once the
                    ' user changes the first value, the next call may report the next one.
                    booOK = False
                    strError &= "Team Wide Strategies Winning By #1 is incorrect." & Environment.NewLine
                ' This test runs only when intCoachGoal(0) is above intCoachGoal(1). Example: 3,
                ' 3, 1, 2, 4 stops at the first test and never reaches this one.
                ElseIf .intCoachGoal(1) <= .intCoachGoal(2) Then
                    booOK = False
                    strError &= "Team Wide Strategies Winning By #2 is incorrect." & Environment.NewLine
                ' The losing side is measured from intCoachGoal(2), the lowest winning threshold.
                ' Example: 4, 3, 1, 2, 5 passes, while 3, 2, 1, 1, 3 fails here because
                ' intCoachGoal(3) equals intCoachGoal(2).
                ElseIf .intCoachGoal(3) <= .intCoachGoal(2) Then
                    booOK = False
                    strError &= "Team Wide Strategies Losing By #1 is incorrect." & Environment.NewLine
                ' The last test runs only when all earlier ones passed, so it sees a setting whose
                ' winning side already strictly decreases and whose first losing value is above
                ' intCoachGoal(2).
                ElseIf .intCoachGoal(4) <= .intCoachGoal(3) Then
                    booOK = False
                    strError &= "Team Wide Strategies Losing By #1 is incorrect." & Environment.NewLine
                End If
                ' The minimum-goals setting must reach the league's enforced value and also lie
                ' within 1 to 100. Both messages can appear for the same value.
                If .intPullGoalerMinGoal < udtLeague.intPullGoalerMinGoalEnforce Then
                    booOK = False
                    ' The enforced value is written into the message, so the user sees the actual
                    ' league minimum rather than a fixed number.
                    strError &= "Goalie 'Minimum # of Goals before Remove from Game' is incorrect. It must be at least " & udtLeague.intPullGoalerMinGoalEnforce & "." & Environment.NewLine
                End If
                ' This range does not depend on the league setting, so if
                ' intPullGoalerMinGoalEnforce were above 100, no value could pass both tests.
                If .intPullGoalerMinGoal < 1 OrElse .intPullGoalerMinGoal > 100 Then
                    booOK = False
                    strError &= "Goalie 'Minimum # of Goals before Remove from Game' is incorrect." & Environment.NewLine
                End If
                ' The save percentage threshold must lie within 1 to 100.
                If .intPullGoalerMinPct < 1 OrElse .intPullGoalerMinPct > 100 Then
                    ' Example: 90 passes, while 0 and 101 are both rejected; unlike the
                    ' minimum-goals setting, no league value raises the lower bound here.
                    booOK = False
                    strError &= "Goalie 'Save PCT Under before Remove from Game' is incorrect." & Environment.NewLine
                End If
                ' The goalie pull time must lie between 1 second and the league maximum in
                ' intPullGoalerMax.
                If .intRemoveGoaliesSecond < 1 OrElse .intRemoveGoaliesSecond > udtLeague.intPullGoalerMax Then
                    ' If intPullGoalerMax is below 1, no value can pass, since every value is then
                    ' either under 1 or above the maximum. Example: with a maximum of 120, values
                    ' 1 to 120 pass.
                    booOK = False
                    strError &= "Goalie 'When to remove the goalies from goal if trailing by 1 in third period (In second)' is incorrect." & Environment.NewLine
                End If


            End With


            ' An empty error text is the only success case. It is replaced with a success message
            ' so that a verbose caller still sees a result.
            If strError = "" Then
                ' booOK is still True on this branch, because every check that clears it also
                ' appends a message, so an empty text means nothing failed.
                strError = "Lines are perfect!"
            Else
                ' This ties the result to the text: any non-empty error list means the function
                ' returns False, whatever booOK held before.
                booOK = False
                ' Errors go to the transaction log only when booVerboseTransaction is True. The
                ' entry starts with the farm team name and the parent team name.
                If booVerboseTransaction = True Then ClientVariable.Transaction(udtTeam(intTeam).udtFarm.strName & " (" & udtTeam(intTeam).strName & ") lines errors : " & strError, TransactionType.RosterLineError)
            End If

            ' The log entry is written before this point, so errors are recorded even when
            ' booVerbose is False; with both flags off, the caller gets only the Boolean result
            ' and the changed lines.
            If booVerbose = True Then
                ' The message box shows either the error list or the success text.
                MsgE(strError, MessageBoxIcon.Exclamation)
            End If

            ' Wipes and goalie resets made during the check stay in the stored lines, so after a
            ' False result the lines may differ from what was submitted, and calling this again
            ' for the same day can produce a different message list.
            Return booOK
        Catch ex As Exception
            ' Any exception is reported through CatchError and counts as a failed check. Wipes and
            ' goalie resets made before the exception remain in place.
            CatchError(ex)
            Return False
        End Try

    End Function


End Module
