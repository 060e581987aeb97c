''' <summary>
''' Holds the client's whole league state as module-wide fixed-size arrays and constants, and moves
''' that state to and from an encrypted, zipped client file. SaveClientFile prepares the data,
''' binary-serializes it to a temporary file between start and end marker strings, and passes that
''' file to EncryptFile to write the .stc output. OpenClientFile reverses those steps, checks the
''' markers and the file's age, and fills in defaults for fields that older files leave at zero or
''' unallocated. Both methods use the same key constants and the same per-version serialization
''' order, so they must change together. StartVarClient fills the abbreviation tables that the
''' PlayerStat and GoalerStat values index into.
''' </summary>
Module Variable
    Public STHSNumberFormat As New Globalization.CultureInfo("en-US")
    ''' <summary>
    ''' LocalFormat is the NumberFormat object of the STHSNumberFormat culture itself, so a setting
    ''' changed through LocalFormat also applies wherever STHSNumberFormat is used.
    ''' </summary>
    Public LocalFormat As Globalization.NumberFormatInfo = STHSNumberFormat.NumberFormat
    ''' <summary>
    ''' Each array here is declared with an upper bound, so it has Max + 1 slots, 0 through Max; the
    ''' save code trims trailing unused slots by checking booUse.
    ''' </summary>
    Public udtCoach(ConIntMaxCoach) As TypeCoach
    Public udtPlayer(ConIntMaxPlayer) As TypePlayer
    Public udtGoaler(ConIntMaxGoaler) As TypeGoaler
    ''' <summary>
    ''' The bound ConIntMaxPlayer * 1.1 works out to 11000, which gives 11001 slots; the four place
    ''' arrays below use the same bound, so they stay parallel by index.
    ''' </summary>
    Public udtPlayerStatus(ConIntMaxPlayer * 1.1) As TypePlayerStatus
    Public udtProSchedule(ConIntMaxSchedule) As TypeSchedule
    Public udtFarmSchedule(ConIntMaxSchedule) As TypeSchedule
    Public udtTeam(ConIntMaxTeam) As TypeTeam
    Public udtLeague As New TypeLeague
    Public udtProspect(ConIntMaxProspect) As TypeProspect
    Public intPlace(ConIntMaxPlayer * 1.1) As Short
    Public sngPlace(ConIntMaxPlayer * 1.1) As Single
    Public intPlaceNum(ConIntMaxPlayer * 1.1) As Short
    Public strPlace(ConIntMaxPlayer * 1.1) As String
    Public udtReferee(ConIntMaxReferee) As TypeReferee
    ''' <summary>
    ''' The first index picks the rating set: row 0 holds the full abbreviations and row 1 the
    ''' shorter set. StartVarClient fills both rows from column 1 upward.
    ''' </summary>
    Public strPlayerStat(1, 18) As String
    Public strGoalerStat(1, 16) As String
    Public strPosition(5) As String
    Public strCoachStat(7) As String
    ''' <summary>
    ''' The save code writes a start and an end marker around the serialized data, and the open code
    ''' rejects a file whose markers do not match the same version.
    ''' </summary>
    Public Const ConStrClientFileVersionStartV20 = "File Start Version 2"
    Public Const ConStrClientFileVersionEndV20 = "File End Version 2"
    Public Const ConStrClientFileVersionStartV21 = "File Start Version 2.1"
    Public Const ConStrClientFileVersionEndV21 = "File End Version 2.1"
    Public Const ConStrClientGMLineFileVersionStart = "GM Line File Start Version 2"
    Public Const ConStrClientGMLineFileVersionEnd = "GM Line File End Version 2"
    ''' <summary>
    ''' SaveClientFile and OpenClientFile both pass these two constants to EncryptFile, once to
    ''' encrypt and once to decrypt.
    ''' </summary>
    Public Const strClientKeyPassword = "CLIENT_KEY_PASSWORD_PLACEHOLDER"
    Public Const strClientIVPassword = "CLIENT_IV_PASSWORD_PLACEHOLDER"
    Public Const ConStrNextDayNonAvailable = "Next Day Information Unavailable"
    Public Const ConIntWaiver As Short = 500
    ''' <summary>
    ''' ConIntMaxPlayer / 100 gives 100 free agents per team.
    ''' </summary>
    Public Const ConIntMaxFreeAgentsByTeam As Short = ConIntMaxPlayer / 100
    Public Const ConIntMaxTeamHistory As Short = 5
    Public Const ConIntMaxTeamWaiverPick As Short = 10
    Public Const ConIntMaxContractDuration As Short = 25
    Public Const ConIntInjuryCondition As Short = 95
    ''' <summary>
    ''' The value 17 equals the last PlayerStat member, and ConIntMaxGoalerStat (15) equals the last
    ''' GoalerStat member. OpenClientFile copies these into ConIntPlayerStat and ConIntGoalerStat
    ''' when the league uses full ratings.
    ''' </summary>
    Public Const ConIntMaxPlayerStat As Short = 17
    Public Const ConIntMaxGoalerStat As Short = 15
    Public Const ConIntMaxPlayer As Short = 10000
    Public Const ConIntMaxGoaler As Short = 1000
    Public Const ConIntMaxTeam As Short = 100
    Public Const ConIntMaxSchedule As Short = 5000
    Public Const ConIntMaxCoach As Short = 500
    ''' <summary>
    ''' OpenClientFile uses this count of seven for both ConIntPlayerStat and ConIntGoalerStat when
    ''' the league does not use full ratings.
    ''' </summary>
    Public Const ConIntCoachStat As Short = 7
    Public Const ConIntMaxProspect As Short = 10000
    Public Const ConIntMaxLines As Short = 10
    Public Const ConIntCoachLinesUpMatchPlan As Short = 5
    Public Const ConIntFullRating As Short = 8
    Public Const ConIntLinePointTime As Short = 100
    Public Const ConLngMaxSalary As UInteger = 20000000
    Public Const ConIntTeamLast10 As Short = 2
    Public Const ConIntMaxTeamDivConf As Short = 110
    Public Const ConIntPlayeyPlayOffStat As Short = 6
    Public Const ConIntMaxPlayerInGame As Short = 25
    Public Const ConIntMaxGoalerInGame As Short = 3
    Public Const ConIntMinPlayerInGame As Short = 18
    Public Const ConIntMinGoalerInGame As Short = 2
    Public Const ConIntMaxDraft As Short = 150
    Public Const ConIntMaxEntryDraft As Short = 750
    Public Const ConIntMaxFreeAgentsTotal As Short = 5000
    Public Const ConIntMaxNextYearFreeAgentsTotal As Short = 1000
    Public Const ConIntMaxDraftOrder As Short = 250
    Public Const ConIntMaxReferee As Short = 250
    Public Const ConIntMaxPlayOffDataStanding As Short = 50
    Public Const ConIntMaxStandingHistory As Short = 50
    Public Const ConIntMaxLeagueMessage As Short = 100
    Public Const ConIntMaxTeamMessage As Short = 20
    Public Const ConIntMaxTeamSpecialSalary As Short = 10
    Public Const ConlngBonusFinanceWarning As UInteger = 5000000
    Public Const ConIntPlayerStar As Short = 3
    Public FullSTHS As Boolean
    Public booRegister As Boolean
    Public Const NumberSkater As Short = 10000
    Public Const NumberGoalie As Short = 1000
    Public ErrorMessage As String
    ''' <summary>
    ''' The initializer sets the player and goalie limits to the same maximums that size udtPlayer
    ''' and udtGoaler.
    ''' </summary>
    Public udtOption As New TypeOption With {.intPlayer = ConIntMaxPlayer, .intGoaler = ConIntMaxGoaler}
    Public Structure TypeOption
        Public intPlayer As Short
        Public intGoaler As Short
    End Structure
    Public Class Status
        Public Enum enuStatus As Short
            Farm = 1
        End Enum
    End Class
    Public Enum StatusOption As Short
        Red = 0
        Active = 2
    End Enum
    Public Enum StatusType As Short
        Suspension = 100
    End Enum
    Public intMsgBox As MsgBoxResult
    Public strLeagueOwner As String = "Demo Mode"
    Public strFormTitle As String = "VelleRio Hockey Simulator"
    Public booDownloadClientFileAvailable As Boolean = True
    Public dbExpireWarningDate As New Date(2024, 11, 30)
    Public strCommandLine As String = ""
    ''' <summary>
    ''' OpenClientFile sets these two after each load, choosing between the full rating counts and
    ''' the coach stat count.
    ''' </summary>
    Public ConIntPlayerStat As Short
    Public ConIntGoalerStat As Short
    Public intFormOpening As Short
    Public intTeamSelect As Short
    Public intPlayerSelect As Short
    Public intGlobalTemp As Short
    Public booLoad As Boolean
    Public booWarnMessage As Boolean
    Public sngLowestRecoveryRate As Single
    Public sngAverageProSC As Single
    Public sngAverageFarmSC As Single
    ''' <summary>
    ''' Each value matches the column of its abbreviation in strPlayerStat row 0. For example, SC =
    ''' 11 and strPlayerStat(0, 11) is "SC".
    ''' </summary>
    Public Enum PlayerStat As Short
        CK = 1
        FG = 2
        DI = 3
        SK = 4
        ST = 5
        EN = 6
        DU = 7
        PH = 8
        FO = 9
        PA = 10
        SC = 11
        DF = 12
        PS = 13
        EX = 14
        LD = 15
        PO = 16
        MO = 17
    End Enum
    ''' <summary>
    ''' Each value matches the column of its abbreviation in strGoalerStat row 0, from SK = 1
    ''' through MO = 15. Column 16, "OV", has no member here.
    ''' </summary>
    Public Enum GoalerStat As Short
        SK = 1
        DU = 2
        EN = 3
        SZ = 4
        AG = 5
        RB = 6
        SC = 7
        HS = 8
        RT = 9
        PH = 10
        PS = 11
        EX = 12
        LD = 13
        PO = 14
        MO = 15
    End Enum
    Public Enum TransactionType As Short
        Other = 0
        Trade = 1
        Injury = 2
        Waiver = 3
        SendToPro = 4
        SendToFarm = 5
        Suspension = 6
        RosterLineError = 7
        Information = 8
        Players = 9
        Team = 10
        OptionChange = 11
    End Enum
    ''' <summary>
    ''' The method returns without writing anything unless booRegister is set and the registry holds
    ''' both a Name and a RegistrationNumber. The team checks, the free-agent erasing and
    ''' ProcessExpireFreeAgentOffer run before the registry test, so they change league data even
    ''' when nothing is saved.
    ''' </summary>
    Public Sub SaveClientFile()
        Try
            If booRegister = False Then Exit Sub
            Dim i As Short
            If booWarnMessage Then
                ' Teams are scanned from index 1, so slot 0 is neither checked nor erased here,
                ' though the save still writes it.
                For i = 1 To ConIntMaxTeam
                    If udtTeam(i).booUse Then CheckTeamPlayerNumber(i, 1)
                Next
            End If
            If udtLeague.booAllowEditionFreeAgentInClient = False Then
                For i = 1 To ConIntMaxTeam
                    If udtTeam(i).booUse Then EraseTeamFreeAgent(i)
                Next
            End If

            ProcessExpireFreeAgentOffer()
            Dim booVerbose As Boolean
            booVerbose = False
            If ReadRegistry("Name") = "" Then Exit Sub
            If ReadRegistry("RegistrationNumber") = "" Then Exit Sub
            Dim booFullSTHS As Boolean
            booFullSTHS = True
            DisableVersion3Option()
            ' The save time is stamped in UTC because OpenClientFile compares it against
            ' Date.UtcNow for its age limit.
            udtLeague.dbClientFileDate = Date.UtcNow
            udtLeague.intVersion = Application.ProductVersion
            Dim strTempFile As String
            strTempFile = My.Computer.FileSystem.GetTempFileName
            Dim strFile As String = udtLeague.strOutputFolder & udtLeague.strOutputName & ".stc"
            ' Plain serialized data goes to a temporary file first; only EncryptFile writes the
            ' final .stc path.
            Dim FlS As New IO.FileStream(strTempFile, IO.FileMode.Create)
            Dim BnF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' Version 2.1 writes each array as an ArrayList trimmed after its last used slot.
            ' Version 2.0 writes the whole fixed-size arrays in a different order. OpenClientFile
            ' reads each version back in its own order.
            If (udtLeague.booSaveClientFileV21Format) Then
                BnF.Serialize(FlS, ConStrClientFileVersionStartV21)

                ' This scans down from the top to find the highest slot with booUse set, then
                ' keeps slots 0 through that index, unused slots in between included. If no slot
                ' is used, the loop ends with i = -1 and the list is empty.
                For i = ConIntMaxCoach To 0 Step -1
                    If udtCoach(i).booUse Then Exit For
                Next i

                Dim intMaxIndex As Short
                Dim arlCoach As New ArrayList
                Dim arlPlayer As ArrayList
                Dim arlGoaler As ArrayList
                Dim arlProSchedule As ArrayList
                Dim arlFarmSchedule As ArrayList
                Dim arlTeam As ArrayList
                Dim arlProspect As ArrayList
                ' i is reused for every array, so each trim scan must run just before its copy
                ' loop.
                For intMaxIndex = 0 To i
                    arlCoach.Add(udtCoach(intMaxIndex))
                Next intMaxIndex

                BnF.Serialize(FlS, arlCoach)

                For i = ConIntMaxPlayer To 0 Step -1
                    If udtPlayer(i).booUse Then Exit For
                Next i

                arlPlayer = New ArrayList
                For intMaxIndex = 0 To i
                    arlPlayer.Add(udtPlayer(intMaxIndex))
                Next intMaxIndex

                BnF.Serialize(FlS, arlPlayer)

                For i = ConIntMaxGoaler To 0 Step -1
                    If udtGoaler(i).booUse Then Exit For
                Next i

                arlGoaler = New ArrayList
                For intMaxIndex = 0 To i
                    arlGoaler.Add(udtGoaler(intMaxIndex))
                Next intMaxIndex

                BnF.Serialize(FlS, arlGoaler)

                For i = ConIntMaxSchedule To 0 Step -1
                    If udtProSchedule(i).booUse Then Exit For
                    ' Once the playoffs have started, the scan stops on its first pass with i =
                    ' ConIntMaxSchedule, so the whole schedule is written rather than trimmed.
                    If udtLeague.booPlayOffStarted Then Exit For
                Next i

                arlProSchedule = New ArrayList
                For intMaxIndex = 0 To i
                    arlProSchedule.Add(udtProSchedule(intMaxIndex))
                Next intMaxIndex

                BnF.Serialize(FlS, arlProSchedule)

                For i = ConIntMaxSchedule To 0 Step -1
                    If udtFarmSchedule(i).booUse Then Exit For
                    If udtLeague.booPlayOffStarted Then Exit For
                Next i

                arlFarmSchedule = New ArrayList
                For intMaxIndex = 0 To i
                    arlFarmSchedule.Add(udtFarmSchedule(intMaxIndex))
                Next intMaxIndex

                BnF.Serialize(FlS, arlFarmSchedule)

                For i = ConIntMaxTeam To 0 Step -1
                    If udtTeam(i).booUse Then Exit For
                Next i

                arlTeam = New ArrayList
                For intMaxIndex = 0 To i
                    arlTeam.Add(udtTeam(intMaxIndex))
                Next intMaxIndex

                BnF.Serialize(FlS, arlTeam)

                For i = ConIntMaxProspect To 0 Step -1
                    If udtProspect(i).booUse Then Exit For
                Next i

                arlProspect = New ArrayList
                For intMaxIndex = 0 To i
                    arlProspect.Add(udtProspect(intMaxIndex))
                Next intMaxIndex

                BnF.Serialize(FlS, arlProspect)

                ' In 2.1 the league record comes after every array, just before the end marker,
                ' and OpenClientFile reads it in that same position.
                BnF.Serialize(FlS, udtLeague)

                BnF.Serialize(FlS, ConStrClientFileVersionEndV21)
            Else
                BnF.Serialize(FlS, ConStrClientFileVersionStartV20)
                ' The 2.0 order is prospects, league, coaches, players, goalies, pro schedule,
                ' farm schedule, teams, and the open code reads it back in that order.
                BnF.Serialize(FlS, udtProspect)
                BnF.Serialize(FlS, udtLeague)
                BnF.Serialize(FlS, udtCoach)
                BnF.Serialize(FlS, udtPlayer)
                BnF.Serialize(FlS, udtGoaler)
                BnF.Serialize(FlS, udtProSchedule)
                BnF.Serialize(FlS, udtFarmSchedule)
                BnF.Serialize(FlS, udtTeam)
                BnF.Serialize(FlS, ConStrClientFileVersionEndV20)
            End If

            ' The stream is closed before EncryptFile reads the temporary file.
            FlS.Close()
            ' A success needs no further action; only a failed encryption is reported.
            If EncryptFile(strTempFile, strFile, strClientKeyPassword, strClientIVPassword, CryptoAction.ActionEncrypt, ZipAction.ActionZip, True) Then
            Else
                Msg("Error in saving " & strFile & ".", MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The method returns True only after a full load, or when a too-old file is replaced by a
    ''' successful download. Every other exit leaves the return value False, and most of them call
    ''' ResetArray so no partial league stays loaded.
    ''' </summary>
    Public Function OpenClientFile(ByVal strFile As String, Optional ByVal booVerbose As Boolean = True) As Boolean
        Dim FlS As IO.FileStream = Nothing
        Try
            OpenClientFile = False
            Dim strTempFile As String
            If IO.File.Exists(strFile) = False Then
                Msg(strFile & " does not exist", MessageBoxIcon.Error)
                Exit Function
            End If

            strTempFile = My.Computer.FileSystem.GetTempFileName
            Wait(100)
            ' Arrays are cleared before loading because a 2.1 file fills only slots 0 through
            ' Count - 1. Slots above that keep whatever ResetArray left in them.
            ResetArray()
            Dim booReturn As Boolean
            ' This decrypts and unzips the file into the temporary file, the reverse of the
            ' encrypt-and-zip call in SaveClientFile.
            booReturn = EncryptFile(strFile, strTempFile, strClientKeyPassword, strClientIVPassword, CryptoAction.ActionDecrypt, ZipAction.ActionUnzip, False)
            If booReturn Then
                FlS = New IO.FileStream(strTempFile, IO.FileMode.Open)
                Dim BnF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                ' FileTypeBinder is given to the formatter before the first Deserialize call, so
                ' every object read from the file goes through it.
                BnF.Binder = New FileTypeBinder
                Dim strFileVersion As String
                ' The first object is the start marker, and it selects which of the two read
                ' orders follows.
                strFileVersion = BnF.Deserialize(FlS)
                If strFileVersion = ConStrClientFileVersionStartV21 Then
                    Dim arlCoach As New ArrayList
                    Dim arlPlayer As New ArrayList
                    Dim arlGoaler As New ArrayList
                    Dim arlProSchedule As New ArrayList
                    Dim arlFarmSchedule As New ArrayList
                    Dim arlTeam As New ArrayList
                    Dim arlProspect As New ArrayList

                    Dim i As Short
                    ' Each list is copied item by item into the existing fixed-size array, so the
                    ' array keeps its declared bound however short the list is.
                    arlCoach = BnF.Deserialize(FlS)
                    For i = 0 To arlCoach.Count - 1
                        udtCoach(i) = CType(arlCoach(i), TypeCoach)
                    Next i
                    arlPlayer = BnF.Deserialize(FlS)
                    For i = 0 To arlPlayer.Count - 1
                        udtPlayer(i) = CType(arlPlayer(i), TypePlayer)
                    Next i
                    arlGoaler = BnF.Deserialize(FlS)
                    For i = 0 To arlGoaler.Count - 1
                        udtGoaler(i) = CType(arlGoaler(i), TypeGoaler)
                    Next i
                    arlProSchedule = BnF.Deserialize(FlS)
                    For i = 0 To arlProSchedule.Count - 1
                        udtProSchedule(i) = CType(arlProSchedule(i), TypeSchedule)
                    Next i
                    arlFarmSchedule = BnF.Deserialize(FlS)
                    For i = 0 To arlFarmSchedule.Count - 1
                        udtFarmSchedule(i) = CType(arlFarmSchedule(i), TypeSchedule)
                    Next i
                    arlTeam = BnF.Deserialize(FlS)
                    For i = 0 To arlTeam.Count - 1
                        udtTeam(i) = CType(arlTeam(i), TypeTeam)
                    Next i
                    arlProspect = BnF.Deserialize(FlS)
                    For i = 0 To arlProspect.Count - 1
                        udtProspect(i) = CType(arlProspect(i), TypeProspect)
                    Next i
                    udtLeague = BnF.Deserialize(FlS)
                    '***END OF FILE***
                    strFileVersion = BnF.Deserialize(FlS)
                    FlS.Close()
                    IO.File.Delete(strTempFile)
                    If strFileVersion <> ConStrClientFileVersionEndV21 Then
                        WaitUnload()
                        MsgE("File Integrity is incorrect!", MessageBoxIcon.Warning)
                        ResetArray()
                        Exit Function
                    End If
                ElseIf strFileVersion = ConStrClientFileVersionStartV20 Then
                    ' In 2.0 the deserialized arrays replace the module arrays outright, so their
                    ' sizes come from the file rather than from the declared bounds.
                    udtProspect = CType(BnF.Deserialize(FlS), TypeProspect())
                    udtLeague = CType(BnF.Deserialize(FlS), TypeLeague)
                    udtCoach = CType(BnF.Deserialize(FlS), TypeCoach())
                    udtPlayer = CType(BnF.Deserialize(FlS), TypePlayer())
                    udtGoaler = CType(BnF.Deserialize(FlS), TypeGoaler())
                    udtProSchedule = CType(BnF.Deserialize(FlS), TypeSchedule())
                    udtFarmSchedule = CType(BnF.Deserialize(FlS), TypeSchedule())
                    udtTeam = CType(BnF.Deserialize(FlS), TypeTeam())
                    '***END OF FILE***
                    strFileVersion = BnF.Deserialize(FlS)
                    FlS.Close()
                    IO.File.Delete(strTempFile)
                    If strFileVersion <> ConStrClientFileVersionEndV20 Then
                        WaitUnload()
                        MsgE("File Integrity is incorrect!", MessageBoxIcon.Warning)
                        ResetArray()
                        Exit Function
                    End If
                Else
                    WaitUnload()
                    MsgE("File Integrity is incorrect!", MessageBoxIcon.Warning)
                    ResetArray()
                    FlS.Close()
                    IO.File.Delete(strTempFile)
                    Exit Function
                End If

                ' The age limit is a number of days added to the saved UTC time, and 99 turns the
                ' check off. For example, with a limit of 7 and a file saved 10 days ago, the
                ' saved date plus 7 days is already past, so the file is refused.
                If udtLeague.dbClientFileDate.AddDays(udtLeague.intMaximumSTSFileAge) < Date.UtcNow And udtLeague.intMaximumSTSFileAge <> 99 Then
                    WaitUnload()
                    MsgE("Your league file " & strFile & " is too old!", MessageBoxIcon.Warning)
                    ' A download is offered only when the league website string is longer than 10
                    ' characters and no download has been tried since the last successful open.
                    If Len(udtLeague.strWebsite) > 10 And booDownloadClientFileAvailable Then
                        intMsgBox = MsgQ("Do you want to try to download the latest league file?", MessageBoxIcon.Information)
                        If intMsgBox = MsgBoxResult.Yes Then
                            ' The flag is cleared before the attempt, so another too-old file in
                            ' the same session will not offer a download. Only a successful open
                            ' sets it back.
                            booDownloadClientFileAvailable = False
                            ' A successful download returns True straight away, skipping the setup
                            ' below for this file.
                            If DownloadLatestClientFile(strFile) Then Return True
                        End If
                    End If
                    ResetArray()
                    Exit Function
                ElseIf PirateCheck(udtLeague.strLeagueOwner) And udtLeague.strLeagueOwner <> "" Then
                    WaitUnload()
                    MsgE("Your league runs on a pirate version of the STHS.", MessageBoxIcon.Warning)
                    ResetArray()
                    Exit Function
                Else
                    booDownloadClientFileAvailable = True
                    OpenClientFile = True
                    IO.File.Delete(strTempFile)
                End If
                WaitUnload()

                ' The steps below run only after a successful load, because every failing branch
                ' above exits first.
                frmMain.PlaceTeam()
                strFormTitle = "VelleRio Hockey Simulator Client - " & udtLeague.strName
                frmMain.Text = strFormTitle
                If IsRunningMicrosoft() Then WriteRegistryClient("LastLoadLeague", strFile)
                CalculateLowestRecoveryRate()

                ' The choice sets how many rating columns the rest of the client uses, 17 and 15
                ' or 7 for both.
                If udtLeague.booFullRating Then
                    ConIntPlayerStat = ConIntMaxPlayerStat
                    ConIntGoalerStat = ConIntMaxGoalerStat
                Else
                    ConIntPlayerStat = ConIntCoachStat
                    ConIntGoalerStat = ConIntCoachStat
                End If

                ' When the four main line percentages do not add up to 100, all six values are
                ' reset. For example, stored values of 0, 0, 0, 0 are replaced by 40, 30, 20 and
                ' 10, with 60 and 40 for the last two.
                If udtLeague.intDefaultLinesPCT1 + udtLeague.intDefaultLinesPCT2 + udtLeague.intDefaultLinesPCT3 + udtLeague.intDefaultLinesPCT4 <> 100 Then
                    udtLeague.intDefaultLinesPCT1 = 40
                    udtLeague.intDefaultLinesPCT2 = 30
                    udtLeague.intDefaultLinesPCT3 = 20
                    udtLeague.intDefaultLinesPCT4 = 10
                    udtLeague.intDefaultLinesPCT5 = 60
                    udtLeague.intDefaultLinesPCT6 = 40
                End If

                ' A maximum ticket price of zero is taken to mean the ticket settings were never
                ' filled in, so play-by-play output and every ticket default are set together.
                If udtLeague.intMaxTicketPrice1 = 0 Then
                    udtLeague.booProNormalPlayByPlayOutput = True
                    udtLeague.booFarmNormalPlayByPlayOutput = True
                    udtLeague.intDefaultTicketPrice1 = 100
                    udtLeague.intDefaultTicketPrice2 = 60
                    udtLeague.intDefaultTicketPrice3 = 35
                    udtLeague.intDefaultTicketPrice4 = 25
                    udtLeague.intDefaultTicketPrice5 = 200
                    udtLeague.intMaxTicketPrice1 = 999
                    udtLeague.intMaxTicketPrice2 = 999
                    udtLeague.intMaxTicketPrice3 = 999
                    udtLeague.intMaxTicketPrice4 = 999
                    udtLeague.intMaxTicketPrice5 = 999
                    udtLeague.sngDefaultSeasonTicketPCT = 40
                End If

                Try
                    ' This test has no body; it only reads the farm arena array. If that read
                    ' throws, the Catch below sets up farm finances for every team.
                    If udtTeam(1).udtFarm.lngArenaCapacity(0) = 0 Then

                    End If
                Catch ex As Exception
                    udtLeague.intFarmDefaultArenaCapacity1 = 2000
                    udtLeague.intFarmDefaultArenaCapacity2 = 1000
                    udtLeague.intFarmDefaultTicketPrice1 = 35
                    udtLeague.intFarmDefaultTicketPrice2 = 15
                    udtLeague.intFarmMaxTicketPrice1 = 999
                    udtLeague.intFarmMaxTicketPrice2 = 999
                    udtLeague.sngFarmDefaultSeasonTicketPCT = 10
                    Dim i As Short
                    ' All slots 0 through ConIntMaxTeam are set up, unused teams included, so any
                    ' team later marked as used already has farm values.
                    For i = 0 To ConIntMaxTeam
                        udtTeam(i).udtFarm.NewStat205()
                        udtTeam(i).udtFarm.lngArenaCapacity(1) = udtLeague.intFarmDefaultArenaCapacity1
                        udtTeam(i).udtFarm.lngArenaCapacity(2) = udtLeague.intFarmDefaultArenaCapacity2
                        udtTeam(i).udtFarm.intTicketPrice(1) = udtLeague.intFarmDefaultTicketPrice1
                        udtTeam(i).udtFarm.intTicketPrice(2) = udtLeague.intFarmDefaultTicketPrice2
                        udtTeam(i).udtFarm.sngSeasonTicket = udtLeague.sngFarmDefaultSeasonTicketPCT
                    Next i
                    udtLeague.booFarmFinance = False
                    ' Farm finance is turned off and its setting copied from the pro one.
                    udtLeague.intFarmFinance = udtLeague.intProFinance
                End Try

                ' Each zero is taken as an unset field and replaced with its default. A goalie
                ' farm maximum of zero copies the general farm maximum.
                If udtLeague.intPullGoalerMax = 0 Then udtLeague.intPullGoalerMax = 120
                If udtLeague.intMaxFarmOvGoaler = 0 Then udtLeague.intMaxFarmOvGoaler = udtLeague.intMaxFarmOv
                If udtLeague.intWaiverDeadLine = 0 Then udtLeague.intWaiverDeadLine = 99
                If udtLeague.intPullGoalerMinGoalEnforce = 0 Then udtLeague.intPullGoalerMinGoalEnforce = 1
                Try
                    ' Reading waiver slot 200 is only a probe. If it throws, New327 sets up the
                    ' league's newer fields.
                    If udtLeague.udtWaiver(200).booUse Then
                    End If
                Catch ex As Exception
                    udtLeague.New327()
                End Try
            Else
                WaitUnload()
                ' A failed decryption shows a message only when booVerbose is True, and returns
                ' False either way.
                If booVerbose Then Msg("Error in opening " & strFile & ".", MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception
            WaitUnload()
            ' The stream is closed only if it was opened, because an exception can happen before
            ' the FileStream exists.
            If FlS IsNot Nothing Then FlS.Close()
            CatchError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The four place arrays are cleared together so their parallel entries stay in step: numbers
    ''' go to zero and strings to Nothing.
    ''' </summary>
    Public Sub ResetPlaceArray()
        Try
            Array.Clear(intPlace, 0, intPlace.Length)
            Array.Clear(sngPlace, 0, sngPlace.Length)
            Array.Clear(intPlaceNum, 0, intPlaceNum.Length)
            Array.Clear(strPlace, 0, strPlace.Length)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 of each table is left empty so that positions and stats can be looked up by values
    ''' starting at 1. This must run before code reads these tables, because nothing else here fills
    ''' them.
    ''' </summary>
    Public Sub StartVarClient()
        Try
            strPosition(1) = "C"
            strPosition(2) = "LW"
            strPosition(3) = "RW"
            strPosition(4) = "D"
            strPosition(5) = "G"
            strCoachStat(1) = "PH"
            strCoachStat(2) = "DF"
            strCoachStat(3) = "OF"
            strCoachStat(4) = "PD"
            strCoachStat(5) = "EX"
            strCoachStat(6) = "LD"
            strCoachStat(7) = "PO"

            strPlayerStat(0, 1) = "CK"
            strPlayerStat(0, 2) = "FG"
            strPlayerStat(0, 3) = "DI"
            strPlayerStat(0, 4) = "SK"
            strPlayerStat(0, 5) = "ST"
            strPlayerStat(0, 6) = "EN"
            strPlayerStat(0, 7) = "DU"
            strPlayerStat(0, 8) = "PH"
            strPlayerStat(0, 9) = "FO"
            strPlayerStat(0, 10) = "PA"
            strPlayerStat(0, 11) = "SC"
            strPlayerStat(0, 12) = "DF"
            strPlayerStat(0, 13) = "PS"
            strPlayerStat(0, 14) = "EX"
            strPlayerStat(0, 15) = "LD"
            strPlayerStat(0, 16) = "PO"
            strPlayerStat(0, 17) = "MO"
            ' Column 18, "OV", sits past the last PlayerStat value of 17.
            strPlayerStat(0, 18) = "OV"
            ' Row 1 holds the eight columns of the shorter rating set, ending with the same "OV"
            ' label.
            strPlayerStat(1, 1) = "IT"
            strPlayerStat(1, 2) = "PY"
            strPlayerStat(1, 3) = "PC"
            strPlayerStat(1, 4) = "SC"
            strPlayerStat(1, 5) = "DF"
            strPlayerStat(1, 6) = "ME"
            strPlayerStat(1, 7) = "PO"
            strPlayerStat(1, 8) = "OV"

            strGoalerStat(0, 1) = "SK"
            strGoalerStat(0, 2) = "DU"
            strGoalerStat(0, 3) = "EN"
            strGoalerStat(0, 4) = "SZ"
            strGoalerStat(0, 5) = "AG"
            strGoalerStat(0, 6) = "RB"
            strGoalerStat(0, 7) = "SC"
            strGoalerStat(0, 8) = "HS"
            strGoalerStat(0, 9) = "RT"
            strGoalerStat(0, 10) = "PH"
            strGoalerStat(0, 11) = "PS"
            strGoalerStat(0, 12) = "EX"
            strGoalerStat(0, 13) = "LD"
            strGoalerStat(0, 14) = "PO"
            strGoalerStat(0, 15) = "MO"
            strGoalerStat(0, 16) = "OV"
            strGoalerStat(1, 1) = "PH"
            strGoalerStat(1, 2) = "RD"
            strGoalerStat(1, 3) = "SC"
            strGoalerStat(1, 4) = "HS"
            strGoalerStat(1, 5) = "RT"
            strGoalerStat(1, 6) = "ME"
            strGoalerStat(1, 7) = "PO"
            strGoalerStat(1, 8) = "OV"

            ' This changes the shared en-US culture object through LocalFormat, so every currency
            ' format using STHSNumberFormat shows no decimals.
            LocalFormat.CurrencyDecimalDigits = 0 'to take cents off any currency display
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

End Module
