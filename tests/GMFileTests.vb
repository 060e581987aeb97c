''' <summary>
''' Tests the round trip of a team's GM file. frmTeam's private save handler, reached through
''' reflection, or SaveGMFile writes the file beside the program's assembly. OpenGMFile reads it
''' back into udtTeam, udtPlayer and udtGoaler, and frmTeam, frmRoster, frmLines and frmWaiver then
''' show it again. The tests call LoadSample to reset the shared league globals, and set
''' intTeamSelect before they save through frmTeam. A refusal is shown by a False result, by the
''' messages Answering returns and by Assert.Same on the team's array entry, which proves that no
''' new team object was stored.
''' </summary>
Public Class GMFileTests
    ' Where SaveGMFile writes a team's file: the program's folder, league output name and team name.
    Private Function GMFile(intTeam As Short) As String
        ' The save message is checked against the same output-name-dash-team-name .shl ending, so
        ' this path and those asserts have to follow SaveGMFile's naming together.
        Return IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmTeam).Assembly.Location), udtLeague.strOutputName & "-" & udtTeam(intTeam).strName & ".shl")
    End Function

    ' Runs a form's private routine, with the (sender, e) of a handler when it takes them.
    Private Sub Run(objForm As Form, strName As String)
        ' Only non-public instance methods are searched, so a misspelled or Public name gives
        ' Nothing, and the Invoke below then fails with NullReferenceException.
        Dim objMethod As Reflection.MethodInfo = objForm.GetType().GetMethod(strName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' A routine with no parameters gets Nothing as its argument array, which Invoke accepts; a
        ' handler gets a Nothing sender.
        objMethod.Invoke(objForm, If(objMethod.GetParameters().Length = 0, Nothing, New Object() {Nothing, EventArgs.Empty}))
    End Sub

    ''' <summary>
    ''' Finds the lowest skater index that is in use, on intTeam and has intStatus on day 1; First
    ''' throws InvalidOperationException when the sample has no such skater, so the test fails
    ''' early.
    ''' </summary>
    Private Function TeamSkater(intTeam As Short, intStatus As Short) As Short
        Return Enumerable.Range(1, 10000).First(Function(p) udtPlayer(p).booUse And udtPlayer(p).intTeam = intTeam And udtPlayer(p).intStatus(1) = intStatus)
    End Function

    ''' <summary>
    ''' Same search for goalies, over indices 1 to 1000.
    ''' </summary>
    Private Function TeamGoalie(intTeam As Short, intStatus As Short) As Short
        Return Enumerable.Range(1, 1000).First(Function(g) udtGoaler(g).booUse And udtGoaler(g).intTeam = intTeam And udtGoaler(g).intStatus(1) = intStatus)
    End Function

    <Fact>
    Public Sub SaveToFileWritesTheTeamFileInTheProgramFolderAndSaysWhere()
        LoadSample()
        ' The save handler writes the selected team's file, and the asserts below expect team 1's
        ' file.
        intTeamSelect = 1
        Dim strFile As String = GMFile(1)
        ' Removing any leftover first means File.Exists can only pass if this save wrote the file;
        ' File.Delete does not throw when the file is missing.
        IO.File.Delete(strFile)
        Try
            booWarnMessage = True
            ' One box is expected: the success text, a line break, then the full path ending in
            ' the team's .shl name.
            Dim messages = Answering(Sub() Run(Forms.frmTeam, "cmdSaveToFile_Click"))
            booWarnMessage = False
            Assert.Single(messages)
            Assert.StartsWith("File successfully saved at" & Environment.NewLine, messages(0))
            Assert.EndsWith(udtLeague.strOutputName & "-" & udtTeam(1).strName & ".shl", messages(0))
            Assert.True(IO.File.Exists(strFile))
            ' Saving stamps the team with the program's assembly version; StartsWith allows more
            ' text after it in strClientVersion.
            Assert.StartsWith(GetType(frmTeam).Assembly.GetName().Version.ToString(), udtTeam(1).strClientVersion)
            ' The written file must also pass OpenGMFile's own checks, so the whole round trip is
            ' tested and not only the write.
            Assert.True(OpenGMFile(strFile, 1, False, False))
        Finally
            IO.File.Delete(strFile)
        End Try
    End Sub

    <Fact>
    Public Sub IncompleteTeamIsRefusedWhenTheLeagueForcesCompleteLines()
        LoadSample()
        intTeamSelect = 1
        Dim strFile As String = GMFile(1)
        IO.File.Delete(strFile)
        udtLeague.booOffSeason = False
        udtLeague.booForceCorrectLinesupbeforeSaving = True
        booWarnMessage = True
        Dim messages = Answering(Sub() Run(Forms.frmTeam, "cmdSaveToFile_Click"))
        booWarnMessage = False
        Assert.Single(messages)
        ' The refusal may read "are incomplete" or "is incomplete"; folding the first into the
        ' second lets one EndsWith accept both.
        Assert.EndsWith(" is incomplete! Impossible to save file!", messages(0).Replace(" are incomplete", " is incomplete"))
        ' The Delete above ensures that an older file cannot make this pass.
        Assert.False(IO.File.Exists(strFile))
    End Sub

    <Fact>
    Public Sub LoadFileBringsTheSavedTeamRosterAndLinesBackToTheForms()
        LoadSample()
        intTeamSelect = 1
        ' Status 3 on day 1 is what frmLines lists for the pro team, and booPos(1) makes him a
        ' center for the lblForwardC labels.
        Dim intCenter As Short = Enumerable.Range(1, 10000).First(Function(p) udtPlayer(p).booUse And udtPlayer(p).intTeam = 1 And udtPlayer(p).intStatus(1) = 3 And udtPlayer(p).booPos(1))
        ' Status 1 goalies are the ones the farm lines list, so this one goes in the farm starting
        ' slot.
        Dim intGoalie As Short = TeamGoalie(1, 1)
        Dim strFile As String = GMFile(1)
        Try
            ' These values are set before the save and overwritten after it, so the asserts can
            ' only pass if OpenGMFile restores them from the file.
            udtTeam(1).strMessenger = "Saved messenger"
            udtTeam(1).udtLine(1).intNormalTrio(1, 1) = intCenter
            udtTeam(1).udtFarm.udtLine(1).intStartGoaler = intGoalie
            Run(Forms.frmTeam, "cmdSaveToFile_Click")

            udtTeam(1).strMessenger = "Changed"
            udtTeam(1).udtLine(1).intNormalTrio(1, 1) = 0
            udtTeam(1).udtFarm.udtLine(1).intStartGoaler = 0
            ' Moving the center to status 0 lets the roster check prove that his status came back
            ' from the file as well.
            udtPlayer(intCenter).intStatus(1) = 0
            Assert.True(OpenGMFile(strFile, 1, True, False))
            ' LoadTeamData refreshes frmTeam's controls from udtTeam, and the txtMessenger assert
            ' reads them.
            Run(Forms.frmTeam, "LoadTeamData")
            Assert.Equal("Saved messenger", Forms.frmTeam.txtMessenger.Text)

            Forms.frmRoster.Show()
            ' The roster's status-3 list holds the center again, and the status-0 list, where the
            ' change above put him, does not.
            Assert.Contains(udtPlayer(intCenter).strName, Forms.frmRoster.lstPlayer3.Items.Cast(Of Object).Select(Function(o) o.ToString()))
            Assert.DoesNotContain(udtPlayer(intCenter).strName, Forms.frmRoster.lstPlayer0.Items.Cast(Of Object).Select(Function(o) o.ToString()))

            ' frmLines is filled as its Load does for day 1, pro then farm (its ShowPlayer error box, if any, is answered).
            Dim objLines As frmLines = Nothing
            Dim lblForwardC() As Label = Nothing
            Dim strProCenter As String = ""
            Answering(Sub()
                          objLines = Forms.frmLines
                          lblForwardC = ControlArrayUtils.getControlArrayTab(objLines.TabPage0, "lblForwardC", "")
                          ' Place reads these private fields, so reflection sets the day and the
                          ' pro flag before each pass.
                          GetType(frmLines).GetField("intDay", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objLines, CShort(1))
                          GetType(frmLines).GetField("booPro", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objLines, True)
                          Run(objLines, "Place")
                          ' This is read between the passes because the farm pass repaints the
                          ' same labels, as the lblStartGoaler check after it shows.
                          strProCenter = lblForwardC(1).Text
                          GetType(frmLines).GetField("booPro", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objLines, False)
                          Run(objLines, "Place")
                      End Sub, DialogResult.OK)
            Assert.Equal(udtPlayer(intCenter).strName, strProCenter)
            Assert.Equal(udtGoaler(intGoalie).strName, objLines.lblStartGoaler.Text)
        Finally
            Forms.frmRoster.Close()
            Forms.frmTeam.Close()
            Forms.frmMain.Hide()
            IO.File.Delete(strFile)
        End Try
    End Sub

    <Fact>
    Public Sub AnotherTeamsFileAndADamagedFileAreRefused()
        LoadSample()
        Dim strFile As String = GMFile(1)
        Dim strDamaged As String = IO.Path.GetTempFileName()
        Try
            ' Writes team 1's file directly, without frmTeam or intTeamSelect.
            SaveGMFile(1)
            ' Kept so that Assert.Same can show the refused load stored no other team object in
            ' slot 2.
            Dim udtOtherTeam As TypeTeam = udtTeam(2)
            Dim booOpened As Boolean = True
            booWarnMessage = True
            ' Team 1's file opened as team 2 is refused with exactly this one integrity message.
            Assert.Equal({"File Integrity is incorrect!"}, Answering(Sub() booOpened = OpenGMFile(strFile, 2, True, False)))
            Assert.False(booOpened)
            Assert.Same(udtOtherTeam, udtTeam(2))

            Dim bytFile() As Byte = IO.File.ReadAllBytes(strFile)
            ' Keeps half the bytes plus 5, so a 1000-byte file becomes 1000 \ 2 + 5 = 505 bytes
            ' and ends partway through its data.
            IO.File.WriteAllBytes(strDamaged, bytFile.Take(bytFile.Length \ 2 + 5).ToArray())
            Dim udtTeamBefore As TypeTeam = udtTeam(1)
            booOpened = True
            Dim messages = Answering(Sub() booOpened = OpenGMFile(strDamaged, 1, True, False))
            Assert.False(booOpened)
            ' Only the last message is pinned: the open error naming the damaged path.
            Assert.Equal("Error in opening " & strDamaged & ".", messages.Last())
            Assert.Same(udtTeamBefore, udtTeam(1))
        Finally
            ' Reset here so that a failed assert above does not leave the flag on for later tests.
            booWarnMessage = False
            IO.File.Delete(strFile)
            IO.File.Delete(strDamaged)
        End Try
    End Sub

    <Fact>
    Public Sub EveryDayOfLinesAndStatusesComesBackAndOtherTeamsStayUntouched()
        LoadSample()
        ' intMoved later goes to team 2, and intOtherSkater is on team 2; both check that loading
        ' team 1 leaves other teams alone.
        Dim intSkater As Short = TeamSkater(1, 3)
        Dim intMoved As Short = TeamSkater(1, 1)
        Dim intGoalie As Short = TeamGoalie(1, 3)
        Dim intOtherSkater As Short = TeamSkater(2, 3)
        Dim strFile As String = GMFile(1)
        Dim d As Short
        Try
            ' Each day gets its own values, so a load that mixed up days would fail; for example,
            ' day 5 stores 6 in line C, 7 as farm starter, status 1 for the skater and 2 for the
            ' goalie.
            For d = 0 To 10
                udtTeam(1).udtLine(d).intNormalTrio(1, 1) = d + 1
                udtTeam(1).udtFarm.udtLine(d).intStartGoaler = d + 2
                udtPlayer(intSkater).intStatus(d) = d Mod 4
                udtGoaler(intGoalie).intStatus(d) = (d + 1) Mod 4
            Next d
            udtPlayer(intSkater).intJersey = 17
            udtPlayer(intSkater).booAvailableforTrade = True
            udtGoaler(intGoalie).booProtected = True
            udtTeam(1).intWaiverSend(1) = intSkater
            SaveGMFile(1)

            ' Every saved value is overwritten, so the asserts after the load can only pass from
            ' the file.
            For d = 0 To 10
                udtTeam(1).udtLine(d).intNormalTrio(1, 1) = 0
                udtTeam(1).udtFarm.udtLine(d).intStartGoaler = 0
                udtPlayer(intSkater).intStatus(d) = 3
                udtGoaler(intGoalie).intStatus(d) = 3
            Next d
            udtPlayer(intSkater).intJersey = 0
            udtPlayer(intSkater).booAvailableforTrade = False
            udtGoaler(intGoalie).booProtected = False
            udtPlayer(intSkater).intSuspension = 0
            ' After the save this skater leaves for team 2 with status 3, and the load is expected
            ' to keep that status.
            udtPlayer(intMoved).intTeam = 2
            udtPlayer(intMoved).intStatus(1) = 3
            udtPlayer(intOtherSkater).intStatus(1) = 0
            udtTeam(2).udtLine(1).intNormalTrio(1, 1) = intOtherSkater
            ' Taken after the changes, so Assert.Same checks that the load kept team 2's object.
            Dim udtOtherTeam As TypeTeam = udtTeam(2)

            Assert.True(OpenGMFile(strFile, 1, False, False))
            For d = 0 To 10
                Assert.Equal(d + 1, udtTeam(1).udtLine(d).intNormalTrio(1, 1))
                Assert.Equal(d + 2, udtTeam(1).udtFarm.udtLine(d).intStartGoaler)
                Assert.Equal(d Mod 4, udtPlayer(intSkater).intStatus(d))
                Assert.Equal((d + 1) Mod 4, udtGoaler(intGoalie).intStatus(d))
            Next d
            Assert.Equal(17, udtPlayer(intSkater).intJersey)
            Assert.True(udtPlayer(intSkater).booAvailableforTrade)
            Assert.True(udtGoaler(intGoalie).booProtected)
            ' The load leaves 99 in the skater's intSuspension, in place of the 0 set after the
            ' save.
            Assert.Equal(99, udtPlayer(intSkater).intSuspension)
            Assert.Equal(3, udtPlayer(intMoved).intStatus(1))
            Assert.Equal(0, udtPlayer(intOtherSkater).intStatus(1))
            Assert.Same(udtOtherTeam, udtTeam(2))
            Assert.Equal(intOtherSkater, udtTeam(2).udtLine(1).intNormalTrio(1, 1))
        Finally
            IO.File.Delete(strFile)
        End Try
    End Sub

    <Fact>
    Public Sub FilesWithoutBothMarkersOrOfAnotherLeagueAreRefused()
        LoadSample()
        Dim strFile As String = GMFile(1)
        Dim strTemp As String = IO.Path.GetTempFileName()
        Dim strNoEnd As String = IO.Path.GetTempFileName()
        Try
            ' The hand-built file starts with the GM line start marker but ends with
            ' ConStrClientFileVersionEndV21, and the loop below expects it refused with the
            ' integrity message.
            Dim objStream As New IO.FileStream(strTemp, IO.FileMode.Create)
            Dim objFormatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            objFormatter.Serialize(objStream, ConStrClientGMLineFileVersionStart)
            objFormatter.Serialize(objStream, udtLeague.strName)
            objFormatter.Serialize(objStream, udtTeam(1))
            objFormatter.Serialize(objStream, udtPlayerStatus)
            objFormatter.Serialize(objStream, ConStrClientFileVersionEndV21)
            objStream.Close()
            ' EncryptFile must return True here, or the refusal below would prove nothing.
            Assert.True(EncryptFile(strTemp, strNoEnd, strClientKeyPassword, strClientIVPassword, CryptoAction.ActionEncrypt, ZipAction.ActionZip, True))
            SaveGMFile(1)
            Dim udtTeamBefore As TypeTeam = udtTeam(1)
            booWarnMessage = True
            ' SampleFile and the hand-built file are each refused with only the integrity message
            ' and a False result.
            For Each strRefused As String In {SampleFile, strNoEnd}
                Dim booOpened As Boolean = True
                Assert.Equal({"File Integrity is incorrect!"}, Answering(Sub() booOpened = OpenGMFile(strRefused, 1, True, False)))
                Assert.False(booOpened)
            Next
            ' The file saved above names the old league, so after the rename OpenGMFile returns
            ' False with no message at all.
            udtLeague.strName = "Another League"
            Assert.Empty(Answering(Sub() Assert.False(OpenGMFile(strFile, 1, False, False))))
            ' None of these refusals stored a new team 1 object.
            Assert.Same(udtTeamBefore, udtTeam(1))
        Finally
            booWarnMessage = False
            IO.File.Delete(strFile)
            IO.File.Delete(strTemp)
            IO.File.Delete(strNoEnd)
        End Try
    End Sub

    <Fact>
    Public Sub LoadFileBringsBackTheTeamsWaiverClaims()
        ' frmMain is shown and DoEvents run before LoadSample; the final check opens frmWaiver
        ' through frmMain's mnuWaiver.
        Forms.frmMain.Show()
        Application.DoEvents()
        LoadSample()
        intTeamSelect = 6
        Dim strFile As String = GMFile(6)
        Try
            ' And, not AndAlso, so both claims for team 6 are made even when the first returns
            ' False.
            Assert.True(WaiverShowInterest(1, 6, False) And WaiverShowInterest(2, 6, False))
            Run(Forms.frmTeam, "cmdSaveToFile_Click")
            ' Reloading the sample drops the claims held in memory, so only the file saved just
            ' before can bring them back.
            LoadSample()
            Assert.True(OpenGMFile(strFile, 6, True, False))
            Forms.frmMain.mnuWaiver.PerformClick()
            ' Both claims appear as waiver entries that end with the claimed-by text for team 6.
            Assert.Equal(2, Forms.frmWaiver.lstWaiver.Items.Cast(Of ListBoxClass).Count(Function(o) o.strName.EndsWith(" / Claimed by Silver Flats Drifters")))
        Finally
            Forms.frmWaiver.Close()
            Forms.frmTeam.Close()
            Forms.frmMain.Hide()
            IO.File.Delete(strFile)
        End Try
    End Sub
End Class
