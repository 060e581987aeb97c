''' <summary>
''' Owns the shared league arrays and the roster actions a client may request. StartArray puts a new
''' record in every slot of the coach, player, goalie, player status, pro and farm schedule, team
''' and prospect arrays, and ResetArray clears them and then calls StartArray again, so one of the
''' two must run before other code reads those arrays. Waiver and GM stat requests are not carried
''' out here: they only record a slot entry or a flag on the team, and the message tells the user it
''' applies when the lines files are next loaded. Players share one numbering: 1 to 10000 index
''' udtPlayer and 10001 to 11000 index udtGoaler. DownloadLatestClientFile replaces the local league
''' file with the copy on the league website and reopens it.
''' </summary>
Module ClientVariable
    Public Const booVersion3 As Boolean = False
    Public intOutputPage As Short

    Public Function AddPlayerToTeam(intPlayer As Short, intTeam As Short, booAddAsRookie As Boolean, booResetContract As Boolean, booVerbose As Boolean, Optional BooNoZeroContract As Boolean = False, Optional BooUpdateStatus As Boolean = True, Optional BooSkipTransactionLog As Boolean = False, Optional intProspectNumber As Short = 0) As Boolean
        Try
            ' Always returns False after GeneralError, and the exception path also returns False;
            ' no team or player record is changed.
            AddPlayerToTeam = False
            GeneralError()
        Catch ex As Exception
            CatchError(ex)
            AddPlayerToTeam = False
        End Try
    End Function
    Public Sub DeleteProspect(intNumber As Short)
        Try
            GeneralError()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Public Sub ErasePlayer(intPlayer As Short)
        Try
            GeneralError()

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Public Sub GMTeamTransaction(intTeam As Short, strMessage As String)

    End Sub
    Public Sub RemovePlayerFromTeam(intPlayer As Short)
        Try
            GeneralError()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Public Sub ResetTeamStatLastGM(intTeam As Short, booPro As Boolean)
        Try
            ' Valid team numbers run from 1 to 100. Slot 0 exists in udtTeam but is never accepted
            ' here.
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError()
                Exit Sub
            End If
            ' A team slot whose booUse is False holds no team and is rejected the same way as an
            ' out of range number.
            If udtTeam(intTeam).booUse = False Then
                GeneralError()
                Exit Sub
            End If
            ' booPro picks which flag is raised and which name is shown. For example, False sets
            ' booFarmGMResetStat and names udtFarm.strName, leaving the pro flag untouched.
            If booPro = True Then
                udtTeam(intTeam).booProGMResetStat = True
                MsgI(udtTeam(intTeam).strName & " GM Stats will be reset next time your lines files will be load.", MessageBoxIcon.Asterisk)
            Else
                udtTeam(intTeam).booFarmGMResetStat = True
                MsgI(udtTeam(intTeam).udtFarm.strName & " GM Stats will be reset next time your lines files will be load.", MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Public Sub SendToWaiver(intTeam As Short, intPlayer As Short, Optional booVerbose As Boolean = True)
        Try
            Dim intSend As Short

            ' The checks run in this order: team range, the league waiver switch, the waiver
            ' deadline, then CheckAlreadyOnWaiver. The first one that fails ends the call with
            ' nothing stored.
            If intTeam < 1 Or intTeam > 100 Then
                GeneralError()
                Exit Sub
            End If
            If udtLeague.booWaivers = False Then
                MsgE("Waiver is currently deactivated.", MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If WaiverDeadLine() = True Then
                MsgE("Waiver is currently deactivated.", MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If CheckAlreadyOnWaiver(intPlayer, booVerbose) = True Then
                Exit Sub
            End If

            ' intWaiverSend is scanned from slot 1 to 10. The first 0 slot takes the player and
            ' ends the loop. A slot already holding the same number ends the whole call with an
            ' "already on waivers" message, and only slots before the first empty one are
            ' compared.
            For intSend = 1 To 10
                If udtTeam(intTeam).intWaiverSend(intSend) = 0 Then
                    udtTeam(intTeam).intWaiverSend(intSend) = intPlayer
                    ' The number is stored before its range is checked. It then picks the record:
                    ' for example, 25 marks udtPlayer(25) and 10025 marks udtGoaler(25), each with
                    ' intSuspension set to 99.
                    If intPlayer > 0 And intPlayer <= 10000 Then
                        MsgI(udtPlayer(intPlayer).strName & " will be going on waivers next time your lines files are loaded.", MessageBoxIcon.Asterisk)
                        udtPlayer(intPlayer).intSuspension = 99
                    ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                        MsgI(udtGoaler(intPlayer - 10000).strName & " will be going on waivers next time your lines files are loaded.", MessageBoxIcon.Asterisk)
                        udtGoaler(intPlayer - 10000).intSuspension = 99
                    Else
                        GeneralError()
                    End If
                    Exit For
                ElseIf udtTeam(intTeam).intWaiverSend(intSend) = intPlayer Then
                    If intPlayer > 0 And intPlayer <= 10000 Then
                        MsgE(udtPlayer(intPlayer).strName & " is already on waivers.", MessageBoxIcon.Exclamation)
                    ElseIf intPlayer > 10000 And intPlayer <= 11000 Then
                        MsgE(udtGoaler(intPlayer - 10000).strName & " is already on waivers.", MessageBoxIcon.Exclamation)
                    Else
                        GeneralError()
                    End If
                    Exit Sub
                End If
                ' This is reached only when slot 10 holds a different player, which means all ten
                ' slots are taken, because filling or matching a slot leaves the loop earlier.
                If intSend >= 10 Then
                    MsgE("You can only send 10 players at the same time on waivers by the STHS Client.", MessageBoxIcon.Exclamation)
                End If

            Next intSend

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Public Sub Transaction(strMessage As String, [Type] As TransactionType)

    End Sub
    Public Sub WaiverClaim(intNumber As Short)

    End Sub
    Public Sub MoveFreeAgentOfferInMainVariable(intTeam As Short, booVerbose As Short)

    End Sub
    Public Sub UpdatePlayerSalaries(intPlayer As Short, lngSalary As UInteger, intContract As Short)

    End Sub
    Public Sub ProcessExpireFreeAgentOffer()

    End Sub
    Public Sub DeleteCoach(intNumber As Short)

    End Sub
    Public Sub DisableVersion3Option()

    End Sub

    ''' <summary>
    ''' Each loop runs to the highest index used, so every array must be declared at least that
    ''' large, and slot 0 is filled too. udtPlayerStatus runs to 11000, the same span as the
    ''' combined player and goalie numbering.
    ''' </summary>
    Public Sub StartArray()
        Dim Index As Short

        Try

            For Index = 0 To 500
                udtCoach(Index) = New TypeCoach
            Next
            For Index = 0 To 10000
                udtPlayer(Index) = New TypePlayer
            Next
            For Index = 0 To 1000
                udtGoaler(Index) = New TypeGoaler
            Next
            For Index = 0 To 11000
                udtPlayerStatus(Index) = New TypePlayerStatus
            Next
            For Index = 0 To 5000
                udtProSchedule(Index) = New TypeSchedule
                udtFarmSchedule(Index) = New TypeSchedule
            Next
            For Index = 0 To 100
                udtTeam(Index) = New TypeTeam
            Next
            For Index = 0 To 10000
                udtProspect(Index) = New TypeProspect
            Next
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Public Sub ResetArray()

        Try
            ' Clearing starts at index 1, so slot 0 and udtPlayerStatus are not cleared here.
            ' StartArray then assigns new records to every slot of all eight arrays, slot 0
            ' included.
            Array.Clear(udtCoach, 1, 500)
            Array.Clear(udtPlayer, 1, 10000)
            Array.Clear(udtGoaler, 1, 1000)
            Array.Clear(udtProSchedule, 1, 5000)
            Array.Clear(udtFarmSchedule, 1, 5000)
            Array.Clear(udtTeam, 1, 100)
            Array.Clear(udtProspect, 1, 10000)
            StartArray()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Public Function DownloadLatestClientFile(strLocalFile As String) As Boolean
        Try
            ' The file is fetched as strWebsite, a slash, strOutputName and ".stc". It goes to a
            ' temporary file first, so the local file is replaced only after a download succeeds.
            Dim strURL As String = udtLeague.strWebsite & "/" & udtLeague.strOutputName & ".stc"
            Dim strTmp As String = My.Computer.FileSystem.GetTempFileName
            If HttpDownloadFile(strURL, strTmp) = True Then
                ' The old file is deleted first because File.Move fails when its destination
                ' exists. File.Delete does nothing when the local file is absent.
                System.IO.File.Delete(strLocalFile)
                System.IO.File.Move(strTmp, strLocalFile)
                ' The reopen result only decides the menu state: success rebuilds the client menu
                ' and failure unplaces the team. Either way the function returns True, because the
                ' download itself worked.
                If OpenClientFile(strLocalFile, True) = True Then
                    frmMain.OpenClientMenu()
                    MsgI("Successfully reopen file " & strLocalFile, MessageBoxIcon.Asterisk)
                Else
                    frmMain.UnPlaceTeam()
                    MsgI("Unsuccessfully reopen file " & strLocalFile, MessageBoxIcon.Asterisk)
                End If
                DownloadLatestClientFile = True
            Else
                ' After a failed download the temporary file is removed, and the existing local
                ' file is left in place.
                System.IO.File.Delete(strTmp)
                MsgE("Download Latest League File (" & strURL & ") Failed.", MessageBoxIcon.Exclamation)
                DownloadLatestClientFile = False
            End If
        Catch ex As Exception
            CatchError(ex)
            DownloadLatestClientFile = False
        End Try
    End Function
    Public Function AddProspectToTeam(strName As String, intTeam As Short, Optional intOverallPick As Integer = 0, Optional intYear As Integer = 0) As Boolean
        AddProspectToTeam = False
    End Function
    Public Sub EraseProspect(intNumber As Short)

    End Sub
    Public Sub EraseCoach(intNumber As Short)

    End Sub
    Public Function GetBios() As String
        GetBios = ""
    End Function
    Public Sub ResetFolder()

    End Sub
    Public Sub ChangeLeagueWebPassword()

    End Sub
    Public Sub RetirePlayer(intPlayer As Short)

    End Sub
    Public Sub ResetPlayerStat(intPlayer As Short)

    End Sub
    Public strHF As String
    Public frmHeaderFooter As Form
End Module
