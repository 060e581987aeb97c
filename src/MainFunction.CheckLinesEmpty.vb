' Reports whether a team's line assignment for one lines-day slot is completely blank, meaning
' every player slot it checks holds 0. It reads either the pro lines or the farm lines from the
' shared udtTeam array, and uses udtLeague to see whether farm teams exist. It returns True only
' when both indexes are in range and every inspected slot is zero. A bad index is reported through
' GeneralError and an exception through CatchError, and both return False, so a caller cannot tell
' an invalid request from lines that are filled.
Partial Module MainFunction

    Function CheckLinesEmpty(intTeam As Short, intLinesDay As Short, booPro As Boolean) As Boolean
        Try
            ' Valid teams are 1 to 100 inclusive; 0 or 101 reports an error and returns False.
            If intTeam < 1 Or intTeam > 100 Then GeneralError() : Return False
            If intLinesDay < 1 Or intLinesDay > 10 Then GeneralError() : Return False
            ' The result is preset to True, so if every loop below finishes without an early
            ' Return False, the function falls through and returns True.
            CheckLinesEmpty = True
            Dim intA As Short = 0, intC As Short
            Dim udtLines As TypeLine
            If booPro = True Then
                udtLines = udtTeam(intTeam).udtLine(intLinesDay)
                ' Even-strength units 1 to 4 each have three forward slots in the trio array and
                ' two defense slots in the duo array, all indexed from 1.
                For intA = 1 To 4
                    For intC = 1 To 3
                        If udtLines.intNormalTrio(intA, intC) <> 0 Then Return False
                    Next intC
                    For intC = 1 To 2
                        If udtLines.intNormalDuo(intA, intC) <> 0 Then Return False
                    Next intC
                Next intA
                For intA = 1 To 2
                    For intC = 1 To 3
                        If udtLines.intPPTrio(intA, intC) <> 0 Then Return False
                    Next intC
                    ' All six special-teams arrays here are checked only at columns 1 and 2 of
                    ' units 1 and 2.
                    For intC = 1 To 2
                        If udtLines.intPPDuo(intA, intC) <> 0 Then Return False
                        If udtLines.intPKTrio(intA, intC) <> 0 Then Return False
                        If udtLines.intPKDuo(intA, intC) <> 0 Then Return False
                        If udtLines.int44Trio(intA, intC) <> 0 Then Return False
                        If udtLines.int44Duo(intA, intC) <> 0 Then Return False
                        If udtLines.intPK3Duo(intA, intC) <> 0 Then Return False
                    Next intC
                    ' Only column 1 of intPK3Trio is examined for each unit.
                    If udtLines.intPK3Trio(intA, 1) <> 0 Then Return False
                Next intA
                For intC = 1 To 3
                    If udtLines.intLastMinOffTrio(intC) <> 0 Then Return False
                    If udtLines.intLastMinDefTrio(intC) <> 0 Then Return False
                Next intC
                For intC = 1 To 2
                    If udtLines.intLastMinOffDuo(intC) <> 0 Then Return False
                    If udtLines.intLastMinDefDuo(intC) <> 0 Then Return False
                Next intC
                ' Extra forward and extra defense slots are checked from index 0 to 5, while the
                ' guard below limits penalty-shot and overtime slots to 1 to 5. For example, a
                ' nonzero intOTForward(0) does not make the lines count as non-empty.
                For intA = 0 To 5
                    If udtLines.intExtraForward(intA) <> 0 Then Return False
                    If udtLines.intExtraDefense(intA) <> 0 Then Return False
                    If intA <> 0 Then
                        If udtLines.intPenaltyShot(intA) <> 0 Then Return False
                        If udtLines.intOTForward(intA) <> 0 Then Return False
                        If udtLines.intOTDefense(intA) <> 0 Then Return False
                    End If
                Next intA
                ' Goalies are checked last, so True requires both the starter and the backup to be
                ' 0.
                If udtLines.intStartGoaler <> 0 Then Return False
                If udtLines.intBackUpGoaler <> 0 Then Return False
                udtLines = Nothing
            Else
                ' When the league has no farm teams, the function returns False without reading
                ' any farm data. A farm request in such a league is therefore never reported as
                ' empty.
                If udtLeague.booFarm = False Then Return False
                ' This branch repeats the pro checks exactly, but against the farm lines. Any slot
                ' added to or removed from one branch must be mirrored in the other to keep the
                ' two results consistent.
                udtLines = udtTeam(intTeam).udtFarm.udtLine(intLinesDay)
                For intA = 1 To 4
                    For intC = 1 To 3
                        If udtLines.intNormalTrio(intA, intC) <> 0 Then Return False
                    Next intC
                    For intC = 1 To 2
                        If udtLines.intNormalDuo(intA, intC) <> 0 Then Return False
                    Next intC
                Next intA
                For intA = 1 To 2
                    For intC = 1 To 3
                        If udtLines.intPPTrio(intA, intC) <> 0 Then Return False
                    Next intC
                    For intC = 1 To 2
                        If udtLines.intPPDuo(intA, intC) <> 0 Then Return False
                        If udtLines.intPKTrio(intA, intC) <> 0 Then Return False
                        If udtLines.intPKDuo(intA, intC) <> 0 Then Return False
                        If udtLines.int44Trio(intA, intC) <> 0 Then Return False
                        If udtLines.int44Duo(intA, intC) <> 0 Then Return False
                        If udtLines.intPK3Duo(intA, intC) <> 0 Then Return False
                    Next intC
                    If udtLines.intPK3Trio(intA, 1) <> 0 Then Return False
                Next intA
                For intC = 1 To 3
                    If udtLines.intLastMinOffTrio(intC) <> 0 Then Return False
                    If udtLines.intLastMinDefTrio(intC) <> 0 Then Return False
                Next intC
                For intC = 1 To 2
                    If udtLines.intLastMinOffDuo(intC) <> 0 Then Return False
                    If udtLines.intLastMinDefDuo(intC) <> 0 Then Return False
                Next intC
                For intA = 0 To 5
                    If udtLines.intExtraForward(intA) <> 0 Then Return False
                    If udtLines.intExtraDefense(intA) <> 0 Then Return False
                    If intA <> 0 Then
                        If udtLines.intPenaltyShot(intA) <> 0 Then Return False
                        If udtLines.intOTForward(intA) <> 0 Then Return False
                        If udtLines.intOTDefense(intA) <> 0 Then Return False
                    End If
                Next intA
                If udtLines.intStartGoaler <> 0 Then Return False
                If udtLines.intBackUpGoaler <> 0 Then Return False
                udtLines = Nothing
            End If
        Catch ex As Exception
            ' Any exception, such as an index outside an array's bounds, is passed to CatchError,
            ' and the lines are treated as not empty.
            CatchError(ex)
            Return False
        End Try
    End Function

End Module
