Partial Module MainFunction
    Public Sub SaveGMFile(intTeam As Short)
        Try
            Dim i As Short
            Dim x As Short
            ' Skaters keep their number in udtPlayerStatus; goalies come after them, goalie 1 at ConIntMaxPlayer + 1.
            For i = 1 To ConIntMaxPlayer
                With udtPlayerStatus(i)
                    .booUse = udtPlayer(i).booUse And udtPlayer(i).intTeam = intTeam
                    If .booUse Then
                        For x = 0 To 10
                            .intStatus(x) = udtPlayer(i).intStatus(x)
                        Next x
                        .intJersey = udtPlayer(i).intJersey
                        .booProtected = udtPlayer(i).booProtected
                        .booAvailableforTrade = udtPlayer(i).booAvailableforTrade
                        .booAutoRosterCanPlayPro = udtPlayer(i).booAutoRosterCanPlayPro
                        .booAutoRosterCanPlayFarm = udtPlayer(i).booAutoRosterCanPlayFarm
                    End If
                End With
            Next i
            For i = 1 To ConIntMaxGoaler
                With udtPlayerStatus(i + ConIntMaxPlayer)
                    .booUse = udtGoaler(i).booUse And udtGoaler(i).intTeam = intTeam
                    If .booUse Then
                        For x = 0 To 10
                            .intStatus(x) = udtGoaler(i).intStatus(x)
                        Next x
                        .intJersey = udtGoaler(i).intJersey
                        .booProtected = udtGoaler(i).booProtected
                        .booAvailableforTrade = udtGoaler(i).booAvailableforTrade
                        .booAutoRosterCanPlayPro = udtGoaler(i).booAutoRosterCanPlayPro
                        .booAutoRosterCanPlayFarm = udtGoaler(i).booAutoRosterCanPlayFarm
                    End If
                End With
            Next i

            udtTeam(intTeam).strClientVersion = Application.ProductVersion
            Dim strTempFile As String = My.Computer.FileSystem.GetTempFileName
            Dim strFile As String = My.Application.Info.DirectoryPath & "\" & udtLeague.strOutputName & "-" & udtTeam(intTeam).strName & ".shl"
            Dim FlS As New IO.FileStream(strTempFile, IO.FileMode.Create)
            Dim BnF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            BnF.Serialize(FlS, ConStrClientGMLineFileVersionStart)
            BnF.Serialize(FlS, udtLeague.strName)
            BnF.Serialize(FlS, udtTeam(intTeam))
            BnF.Serialize(FlS, udtPlayerStatus)
            BnF.Serialize(FlS, ConStrClientGMLineFileVersionEnd)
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

    Public Function OpenGMFile(strFile As String, intTeam As Short, booVerbose As Boolean, booOption As Boolean) As Boolean
        Try
            OpenGMFile = False
            If IO.File.Exists(strFile) = False Then
                If booVerbose Then Msg(strFile & " does not exist", MessageBoxIcon.Error)
                Exit Function
            End If

            Dim strTempFile As String = My.Computer.FileSystem.GetTempFileName
            If EncryptFile(strFile, strTempFile, strClientKeyPassword, strClientIVPassword, CryptoAction.ActionDecrypt, ZipAction.ActionUnzip, False) = False Then
                If booVerbose Then Msg("Error in opening " & strFile & ".", MessageBoxIcon.Error)
                Exit Function
            End If

            Dim FlS As New IO.FileStream(strTempFile, IO.FileMode.Open)
            Dim BnF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim strFileVersion As String
            Dim strLeagueName As String = ""
            Dim udtFileTeam As TypeTeam = Nothing
            Dim udtFilePlayerStatus() As TypePlayerStatus = Nothing
            strFileVersion = BnF.Deserialize(FlS)
            If strFileVersion = ConStrClientGMLineFileVersionStart Then
                strLeagueName = BnF.Deserialize(FlS)
                udtFileTeam = BnF.Deserialize(FlS)
                udtFilePlayerStatus = BnF.Deserialize(FlS)
                '***END OF FILE***
                strFileVersion = BnF.Deserialize(FlS)
            End If
            FlS.Close()
            IO.File.Delete(strTempFile)

            If strFileVersion <> ConStrClientGMLineFileVersionEnd OrElse strLeagueName <> udtLeague.strName OrElse udtFileTeam.intNumber <> intTeam Then
                If booVerbose Then MsgE("File Integrity is incorrect!", MessageBoxIcon.Warning)
                Exit Function
            End If

            udtTeam(intTeam) = udtFileTeam
            Dim i As Short
            Dim x As Short
            For i = 1 To ConIntMaxPlayer
                If udtFilePlayerStatus(i).booUse And udtPlayer(i).booUse And udtPlayer(i).intTeam = intTeam Then
                    With udtPlayer(i)
                        For x = 0 To 10
                            .intStatus(x) = udtFilePlayerStatus(i)(x)
                        Next x
                        .intJersey = udtFilePlayerStatus(i).intJersey
                        .booProtected = udtFilePlayerStatus(i).booProtected
                        .booAvailableforTrade = udtFilePlayerStatus(i).booAvailableforTrade
                        .booAutoRosterCanPlayPro = udtFilePlayerStatus(i).booAutoRosterCanPlayPro
                        .booAutoRosterCanPlayFarm = udtFilePlayerStatus(i).booAutoRosterCanPlayFarm
                    End With
                End If
            Next i
            For i = 1 To ConIntMaxGoaler
                If udtFilePlayerStatus(i + ConIntMaxPlayer).booUse And udtGoaler(i).booUse And udtGoaler(i).intTeam = intTeam Then
                    With udtGoaler(i)
                        For x = 0 To 10
                            .intStatus(x) = udtFilePlayerStatus(i + ConIntMaxPlayer)(x)
                        Next x
                        .intJersey = udtFilePlayerStatus(i + ConIntMaxPlayer).intJersey
                        .booProtected = udtFilePlayerStatus(i + ConIntMaxPlayer).booProtected
                        .booAvailableforTrade = udtFilePlayerStatus(i + ConIntMaxPlayer).booAvailableforTrade
                        .booAutoRosterCanPlayPro = udtFilePlayerStatus(i + ConIntMaxPlayer).booAutoRosterCanPlayPro
                        .booAutoRosterCanPlayFarm = udtFilePlayerStatus(i + ConIntMaxPlayer).booAutoRosterCanPlayFarm
                    End With
                End If
            Next i

            ' A player sent to waivers carries the suspension marker until the league processes the send.
            Dim intPlayer As Short
            For x = 1 To 10
                intPlayer = udtTeam(intTeam).intWaiverSend(x)
                If intPlayer > 0 And intPlayer <= ConIntMaxPlayer Then
                    If udtPlayer(intPlayer).intTeam = intTeam Then udtPlayer(intPlayer).intSuspension = 99
                ElseIf intPlayer > ConIntMaxPlayer And intPlayer <= ConIntMaxPlayer + ConIntMaxGoaler Then
                    If udtGoaler(intPlayer - ConIntMaxPlayer).intTeam = intTeam Then udtGoaler(intPlayer - ConIntMaxPlayer).intSuspension = 99
                End If
            Next x

            OpenGMFile = True
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Function
End Module
