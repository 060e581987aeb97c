' Holds league-wide helper functions: a team's average overall rating, the trade and waiver
' deadline checks, waiver eligibility and waiver claims, a file download, and line wiping. Skaters
' are indexed 1 to 10000 in udtPlayer and goalies 1 to 1000 in udtGoaler, and Overall and the
' waiver entries address goalies as 10001 to 11000. WaiverCheckPlayer and WaiverShowInterest both
' consult WaiverDeadLine first, so neither acts once that deadline has passed. Most functions
' catch their own exceptions, pass them to CatchError and return a neutral value (False, "N/A",
' "0" or Nothing).
Option Strict On
Option Explicit On

Partial Module MainFunction

    ''' <summary>
    ''' Averages Overall over the team's members whose intStatus(0) is 2 or more when booPro is
    ''' True, or 1 or less when it is False. Skaters and goalies go into one total, with goalies
    ''' offset by 10000 as Overall expects.
    ''' </summary>
    Function TeamOverall(ByVal intTeam As Short, ByVal booPro As Boolean) As String
        Try
            TeamOverall = "N/A"
            ' When the league hides overall ratings, the "N/A" set above is returned without
            ' scanning the rosters.
            If udtLeague.booShowOverall = False Then Exit Function
            Dim intCount1 As Short, intOverallTotal As Integer, intGPTotal1 As Short
            For intCount1 = 1 To 10000
                If udtPlayer(intCount1).booUse = True And udtPlayer(intCount1).intTeam = intTeam Then
                    If booPro = True And udtPlayer(intCount1).intStatus(0) >= 2 Then
                        intOverallTotal = intOverallTotal + Overall(intCount1)
                        intGPTotal1 = CShort(intGPTotal1 + 1)
                    ElseIf booPro = False And udtPlayer(intCount1).intStatus(0) <= 1 Then
                        intOverallTotal = intOverallTotal + Overall(intCount1)
                        intGPTotal1 = CShort(intGPTotal1 + 1)
                    End If
                End If
            Next
            For intCount1 = 1 To 1000
                If udtGoaler(intCount1).booUse = True And udtGoaler(intCount1).intTeam = intTeam Then
                    If booPro = True And udtGoaler(intCount1).intStatus(0) >= 2 Then
                        ' Goalie slot 1 is passed to Overall as 10001, which is the shared
                        ' numbering for goalies.
                        intOverallTotal = intOverallTotal + Overall(CShort(intCount1 + 10000))
                        intGPTotal1 = CShort(intGPTotal1 + 1)
                    ElseIf booPro = False And udtGoaler(intCount1).intStatus(0) <= 1 Then
                        intOverallTotal = intOverallTotal + Overall(CShort(intCount1 + 10000))
                        intGPTotal1 = CShort(intGPTotal1 + 1)
                    End If
                End If
            Next
            ' The quotient is a Double, and CShort rounds it to the nearest even whole number on a
            ' tie. For example, 151 over 2 gives 75.5, which becomes "76", and 300 over 4 gives
            ' "75". With no members counted, the result is "N/A", which avoids dividing by zero.
            If intGPTotal1 > 0 Then _
                TeamOverall = CStr(CShort(intOverallTotal / intGPTotal1)) Else _
                TeamOverall = "N/A"
        Catch ex As Exception
            ' On error the result is "0", not "N/A", so callers can tell a failed calculation from
            ' a hidden or empty one.
            TeamOverall = CStr(0)
            CatchError(ex)
        End Try
    End Function

    ''' <summary>
    ''' Takes a fractional day count, so 1.5 gives the current local time minus 36 hours.
    ''' </summary>
    Function TodayDateLess(ByVal intDays As Double) As Date
        Try
            Dim datToday As Date = Date.Now, intMinusDay As TimeSpan = TimeSpan.FromDays(intDays)
            TodayDateLess = (datToday - intMinusDay)
        Catch ex As Exception
            CatchError(ex)
            ' Nothing for a Date is its default value, Date.MinValue, so callers get that date on
            ' failure.
            TodayDateLess = Nothing
        End Try
    End Function

    Function TradeDeadLine() As Boolean
        Try
            ' Measures the deadline against whichever schedule is longer, pro or farm.
            Dim intCount1 As Short = udtLeague.intProScheduleTotalDay
            If intCount1 < udtLeague.intFarmScheduleTotalDay Then intCount1 = udtLeague.intFarmScheduleTotalDay
            ' Checks run in priority order. Before the season or in preseason, trading is open.
            ' Once the playoffs start, the deadline has passed, whatever percentage is set.
            If udtLeague.booSeasonStarted = False Then
                TradeDeadLine = False
            ElseIf udtLeague.booPreSeason = True Then
                TradeDeadLine = False
            ElseIf udtLeague.booPlayOffStarted = True Then
                TradeDeadLine = True
            Else
                ' The setting is a percentage of the season. With an 82-day schedule and a setting
                ' of 75, the cutoff is 61.5, so day 62 returns True.
                If udtLeague.intNextDay > (udtLeague.sngTradeDeadLine / 100.0F) * intCount1 Then
                    TradeDeadLine = True
                Else
                    TradeDeadLine = False
                End If
                ' A setting of 100 or more turns the deadline off, and this overrides the
                ' comparison above.
                If udtLeague.sngTradeDeadLine >= 100 Then TradeDeadLine = False
            End If
        Catch ex As Exception
            CatchError(ex)
            TradeDeadLine = False
        End Try
    End Function

    Function WaiverDeadLine() As Boolean
        Try
            Dim intCount1 As Short = udtLeague.intProScheduleTotalDay
            If intCount1 < udtLeague.intFarmScheduleTotalDay Then intCount1 = udtLeague.intFarmScheduleTotalDay
            If udtLeague.booSeasonStarted = False Then
                WaiverDeadLine = False
            ElseIf udtLeague.booPreSeason = True Then
                WaiverDeadLine = False
            ElseIf udtLeague.booPlayOffStarted = True Then
                WaiverDeadLine = True
            Else
                ' Same test as TradeDeadLine but with an integer percentage. "/" still divides as
                ' floating point, so 50 percent of 75 days gives 37.5.
                If udtLeague.intNextDay > (udtLeague.intWaiverDeadLine / 100) * intCount1 Then
                    WaiverDeadLine = True
                Else
                    WaiverDeadLine = False
                End If
                ' Only a value of exactly 100 disables the waiver deadline.
                If udtLeague.intWaiverDeadLine = 100 Then WaiverDeadLine = False
            End If
        Catch ex As Exception
            CatchError(ex)
            WaiverDeadLine = False
        End Try
    End Function

    ''' <summary>
    ''' Each rule below can overwrite the result of the one before it, so the last rule that applies
    ''' wins. Returns False when waivers are off or the waiver deadline has passed.
    ''' </summary>
    Function WaiverCheckPlayer(ByVal intNumber As Short) As Boolean
        Try
            WaiverCheckPlayer = False
            If udtLeague.booWaivers = False Then Exit Function
            If WaiverDeadLine() = True Then Exit Function
            If intNumber > 0 And intNumber <= 10000 Then
                ' Base rule: older than the age exemption, at least the minimum pro games played,
                ' and overall no higher than the farm maximum for skaters.
                If AgeFromDate(udtPlayer(intNumber).intAgeDate) > udtLeague.intWaiverAgeExemption And udtPlayer(intNumber).intProGP(0) >= udtLeague.intWaiverMinimumGP And Overall(intNumber) <= udtLeague.intMaxFarmOv Then WaiverCheckPlayer = True
                ' A salary rule applies only when a maximum salary is set. It uses lngSalary(1) in
                ' place of games played, under the same age and overall limits.
                If udtLeague.lngWaiverMaximumSalary > 0 Then _
                    If AgeFromDate(udtPlayer(intNumber).intAgeDate) > udtLeague.intWaiverAgeExemption And udtPlayer(intNumber).lngSalary(1) >= udtLeague.lngWaiverMaximumSalary And Overall(intNumber) <= udtLeague.intMaxFarmOv Then WaiverCheckPlayer = True
                ' The rookie exemption clears any earlier True result.
                If udtLeague.booNoSendRookietoWaiver = True And udtPlayer(intNumber).booRookie = True Then WaiverCheckPlayer = False
                ' A forced waiver sets True even for a rookie the previous line exempted, because
                ' it is checked last.
                If udtPlayer(intNumber).booForceWaiver = True Then WaiverCheckPlayer = True

            ElseIf intNumber > 10000 And intNumber <= 11000 Then
                ' intNumber is ByVal, so turning it into a goalie slot here changes only the local
                ' copy. Overall is still called with the offset number.
                intNumber = CShort(intNumber - 10000)
                ' Goalies are compared with intMaxFarmOvGoaler, not the skater limit.
                If AgeFromDate(udtGoaler(intNumber).intAgeDate) > udtLeague.intWaiverAgeExemption And udtGoaler(intNumber).intProGP(0) >= udtLeague.intWaiverMinimumGP And Overall(CShort(intNumber + 10000)) <= udtLeague.intMaxFarmOvGoaler Then WaiverCheckPlayer = True
                If udtLeague.lngWaiverMaximumSalary > 0 Then _
                    If AgeFromDate(udtGoaler(intNumber).intAgeDate) > udtLeague.intWaiverAgeExemption And udtGoaler(intNumber).lngSalary(1) >= udtLeague.lngWaiverMaximumSalary And Overall(CShort(intNumber + 10000)) <= udtLeague.intMaxFarmOvGoaler Then WaiverCheckPlayer = True
                If udtLeague.booNoSendRookietoWaiver = True And udtGoaler(intNumber).booRookie = True Then WaiverCheckPlayer = False
                If udtGoaler(intNumber).booForceWaiver = True Then WaiverCheckPlayer = True
            Else
                ' Numbers outside 1 to 11000 are reported through GeneralError and return False.
                GeneralError() : WaiverCheckPlayer = False : Exit Function
            End If
        Catch ex As Exception
            CatchError(ex)
            WaiverCheckPlayer = False
        End Try
    End Function

    Function HttpDownloadFile(ByVal strWebSiteFile As String, ByVal strLocalFile As String) As Boolean
        Try
            ' Wait(100) comes before the download, and WaitUnload runs on both the success and
            ' failure paths.
            Wait(100)
            ' Using disposes the WebClient even when DownloadFile throws.
            Using myWebClient As New System.Net.WebClient
                myWebClient.DownloadFile(strWebSiteFile, strLocalFile)
            End Using
            MsgI("File Download of " & strWebSiteFile & " was done successfully.", MessageBoxIcon.Information)
            WaitUnload()
            Return True
        Catch ex As Exception
            WaitUnload()
            Return False
        End Try
    End Function

    Sub WaitUnload()
        Try
            ' A non-empty strCommandLine leaves frmWait open, so any run that sets a command line
            ' skips the close.
            If strCommandLine <> "" Then Exit Sub
            frmWait.Close()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Records a team's claim on a waiver entry. It returns True only when the claim is recorded. A
    ''' full roster blocks the claim when the player count is at or above the maximum.
    ''' </summary>
    Function WaiverShowInterest(ByVal intWaiverNumber As Short, ByVal intTeam As Short, ByVal BooVerbose As Boolean) As Boolean
        ' Callers must pass a valid intWaiverNumber. Only the team number is range-checked here.
        Try
            WaiverShowInterest = False
            If udtLeague.booWaivers = False Then Exit Function
            If WaiverDeadLine() = True Then Exit Function
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError() : Exit Function
            ElseIf udtTeam(intTeam).booUse = False Then
                GeneralError() : Exit Function
            ElseIf NumberOfPlayerinTeam(intTeam) >= udtLeague.intMaximumPlayerPerTeam Then
                If BooVerbose = True Then MsgE("This can’t be done because " & udtTeam(intTeam).strName & " would be over the Maximum Players per Team option.", MessageBoxIcon.Warning)
                Exit Function
            End If

            ' A waiver entry that already has a claiming team refuses every further claim. The
            ' refusal is logged as a waiver transaction and shown only when BooVerbose is True.
            If udtLeague.udtWaiver(intWaiverNumber).intToTeam <> 0 Then
                Dim intCount2 As Short
                For intCount2 = 1 To 100
                    If udtLeague.intWaiverOrder(intCount2) = udtLeague.udtWaiver(intWaiverNumber).intToTeam Then
                        Exit For
                    ElseIf udtLeague.intWaiverOrder(intCount2) = intTeam Then
                        Exit For ' He's already Priority no changes
                    End If
                Next
                If udtLeague.udtWaiver(intWaiverNumber).intPlayer > 0 And udtLeague.udtWaiver(intWaiverNumber).intPlayer <= 10000 Then
                    If BooVerbose = True Then MsgE(udtTeam(intTeam).strName & " cannot claim " & udtPlayer(udtLeague.udtWaiver(intWaiverNumber).intPlayer).strName & " from waivers because " & Environment.NewLine & udtTeam(udtLeague.udtWaiver(intWaiverNumber).intToTeam).strName & " has already claimed him and has priority.", MessageBoxIcon.Warning)
                    Transaction(udtTeam(intTeam).strName & " cannot claim " & udtPlayer(udtLeague.udtWaiver(intWaiverNumber).intPlayer).strName & " from waivers because " & udtTeam(udtLeague.udtWaiver(intWaiverNumber).intToTeam).strName & " has already claimed him and has priority.", TransactionType.Waiver)
                ElseIf udtLeague.udtWaiver(intWaiverNumber).intPlayer > 10000 And udtLeague.udtWaiver(intWaiverNumber).intPlayer <= 11000 Then
                    If BooVerbose = True Then MsgE(udtTeam(intTeam).strName & " cannot claim " & udtGoaler(CShort(udtLeague.udtWaiver(intWaiverNumber).intPlayer - 10000)).strName & " from waivers because " & Environment.NewLine & udtTeam(udtLeague.udtWaiver(intWaiverNumber).intToTeam).strName & " has already claimed him and has priority.", MessageBoxIcon.Warning)
                    Transaction(udtTeam(intTeam).strName & " cannot claim " & udtGoaler(CShort(udtLeague.udtWaiver(intWaiverNumber).intPlayer - 10000)).strName & " from waivers because " & udtTeam(udtLeague.udtWaiver(intWaiverNumber).intToTeam).strName & " has already claimed him and has priority.", TransactionType.Waiver)
                Else
                    GeneralError()
                End If
                ' Leaves with False, so the existing claim keeps intToTeam unchanged.
                Exit Function
            End If

            ' The claim is recorded before the pick list is filled, so it stays on the waiver
            ' entry even if the team's slots are full.
            udtLeague.udtWaiver(intWaiverNumber).intToTeam = intTeam
#If Not FullSTHS Then
            Dim intCount1 As Short
            ' Puts the waiver number in the first empty slot of the team's 10 waiver picks.
            ' GeneralError is raised only when slot 10 is reached and already used.
            For intCount1 = 1 To 10
                If udtTeam(intTeam).intWaiverPick(CShort(intCount1)) = 0 Then
                    udtTeam(intTeam).intWaiverPick(CShort(intCount1)) = intWaiverNumber
                    Exit For
                ElseIf intCount1 = 10 Then
                    GeneralError()
                End If
            Next
#End If

            ' Each successful claim is written twice, to the league transaction log and to the
            ' claiming team's GM log.
            If udtLeague.udtWaiver(intWaiverNumber).intPlayer > 0 And udtLeague.udtWaiver(intWaiverNumber).intPlayer <= 10000 Then
                Transaction(udtTeam(intTeam).strName & " show interest in " & udtPlayer(udtLeague.udtWaiver(intWaiverNumber).intPlayer).strName & " from waiver.", TransactionType.Waiver)
                GMTeamTransaction(intTeam, udtTeam(intTeam).strName & " show interest in " & udtPlayer(udtLeague.udtWaiver(intWaiverNumber).intPlayer).strName & " from waiver.")
                If BooVerbose = True Then MsgI(udtTeam(intTeam).strName & " show interest in " & udtPlayer(udtLeague.udtWaiver(intWaiverNumber).intPlayer).strName & " from waiver.", MessageBoxIcon.Information)
            ElseIf udtLeague.udtWaiver(intWaiverNumber).intPlayer > 10000 And udtLeague.udtWaiver(intWaiverNumber).intPlayer <= 11000 Then
                Transaction(udtTeam(intTeam).strName & " show interest in " & udtGoaler(CShort(udtLeague.udtWaiver(intWaiverNumber).intPlayer - 10000)).strName & " from waiver.", TransactionType.Waiver)
                GMTeamTransaction(intTeam, udtTeam(intTeam).strName & " show interest in " & udtGoaler(CShort(udtLeague.udtWaiver(intWaiverNumber).intPlayer - 10000)).strName & " from waiver.")
                If BooVerbose = True Then MsgI(udtTeam(intTeam).strName & " show interest in " & udtGoaler(CShort(udtLeague.udtWaiver(intWaiverNumber).intPlayer - 10000)).strName & " from waiver.", MessageBoxIcon.Information)
            Else
                GeneralError()
            End If
            WaiverShowInterest = True
        Catch ex As Exception
            CatchError(ex)
            WaiverShowInterest = False
        End Try
    End Function

    ''' <summary>
    ''' Rejects team numbers outside 1 to 100 and teams not in use before touching any lines.
    ''' </summary>
    Sub WipeAllLines(ByVal intTeam As Short)
        Try
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError() : Exit Sub
            ElseIf udtTeam(intTeam).booUse = False Then
                GeneralError() : Exit Sub
            End If
            Dim intCount1 As Short
            ' Calls WipeLines for line numbers 1 to 10, once with the third argument True and once
            ' with it False.
            For intCount1 = 1 To 10
                WipeLines(intTeam, intCount1, True, False, False)
                WipeLines(intTeam, intCount1, False, False, False)
            Next
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Public Enum WipePlayerFromTeamLinesType
        Both
        Pro
        Farm
    End Enum


End Module
