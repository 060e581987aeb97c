Partial Module MainFunction
    ''' <summary>
    ''' Packs the team's roster settings into the shared udtPlayerStatus array, then writes them to
    ''' an encrypted, zipped file in the application folder, named from the league output name and
    ''' team name, for example "LHL-Bears.shl".
    ''' </summary>
    Public Sub SaveGMFile(intTeam As Short)
        Try
            Dim i As Short
            Dim x As Short
            Dim objPlayer As Object
            ' Skaters keep their number in udtPlayerStatus; goalies come after them, goalie 1 at ConIntMaxPlayer + 1.
            For i = 1 To ConIntMaxPlayer + ConIntMaxGoaler
                If i <= ConIntMaxPlayer Then objPlayer = udtPlayer(i) Else objPlayer = udtGoaler(i - ConIntMaxPlayer)
                With udtPlayerStatus(i)
                    ' Entries for players who are unused or on another team get booUse False, and
                    ' OpenGMFile ignores those. Their other fields are not written, so they may
                    ' keep values from an earlier save.
                    .booUse = objPlayer.booUse And objPlayer.intTeam = intTeam
                    If .booUse Then
                        ' All eleven status entries, 0 through 10, are copied.
                        For x = 0 To 10
                            .intStatus(x) = objPlayer.intStatus(x)
                        Next x
                        .intJersey = objPlayer.intJersey
                        .booProtected = objPlayer.booProtected
                        .booAvailableforTrade = objPlayer.booAvailableforTrade
                        .booAutoRosterCanPlayPro = objPlayer.booAutoRosterCanPlayPro
                        .booAutoRosterCanPlayFarm = objPlayer.booAutoRosterCanPlayFarm
                    End If
                End With
            Next i

            ' The client version is stamped on the team record before it is serialized, so the
            ' file carries it.
            udtTeam(intTeam).strClientVersion = Application.ProductVersion
            Dim strTempFile As String = My.Computer.FileSystem.GetTempFileName
            Dim strFile As String = My.Application.Info.DirectoryPath & "\" & udtLeague.strOutputName & "-" & udtTeam(intTeam).strName & ".shl"
            Dim FlS As New IO.FileStream(strTempFile, IO.FileMode.Create)
            Dim BnF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' OpenGMFile reads these five objects back in the same order. The start and end
            ' markers bracket the payload, so a file with a different layout or a missing tail
            ' fails its integrity check.
            BnF.Serialize(FlS, ConStrClientGMLineFileVersionStart)
            BnF.Serialize(FlS, udtLeague.strName)
            BnF.Serialize(FlS, udtTeam(intTeam))
            BnF.Serialize(FlS, udtPlayerStatus)
            BnF.Serialize(FlS, ConStrClientGMLineFileVersionEnd)
            ' The stream has to be closed before EncryptFile reads the temp file.
            FlS.Close()

            If EncryptFile(strTempFile, strFile, strClientKeyPassword, strClientIVPassword, CryptoAction.ActionEncrypt, ZipAction.ActionZip, True) Then
                MsgI("File successfully saved at" & Environment.NewLine & strFile, MessageBoxIcon.Information)
            Else
                Msg("Error in saving " & strFile & ".", MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the file exists, decrypts, passes the integrity check and has been
    ''' applied to the current league. With booVerbose False, failures show no message.
    ''' </summary>
    Public Function OpenGMFile(strFile As String, intTeam As Short, booVerbose As Boolean, booOption As Boolean) As Boolean
        OpenGMFile = False
        Dim FlS As IO.FileStream = Nothing
        Try
            If IO.File.Exists(strFile) = False Then
                If booVerbose Then Msg(strFile & " does not exist", MessageBoxIcon.Error)
                Exit Function
            End If

            Dim strTempFile As String = My.Computer.FileSystem.GetTempFileName
            ' This reverses SaveGMFile's encrypt-and-zip step into a fresh temp file.
            If EncryptFile(strFile, strTempFile, strClientKeyPassword, strClientIVPassword, CryptoAction.ActionDecrypt, ZipAction.ActionUnzip, False) = False Then
                If booVerbose Then Msg("Error in opening " & strFile & ".", MessageBoxIcon.Error)
                Exit Function
            End If

            FlS = New IO.FileStream(strTempFile, IO.FileMode.Open)
            Dim BnF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' The binder decides which type each serialized object resolves to while reading.
            BnF.Binder = New FileTypeBinder
            Dim strFileVersion As String
            Dim strLeagueName As String = ""
            Dim udtFileTeam As TypeTeam = Nothing
            Dim udtFilePlayerStatus() As TypePlayerStatus = Nothing
            strFileVersion = BnF.Deserialize(FlS)
            ' If the start marker does not match, nothing else is read, and the check below then
            ' refuses the file.
            If strFileVersion = ConStrClientGMLineFileVersionStart Then
                strLeagueName = BnF.Deserialize(FlS)
                udtFileTeam = BnF.Deserialize(FlS)
                udtFilePlayerStatus = BnF.Deserialize(FlS)
                '***END OF FILE***
                strFileVersion = BnF.Deserialize(FlS)
            End If
            FlS.Close()
            ' The temp file is deleted only on this path. The catch below closes the stream but
            ' leaves the file.
            IO.File.Delete(strTempFile)

            ' The file must end with the end marker, belong to the loaded league and be for the
            ' requested team, so another league's or team's file is refused before anything
            ' changes.
            If strFileVersion <> ConStrClientGMLineFileVersionEnd OrElse strLeagueName <> udtLeague.strName OrElse udtFileTeam.intNumber <> intTeam Then
                If booVerbose Then MsgE("File Integrity is incorrect!", MessageBoxIcon.Warning)
                Exit Function
            End If

            ' The whole team record is replaced, including the waiver lists read below.
            udtTeam(intTeam) = udtFileTeam
            Dim i As Short
            Dim x As Short
            Dim objPlayer As Object
            For i = 1 To ConIntMaxPlayer + ConIntMaxGoaler
                If i <= ConIntMaxPlayer Then objPlayer = udtPlayer(i) Else objPlayer = udtGoaler(i - ConIntMaxPlayer)
                ' A player gets the saved values only if the file flagged him and he is still used
                ' and on this team now. A player who changed teams since the save keeps his
                ' current data.
                If udtFilePlayerStatus(i).booUse And objPlayer.booUse And objPlayer.intTeam = intTeam Then
                    For x = 0 To 10
                        objPlayer.intStatus(x) = udtFilePlayerStatus(i)(x)
                    Next x
                    objPlayer.intJersey = udtFilePlayerStatus(i).intJersey
                    objPlayer.booProtected = udtFilePlayerStatus(i).booProtected
                    objPlayer.booAvailableforTrade = udtFilePlayerStatus(i).booAvailableforTrade
                    objPlayer.booAutoRosterCanPlayPro = udtFilePlayerStatus(i).booAutoRosterCanPlayPro
                    objPlayer.booAutoRosterCanPlayFarm = udtFilePlayerStatus(i).booAutoRosterCanPlayFarm
                End If
            Next i

            ' A player sent to waivers carries the suspension marker until the league processes the send,
            ' and a claimed entry names the team, as WaiverShowInterest records it.
            Dim intPlayer As Short
            ' There are ten waiver pick slots and ten send slots, and zero marks an empty slot.
            For x = 1 To 10
                If udtTeam(intTeam).intWaiverPick(x) > 0 Then udtLeague.udtWaiver(udtTeam(intTeam).intWaiverPick(x)).intToTeam = intTeam
                intPlayer = udtTeam(intTeam).intWaiverSend(x)
                ' Sent numbers use the same skater and goalie ranges as the status array. A number
                ' outside both ranges is ignored.
                If intPlayer > 0 And intPlayer <= ConIntMaxPlayer Then
                    ' The marker is set only if the player still belongs to this team.
                    If udtPlayer(intPlayer).intTeam = intTeam Then udtPlayer(intPlayer).intSuspension = 99
                ElseIf intPlayer > ConIntMaxPlayer And intPlayer <= ConIntMaxPlayer + ConIntMaxGoaler Then
                    If udtGoaler(intPlayer - ConIntMaxPlayer).intTeam = intTeam Then udtGoaler(intPlayer - ConIntMaxPlayer).intSuspension = 99
                End If
            Next x

            OpenGMFile = True
        Catch ex As Exception
            ' After an exception the function returns False. Team and player changes already
            ' applied stay in place.
            If FlS IsNot Nothing Then FlS.Close()
            CatchError(ex)
        End Try
    End Function
End Module
