' Checks rosters and salary caps and resets message, draft-order and free-agent data, all by
' reading and writing the shared udtLeague, udtTeam, udtPlayer and udtGoaler arrays. Players use
' one index space: skaters are 1 to NumberSkater and goalies follow at NumberSkater plus their
' goalie index, which is how PlayerStatus and MoralePlayer are called. CheckTeamPlayerNumber scans
' a team's players, corrects each player's status for a given day, gathers every roster warning
' into one message, and then calls CheckSalaryCap to report payroll problems. Every routine
' catches its own exceptions and passes them to CatchError, and the functions then return False.
Imports System.IO
Partial Module MainFunction

    ''' <summary>
    ''' Returns True when the team's projected payroll meets every active cap rule, and False when
    ''' any pro, farm or minimum cap check fails or the team index is invalid. Warnings go to a
    ''' message box when booVerbose is set and to the transaction log when booPrintTransaction is
    ''' set.
    ''' </summary>
    Public Function CheckSalaryCap(ByVal intTeam As Short, ByVal booVerbose As Boolean, ByVal booPrintTransaction As Boolean) As Boolean
        Try

            ' Team slots run from 1 to 100, and an unused slot counts as an error rather than as a
            ' pass.
            If intTeam < 1 Or intTeam > 100 Then GeneralError() : Return False
            If udtTeam(intTeam).booUse = False Then GeneralError() : Return False

            ' The result starts as True, so outside the regular season (off-season, pre-season,
            ' playoffs, or season not yet started) the team always passes without any payroll
            ' being computed.
            CheckSalaryCap = True
            If udtLeague.booOffSeason = True Then Exit Function
            If udtLeague.booPlayOffStarted = True Then Exit Function
            If udtLeague.booPreSeason = True Then Exit Function
            If udtLeague.booSeasonStarted = False Then Exit Function

            Dim intFarmPayroll, intProPayroll As Integer
            Dim intDifference As Integer
            ' Days left include the next day itself: with 82 scheduled days and intNextDay 80,
            ' days 80, 81 and 82 remain, giving 3.
            Dim intProRemainDay As Short = udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1
            Dim intFarmRemainDay As Short

            ' A separate farm schedule decides farm days; otherwise, if the farm is turned off but
            ' still paid, farm salaries run for the pro schedule's length; in every other case no
            ' future farm days are charged.
            If udtLeague.intFarmScheduleTotalDay > 0 Then 'Schedule Date have priority over paid days
                intFarmRemainDay = udtLeague.intFarmScheduleTotalDay - udtLeague.intNextDay + 1
            Else
                If udtLeague.booFarm = False And udtLeague.booPaidFarmEvenIfDesactivate = True And udtLeague.intProScheduleTotalDay > 0 Then
                    intFarmRemainDay = udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1
                Else
                    intFarmRemainDay = 0
                End If
            End If

            ' After the last scheduled day the subtraction goes negative, so both counts are
            ' clamped to 0 and the projection stops adding future salary.
            If intProRemainDay < 0 Then intProRemainDay = 0
            If intFarmRemainDay < 0 Then intFarmRemainDay = 0

            ' Modes 3 and 6 use the payroll totals straight from PayrollPro and PayrollFarm,
            ' differing only in the second argument (1 or 0); coach salary joins the pro total
            ' only when the league option is set.
            If udtLeague.intSalaryCap = 3 Then
                intProPayroll = PayrollPro(intTeam, 1, True)
                If udtLeague.booCoachinPayRoll = True Then intProPayroll += PayrollCoach(intTeam)
                intFarmPayroll = PayrollFarm(intTeam, 1, True)
            ElseIf udtLeague.intSalaryCap = 6 Then
                intProPayroll = PayrollPro(intTeam, 0, True)
                If udtLeague.booCoachinPayRoll = True Then intProPayroll += PayrollCoach(intTeam)
                intFarmPayroll = PayrollFarm(intTeam, 0, True)
            ElseIf udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 2 Then
                intProPayroll = ExpensePerDaysPro(intTeam, udtLeague.booCoachinPayRoll, 1, True) * intProRemainDay
                intFarmPayroll = ExpensePerDaysFarm(intTeam, udtLeague.booCoachinPayRoll, 1, True) * intFarmRemainDay
                intProPayroll += udtTeam(intTeam).lngPayroll
                intFarmPayroll += udtTeam(intTeam).udtFarm.lngPayroll
            ElseIf udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 5 Then
                intProPayroll = ExpensePerDaysPro(intTeam, udtLeague.booCoachinPayRoll, 0, True) * intProRemainDay
                intFarmPayroll = ExpensePerDaysFarm(intTeam, udtLeague.booCoachinPayRoll, 0, True) * intFarmRemainDay
                intProPayroll += udtTeam(intTeam).lngPayroll
                intFarmPayroll += udtTeam(intTeam).udtFarm.lngPayroll
            Else
                ' Any other mode, including 0, leaves both payrolls at zero.
                intProPayroll = 0 : intFarmPayroll = 0
            End If
            ' With this option the farm payroll also counts toward the pro cap; intFarmPayroll
            ' itself stays separate for the farm cap check below.
            If udtLeague.booFarmPayRoll = True Then intProPayroll += intFarmPayroll
            ' Only element 1 of lngSpecialSalaryCap is added as the bonus amount.
            If udtLeague.booBonusinPayroll = True Then intProPayroll += udtTeam(intTeam).lngSpecialSalaryCap(1)

            If udtLeague.intSalaryCap <> 0 Then
                ' Modes 1, 3, 4 and 6 use a fixed cap. Modes 2 and 5 raise the cap by the team's
                ' current funds: with a 50,000,000 cap, 2,000,000 in funds and a 51,000,000
                ' payroll, the team passes in mode 2 or 5 but is over by 1,000,000 in the other
                ' modes.
                If udtLeague.intSalaryCap = 1 Or udtLeague.intSalaryCap = 3 Or udtLeague.intSalaryCap = 4 Or udtLeague.intSalaryCap = 6 Then
                    If intProPayroll > udtLeague.lngSalaryCapValue Then
                        CheckSalaryCap = False
                        intDifference = intProPayroll - udtLeague.lngSalaryCapValue
                    End If
                ElseIf udtLeague.intSalaryCap = 2 Or udtLeague.intSalaryCap = 5 Then
                    If intProPayroll > udtLeague.lngSalaryCapValue + udtTeam(intTeam).lngFinance Then
                        CheckSalaryCap = False
                        intDifference = intProPayroll - (udtLeague.lngSalaryCapValue + udtTeam(intTeam).lngFinance)
                    End If
                End If

                ' Only the pro cap breach is reported here; the farm and minimum checks below
                ' report their own breaches, and each one reuses intDifference for its own amount.
                If CheckSalaryCap = False Then
                    If booVerbose = True Then MsgE(udtTeam(intTeam).strName & " are expected to be over the salary cap by " & intDifference.ToString("C", LocalFormat) & "!", MessageBoxIcon.Warning)
                    If booPrintTransaction = True Then Transaction(udtTeam(intTeam).strName & " are expected to be over the salary cap by " & intDifference.ToString("C", LocalFormat) & "!", TransactionType.RosterLineError)
                End If
            End If

            ' A farm cap of 0 or less turns this check off. It compares the farm payroll from the
            ' chosen mode, so in modes outside 1 to 6 the farm payroll is 0 and this check never
            ' fails.
            If udtLeague.lngFarmSalaryCap > 0 Then
                If intFarmPayroll > udtLeague.lngFarmSalaryCap Then
                    intDifference = intFarmPayroll - udtLeague.lngFarmSalaryCap
                    CheckSalaryCap = False
                    If booVerbose = True Then MsgE(udtTeam(intTeam).udtFarm.strName & " are expected to be over the farm salary cap by " & intDifference.ToString("C", LocalFormat) & "!", MessageBoxIcon.Warning)
                    If booPrintTransaction = True Then Transaction(udtTeam(intTeam).udtFarm.strName & " are expected to be over the farm salary cap by " & intDifference.ToString("C", LocalFormat) & "!", TransactionType.RosterLineError)
                End If
            End If
            ' A minimum cap of 0 or less turns this check off. When it is set, it uses the pro
            ' total after the farm and bonus additions, so a mode that leaves payroll at zero
            ' fails whenever a minimum is set and the bonus does not reach it.
            If udtLeague.lngMinimumSalaryCap > 0 Then
                If udtLeague.lngMinimumSalaryCap > intProPayroll Then
                    intDifference = udtLeague.lngMinimumSalaryCap - intProPayroll
                    CheckSalaryCap = False
                    If booVerbose = True Then MsgE(udtTeam(intTeam).strName & " are expected to be under the minimum salary cap by " & intDifference.ToString("C", LocalFormat) & "!", MessageBoxIcon.Warning)
                    If booPrintTransaction = True Then Transaction(udtTeam(intTeam).strName & " are expected to be under the minimum salary cap by " & intDifference.ToString("C", LocalFormat) & "!", TransactionType.RosterLineError)
                End If
            End If
        Catch ex As Exception : CatchError(ex) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True as soon as any used waiver slot among 1 to 500 holds this player index. The
    ''' warning names a skater or a goalie depending on which part of the shared index space the
    ''' number falls in.
    ''' </summary>
    Public Function CheckAlreadyOnWaiver(ByVal intPlayer As Short, ByVal booVerbose As Boolean) As Boolean
        Try

            Dim intI As Short

            For intI = 1 To 500
                If udtLeague.udtWaiver(intI).booUse = True Then
                    If udtLeague.udtWaiver(intI).intPlayer = intPlayer Then
                        If intPlayer > 0 And intPlayer <= NumberSkater Then
                            If booVerbose = True Then MsgE(udtPlayer(intPlayer).strName & " is already on waivers.", MessageBoxIcon.Warning)
                        ElseIf intPlayer > NumberSkater And intPlayer <= NumberSkater + NumberGoalie Then
                            If booVerbose = True Then MsgE(udtGoaler(intPlayer - NumberSkater).strName & " is already on waivers.", MessageBoxIcon.Warning)
                        Else
                            ' An index outside both ranges raises a general error, yet the match
                            ' still makes the function return True.
                            GeneralError()
                        End If
                        Return True
                    End If
                End If
            Next intI

            CheckAlreadyOnWaiver = False
        Catch ex As Exception : CatchError(ex) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks a team's roster for day intDay and shows every problem together in one warning that
    ''' is also logged. A player counts as healthy only with condition of at least 95, no suspension
    ''' and a contract above 0.
    ''' </summary>
    Public Sub CheckTeamPlayerNumber(intTeam As Short, intDay As Short)
        Try

            Dim strInformation As String = ""
            Dim intCenter, intLeftWing, intRightWing, intDefense, intGoalie As Short
            Dim intI As Short
            Dim intProNumber, intProPlayerNumberCurrent, intAvailableNumber As Short

            If intTeam < 1 Or intTeam > 100 Then GeneralError() : Exit Sub
            If udtTeam(intTeam).booUse = False Then GeneralError() : Exit Sub
            ' Only the off-season skips the check; pre-season and playoff rosters are checked too.
            If udtLeague.booOffSeason = True Then Exit Sub

            ' Skater slots 1 to 10000 are scanned here, while the goalie loop below stops at
            ' NumberGoalie.
            For intI = 1 To 10000
                If udtPlayer(intI).booUse = True And udtPlayer(intI).intTeam = intTeam Then
                    ' Every signed player counts toward the per-team limits, whether or not he is
                    ' healthy.
                    If udtPlayer(intI).intContract > 0 Then intProPlayerNumberCurrent += 1
                    ' Status 2 and above is counted against the pro limit and status 1 and below
                    ' against the farm limit. An unfit or suspended player is reset to exactly 2
                    ' or exactly 0, so he stays on the same side of that split.
                    If udtPlayer(intI).intStatus(intDay) >= 2 Then
                        If udtPlayer(intI).sngCondition < 95 Then PlayerStatus(intI, 2, intDay)
                        If udtPlayer(intI).intSuspension <> 0 Then PlayerStatus(intI, 2, intDay)
                    End If
                    If udtPlayer(intI).intStatus(intDay) <= 1 Then
                        If udtPlayer(intI).sngCondition < 95 Then PlayerStatus(intI, 0, intDay)
                        If udtPlayer(intI).intSuspension <> 0 Then PlayerStatus(intI, 0, intDay)
                    End If

                    If udtPlayer(intI).sngCondition >= 95 And udtPlayer(intI).intSuspension = 0 And udtPlayer(intI).intContract > 0 Then
                        ' Default-index flags 1 to 4 mark center, left wing, right wing and
                        ' defense, as the messages below show. A player with several flags counts
                        ' in each position, so a center who also plays left wing adds 1 to both
                        ' counts.
                        If udtPlayer(intI)(1) = True Then intCenter += 1
                        If udtPlayer(intI)(2) = True Then intLeftWing += 1
                        If udtPlayer(intI)(3) = True Then intRightWing += 1
                        If udtPlayer(intI)(4) = True Then intDefense += 1
                    End If
                    If udtPlayer(intI).intStatus(intDay) >= 2 And udtPlayer(intI).sngCondition >= 95 And udtPlayer(intI).intSuspension = 0 And udtPlayer(intI).intContract > 0 Then
                        intProNumber += 1
                    End If
                    ' Healthy players at status 1 or below are the ones checked against the farm
                    ' player limit.
                    If udtPlayer(intI).intStatus(intDay) <= 1 And udtPlayer(intI).sngCondition >= 95 And udtPlayer(intI).intSuspension = 0 And udtPlayer(intI).intContract > 0 Then
                        intAvailableNumber += 1
                    End If

                End If
            Next intI

            For intI = 1 To NumberGoalie
                If udtGoaler(intI).booUse = True And udtGoaler(intI).intTeam = intTeam Then
                    ' Goalies go through the same steps as skaters, with NumberSkater added to
                    ' their index before PlayerStatus is called.
                    If udtGoaler(intI).intContract > 0 Then intProPlayerNumberCurrent += 1
                    If udtGoaler(intI).intStatus(intDay) >= 2 Then
                        If udtGoaler(intI).sngCondition < 95 Then PlayerStatus(intI + NumberSkater, 2, intDay)
                        If udtGoaler(intI).intSuspension <> 0 Then PlayerStatus(intI + NumberSkater, 2, intDay)
                    End If
                    If udtGoaler(intI).intStatus(intDay) <= 1 Then
                        If udtGoaler(intI).sngCondition < 95 Then PlayerStatus(intI + NumberSkater, 0, intDay)
                        If udtGoaler(intI).intSuspension <> 0 Then PlayerStatus(intI + NumberSkater, 0, intDay)
                    End If

                    If udtGoaler(intI).sngCondition >= 95 And udtGoaler(intI).intSuspension = 0 And udtGoaler(intI).intContract > 0 Then intGoalie += 1
                    If udtGoaler(intI).intStatus(intDay) >= 2 And udtGoaler(intI).sngCondition >= 95 And udtGoaler(intI).intSuspension = 0 And udtGoaler(intI).intContract > 0 Then
                        intProNumber += 1
                    End If
                    If udtGoaler(intI).intStatus(intDay) <= 1 And udtGoaler(intI).sngCondition >= 95 And udtGoaler(intI).intSuspension = 0 And udtGoaler(intI).intContract > 0 Then
                        intAvailableNumber += 1
                    End If
                End If
            Next intI

            ' Pro minimums come from league settings, except for two fixed values: at least 2
            ' goalies and 18 healthy skaters.
            If intCenter < udtLeague.intProMinC Then strInformation &= "There's not enough Center players to make a roster for " & udtTeam(intTeam).strName & "." & Environment.NewLine
            If intLeftWing < udtLeague.intProMinLW Then strInformation &= "There's not enough Left Wing players to make a roster for " & udtTeam(intTeam).strName & "." & Environment.NewLine
            If intRightWing < udtLeague.intProMinRW Then strInformation &= "There's not enough Right Wing players to make a roster for " & udtTeam(intTeam).strName & "." & Environment.NewLine
            If intCenter + intLeftWing + intRightWing < udtLeague.intProMinForward Then strInformation &= "There's not enough Forward players to make a roster for " & udtTeam(intTeam).strName & "." & Environment.NewLine
            If intDefense < udtLeague.intProMinD Then strInformation &= "There's not enough Defense players to make a roster for " & udtTeam(intTeam).strName & "." & Environment.NewLine
            If intGoalie < 2 Then strInformation &= "There's not enough Goalie players to make a roster for " & udtTeam(intTeam).strName & "." & Environment.NewLine
            If intCenter + intLeftWing + intRightWing + intDefense < 18 Then strInformation &= "Not enough players available for " & udtTeam(intTeam).strName & "." & Environment.NewLine

            ' With a full farm, both rosters draw on one pool of healthy players, so each count
            ' must cover the pro and farm minimums added together, which fixes the totals at 4
            ' goalies and 36 skaters.
            If udtLeague.booFullFarm = True Or udtTeam(intTeam).udtFarm.booFullFarm = True Then
                If intCenter < udtLeague.intProMinC + udtLeague.intFarmMinC Then strInformation &= "There's not enough Center players to make a roster for " & udtTeam(intTeam).udtFarm.strName & "." & Environment.NewLine
                If intLeftWing < udtLeague.intProMinLW + udtLeague.intFarmMinLW Then strInformation &= "There's not enough Left Wing players to make a roster for " & udtTeam(intTeam).udtFarm.strName & "." & Environment.NewLine
                If intRightWing < udtLeague.intProMinRW + udtLeague.intFarmMinRW Then strInformation &= "There's not enough Right Wing players to make a roster for " & udtTeam(intTeam).udtFarm.strName & "." & Environment.NewLine
                If intCenter + intLeftWing + intRightWing < udtLeague.intProMinForward + udtLeague.intFarmMinForward Then strInformation &= "There's not enough Forward players to make a roster for " & udtTeam(intTeam).udtFarm.strName & "." & Environment.NewLine
                If intDefense < udtLeague.intProMinD + udtLeague.intFarmMinD Then strInformation &= "There's not enough Defense players to make a roster for " & udtTeam(intTeam).udtFarm.strName & "." & Environment.NewLine
                If intGoalie < 4 Then strInformation &= "There's not enough Goalie players to make a roster for " & udtTeam(intTeam).udtFarm.strName & "." & Environment.NewLine
                If intCenter + intLeftWing + intRightWing + intDefense < 36 Then strInformation &= "Not enough players available for " & udtTeam(intTeam).udtFarm.strName & "." & Environment.NewLine
            End If

            ' These limit messages end without a line break, so when several apply they are joined
            ' on one line.
            If intProNumber > udtLeague.intProPlayerLimit Then strInformation &= "Maximum Pro Players Limit Reached for " & udtTeam(intTeam).strName & "!"
            If intAvailableNumber > udtLeague.intFarmPlayerLimit Then strInformation &= "Maximum Farm Players Limit Reached for " & udtTeam(intTeam).udtFarm.strName & "!"
            If intProPlayerNumberCurrent < udtLeague.intMinimumPlayerPerTeam Then strInformation &= "Minimum Players per Team Limit Not Reached for " & udtTeam(intTeam).strName & "!"
            If intProPlayerNumberCurrent > udtLeague.intMaximumPlayerPerTeam Then strInformation &= "Maximum Players per Team Limit Reached for " & udtTeam(intTeam).strName & "!"

            ' The funds warning is checked only when league finances are on.
            If udtLeague.booFinance = True Then If udtTeam(intTeam).lngFinance < udtLeague.lngWarningSalary Then strInformation &= "Current fund for " & udtTeam(intTeam).strName & " is under " & udtLeague.lngWarningSalary.ToString("C", LocalFormat) & "."

            ' The box is shown and the log entry written only when at least one problem was found.
            If strInformation <> "" Then
                MsgE(strInformation, MessageBoxIcon.Warning)
                Transaction(strInformation, TransactionType.RosterLineError)
            End If

            ' The result is not used here; the call is made for the salary cap warnings it shows
            ' and logs.
            If CheckSalaryCap(intTeam, True, True) = False Then
            End If
        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the first character of the league version number is 3, so 3 and 312 both
    ''' match. The implicit conversion runs in both directions, from number to text for Left and
    ''' back to a number for the comparison.
    ''' </summary>
    Public Function ClientVersion3Check() As Boolean
        Try

            ClientVersion3Check = False
            If Left(udtLeague.intVersion, 1) = 3 Then Return True Else Return False

        Catch ex As Exception : CatchError(ex) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Nothing happens in the off-season or when morale is turned off for the chosen level.
    ''' Otherwise every skater and goalie on the team gets a random change, and booPro is used only
    ''' for the off switch and the team-level call.
    ''' </summary>
    Public Sub CoachMoraleImpact(ByVal intTeam As Short, ByVal booPro As Boolean)
        Try

            If udtLeague.booOffSeason = True Then Exit Sub
            If udtLeague.booProMoraleDisabled = True And booPro = True Then Exit Sub
            If udtLeague.booFarmMoraleDisabled = True And booPro = False Then Exit Sub

            Dim intI As Short

            For intI = 1 To NumberSkater
                If udtPlayer(intI).booUse = True And udtPlayer(intI).intTeam = intTeam Then
                    ' Rnd() falls in [0, 1), so each player's change lies between -2.5 and just
                    ' under 7.5. Most changes are positive: a draw of 0.1 gives -1.5, and a draw
                    ' of 0.5 gives 2.5.
                    MoralePlayer(intI, CSng(Rnd() * 10 - 2.5))
                End If
            Next intI

            For intI = 1 To NumberGoalie
                If udtGoaler(intI).booUse = True And udtGoaler(intI).intTeam = intTeam Then
                    MoralePlayer(intI + NumberSkater, CSng(Rnd() * 10 - 2.5))
                End If
            Next intI

            ' The team's own morale gain lies between 3 and just under 18.
            MoraleTeam(intTeam, booPro, CSng(Rnd() * 15 + 3))

        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each team player's status from one day to another through PlayerStatus. The source
    ''' and target days are assumed to be valid indexes into intStatus.
    ''' </summary>
    Public Sub CopyRoster(intTeam As Short, intFromDay As Short, intToDay As Short)
        Try

            Dim intI As Short

            For intI = 1 To NumberSkater
                If udtPlayer(intI).booUse = True Then
                    If udtPlayer(intI).intTeam = intTeam Then PlayerStatus(intI, udtPlayer(intI).intStatus(intFromDay), intToDay)
                End If
            Next intI

            For intI = 1 To NumberGoalie
                If udtGoaler(intI).booUse = True Then
                    If udtGoaler(intI).intTeam = intTeam Then PlayerStatus(intI + NumberSkater, udtGoaler(intI).intStatus(intFromDay), intToDay)
                End If
            Next intI

        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes sure every folder named in asPath exists. Example: for "C:\A\B\file.txt" it checks
    ''' "C:\", then creates "C:\A\" and "C:\A\B\" when missing; the part after the last backslash is
    ''' never created.
    ''' </summary>
    Public Sub DirectoryTree(ByVal asPath As String)
        Try

            Dim position As Integer

            position = InStr(1, asPath, "\")
            ' If the root up to the first backslash does not exist, or the path has no backslash
            ' at all, the folder setup is reset and nothing is created.
            If Directory.Exists(Left(asPath, position)) = False Then ResetFolder() : Exit Sub

            ' The search starts at position 4, past a three-character root such as "C:\", so the
            ' root is never passed to MkDir.
            position = InStr(4, asPath, "\")
            Do Until position = 0
                If Directory.Exists(Left(asPath, position)) = False Then MkDir(Left(asPath, position))
                position = InStr(position + 1, asPath, "\")
            Loop

        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only warns. It shows one message for each used skater or goalie on the team who already
    ''' wears the number, and changes nothing. Jersey 0 is treated as no number and never warns.
    ''' </summary>
    Public Sub DoubleCheckJersey(ByVal intTeam As Short, ByVal intNumber As Short)
        Try

            Dim intI As Short

            For intI = 1 To NumberSkater
                If udtPlayer(intI).booUse = True And udtPlayer(intI).intTeam = intTeam Then
                    If udtPlayer(intI).intJersey = intNumber And intNumber <> 0 Then MsgE(udtPlayer(intI).strName & " already has jersey # " & intNumber & ".", MessageBoxIcon.Warning)
                End If
            Next intI

            For intI = 1 To NumberGoalie
                If udtGoaler(intI).booUse = True And udtGoaler(intI).intTeam = intTeam Then
                    If udtGoaler(intI).intJersey = intNumber And intNumber <> 0 Then MsgE(udtGoaler(intI).strName & " already has jersey # " & intNumber & ".", MessageBoxIcon.Warning)
                End If
            Next intI

        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every used in-game message (slots 0 to 100) and every used message of each active
    ''' team (slots 0 to 20) through EraseMessage. Slots whose booUse is already False are skipped.
    ''' </summary>
    Public Sub EraseAllMessage()
        Try

            Dim intI As Short

            'In-Game Message
            For intI = 0 To 100
                ' Team 0 tells EraseMessage to clear the league-wide in-game list.
                If udtLeague.udtMessage(intI).booUse = True Then EraseMessage(0, intI)
            Next intI

            Dim intTemp As Short
            For intTemp = 1 To 100
                If udtTeam(intTemp).booUse = True Then
                    'Team Message
                    For intI = 0 To 20
                        If udtTeam(intTemp).udtMessage(intI).booUse = True Then EraseMessage(intTemp, intI)
                    Next intI
                End If
            Next intTemp
        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Team 0 selects the league's in-game messages and any other value selects that team's
    ''' messages. Every field is reset, so a reused slot starts empty, and booUse False marks it as
    ''' free.
    ''' </summary>
    Public Sub EraseMessage(ByVal intTeam As Short, ByVal intMessageSelect As Short)
        Try

            If intTeam = 0 Then
                'ingame message
                udtLeague.udtMessage(intMessageSelect).booUse = False
                udtLeague.udtMessage(intMessageSelect).dbTime = Nothing
                udtLeague.udtMessage(intMessageSelect).strTitle = ""
                udtLeague.udtMessage(intMessageSelect).strMessage = ""
                udtLeague.udtMessage(intMessageSelect).intAnswerNumber = 0
                udtLeague.udtMessage(intMessageSelect).intNumber = 0
                udtLeague.udtMessage(intMessageSelect).intTeam = 0
                udtLeague.udtMessage(intMessageSelect).strOwner = ""
            Else
                udtTeam(intTeam).udtMessage(intMessageSelect).booUse = False
                udtTeam(intTeam).udtMessage(intMessageSelect).dbTime = Nothing
                udtTeam(intTeam).udtMessage(intMessageSelect).strTitle = ""
                udtTeam(intTeam).udtMessage(intMessageSelect).strMessage = ""
                udtTeam(intTeam).udtMessage(intMessageSelect).intAnswerNumber = 0
                udtTeam(intTeam).udtMessage(intMessageSelect).intNumber = 0
                udtTeam(intTeam).udtMessage(intMessageSelect).intTeam = 0
                udtTeam(intTeam).udtMessage(intMessageSelect).strOwner = ""
            End If
        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets all 251 draft-order slots, 0 to 250, of one team to 0; the team index is not
    ''' range-checked.
    ''' </summary>
    Public Sub EraseTeamDraftOrder(ByVal intTeam As Short)
        Try

            Dim intI As Short

            For intI = 0 To 250
                udtTeam(intTeam).intDraftOrder(intI) = 0
            Next intI

        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears all 101 free-agent offer slots, 0 to 100, of one team. Assigning Nothing to a
    ''' value-type field sets it to its default (0, False or the default date).
    ''' </summary>
    Public Sub EraseTeamFreeAgent(ByVal intTeam As Short)
        Try

            Dim intI As Short
            For intI = 0 To 100
                udtTeam(intTeam).udtFreeAgents(intI).booUse = False
                udtTeam(intTeam).udtFreeAgents(intI).intPlayerNumber = Nothing
                udtTeam(intTeam).udtFreeAgents(intI).intDuration = 0
                udtTeam(intTeam).udtFreeAgents(intI).lngOffer = 0
                udtTeam(intTeam).udtFreeAgents(intI).intTeam = 0
                udtTeam(intTeam).udtFreeAgents(intI).lngBonus = 0
                udtTeam(intTeam).udtFreeAgents(intI).strComment = ""
                udtTeam(intTeam).udtFreeAgents(intI).booCanPlayFarm = Nothing
                udtTeam(intTeam).udtFreeAgents(intI).booCanPlayPro = Nothing
                udtTeam(intTeam).udtFreeAgents(intI).booNoTrade = Nothing
                udtTeam(intTeam).udtFreeAgents(intI).booProSalaryinFarm = Nothing
                udtTeam(intTeam).udtFreeAgents(intI).dtOfferDate = Nothing
            Next intI

        Catch ex As Exception : CatchError(ex)
        End Try
    End Sub

End Module
