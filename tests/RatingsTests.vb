Imports System.Reflection

''' <summary>
''' The ratings outputs (CSV and .str), the rating pack creation form and its CSV importers, and the
''' main window's About, file type and league download items.
''' </summary>
Public Class RatingsTests
    ''' <summary>
    ''' Folder of the assembly holding frmMain; the tests expect both CSV outputs, the .str pack and
    ''' CsvInput.log to land here rather than in a temp folder.
    ''' </summary>
    Private Shared ReadOnly strAppFolder As String = IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
    ''' <summary>
    ''' Tests delete this log just before an import, so every line read back from it comes from that
    ''' one import.
    ''' </summary>
    Private Shared ReadOnly strLog As String = IO.Path.Combine(strAppFolder, "CsvInput.log")
    ''' <summary>
    ''' Sixteen stat headers; with the twelve fixed columns they make the 28 fields that every
    ''' ratings CSV row is checked for.
    ''' </summary>
    Private Const ConStrStats As String = "Stats 1,Stats 2,Stats 3,Stats 4,Stats 5,Stats 6,Stats 7,Stats 8,Stats 9,Stats 10,Stats 11,Stats 12,Stats 13,Stats 14,Stats 15,Stats 16"

    ''' <summary>
    ''' Each call makes a fresh temp file with one CSV row per argument and returns its path; the
    ''' file is not removed afterwards.
    ''' </summary>
    Private Shared Function WriteCsv(ParamArray strLines() As String) As String
        Dim strFile As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(strFile, strLines)
        Return strFile
    End Function

    ''' <summary>
    ''' Slot 0 of the import array is skipped, since the imports fill slots from 1. Unused slots are
    ''' dropped and slot order is kept, so a name list compared with it also checks the order the
    ''' rows were imported in.
    ''' </summary>
    Private Shared Function UsedPlayerImports() As List(Of TypePlayerImport)
        Return udtPlayerImport.Skip(1).Where(Function(p) p.booUse).ToList()
    End Function

    ''' <summary>
    ''' Calls a private instance handler by name through reflection, with a Nothing sender and empty
    ''' arguments. If the handler is renamed, GetMethod returns Nothing and the call fails before
    ''' the handler runs.
    ''' </summary>
    Private Shared Sub CallHandler(objForm As Form, strName As String)
        objForm.GetType().GetMethod(strName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(objForm, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>Serves the given league file as /sample.stc on 127.0.0.1 (any other path is not found).</summary>
    Private Shared Function StartServer(bytFile() As Byte) As Net.HttpListener
        ' Port 0 lets the system pick a free loopback port. The port is read and released, then
        ' handed to the HttpListener.
        Dim objPort As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        objPort.Start()
        Dim intPort As Integer = CType(objPort.LocalEndpoint, Net.IPEndPoint).Port
        objPort.Stop()
        Dim objServer As New Net.HttpListener
        ' HttpListener prefixes must end in "/"; the tests trim it off again to get the league's
        ' website base.
        objServer.Prefixes.Add("http://127.0.0.1:" & intPort & "/")
        objServer.Start()
        ' Requests are served one at a time on a background task. Once the listener is stopped,
        ' GetContext throws, and the empty Catch ends the loop quietly.
        Threading.Tasks.Task.Run(
            Sub()
                Try
                    Do
                        Dim objContext = objServer.GetContext()
                        ' Only the exact path /sample.stc gets the bytes. Anything else is a 404,
                        ' which the "/missing" download case relies on to produce its failure
                        ' message.
                        If objContext.Request.Url.AbsolutePath = "/sample.stc" Then
                            objContext.Response.OutputStream.Write(bytFile, 0, bytFile.Length)
                        Else
                            objContext.Response.StatusCode = 404
                        End If
                        ' Closing the response ends it; without this the client would keep waiting
                        ' for the body.
                        objContext.Response.Close()
                    Loop
                Catch
                End Try
            End Sub)
        Return objServer
    End Function

    ''' <summary>Writes the sample league with the given settings added (later settings win).</summary>
    Private Shared Function WriteLeague(ParamArray strSettings() As String) As String
        Dim strDescription As String = IO.Path.GetTempFileName()
        ' A second temp name gets ".stc" appended, so the written league file has the extension
        ' the client opens.
        Dim strFile As String = IO.Path.GetTempFileName() & ".stc"
        ' The stub description sits four folders above the test base directory. The extra settings
        ' are appended after its lines, which is why a repeated setting takes the later value.
        IO.File.WriteAllLines(strDescription, IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "sample-league.txt")).Concat(strSettings))
        ' A nonzero exit code from the league writer fails the test here, before any use of the
        ' file.
        Assert.Equal(0, LeagueWriter.Program.Main({strDescription, strFile}))
        Return strFile
    End Function

    <Fact>
    Public Sub OutputRatingsCsvWritesPlayersAndCoachesInTheApplicationFolder()
        LoadSample()
        ' The only message expected is the confirmation question, so the output itself must raise
        ' no further prompt.
        Dim messages = Answering(Sub() CallHandler(Forms.frmMain, "mnuOutputRatingsCSV_Click"))
        Assert.Equal({"Are you sure you want to output a Rating CSV file of your league?"}, messages)

        ' Both output names are the league file's base name "sample" plus a suffix.
        Dim strPlayers() As String = IO.File.ReadAllLines(IO.Path.Combine(strAppFolder, "sample-PlayersRatings.csv"))
        Dim strCoaches() As String = IO.File.ReadAllLines(IO.Path.Combine(strAppFolder, "sample-CoachesRatings.csv"))
        Assert.Equal("Name,Position,Country,Rookie,Year,Month,Day,Weight,Height,Contract,Salary,UrlLink," & ConStrStats, strPlayers(0))
        ' Take(10000) and Take(1000) limit the count to skater slots 1 to 10000 and goalie slots 1
        ' to 1000, the same ranges the pack test loops over.
        Dim intSkaters As Integer = udtPlayer.Skip(1).Take(10000).Count(Function(p) p.booUse)
        Dim intGoalies As Integer = udtGoaler.Skip(1).Take(1000).Count(Function(g) g.booUse)
        ' One header row, then one row per used skater and per used goalie; coaches go to their
        ' own file.
        Assert.Equal(1 + intSkaters + intGoalies, strPlayers.Length)
        ' Every row, header included, has exactly 28 comma-separated fields, so no written field
        ' may itself contain a comma.
        Assert.All(strPlayers, Sub(l) Assert.Equal(28, l.Split(","c).Length))
        ' A center who also plays left wing is 4 + 1; a goalie row is 16 and ends with the two pad stats.
        Dim strOtto() As String = strPlayers.First(Function(l) l.StartsWith("Otto Brandvold,")).Split(","c)
        ' Skip(1).Take(3) picks Position, Country and Rookie.
        Assert.Equal({"5", "NOR", "N"}, strOtto.Skip(1).Take(3))
        ' Field 10 is the Salary column, counting Name as field 0.
        Assert.Equal("900000", strOtto(10))
        ' Position 16 marks a goalie row.
        Assert.EndsWith(",0,0", strPlayers.First(Function(l) l.StartsWith("Wes Calloway,16,CAN,")))
        ' One header row plus one row per used coach in slots 1 to 500.
        Assert.Equal(1 + udtCoach.Skip(1).Take(500).Count(Function(c) c.booUse), strCoaches.Length)
        ' A coach row is Name, Country, Age, Contract, Salary and then seven ratings, matching the
        ' coach import header.
        Assert.Contains("Frank Ulrich,GER,63,0,1000000,71,68,70,69,88,74,45", strCoaches)
    End Sub

    <Fact>
    Public Sub OutputRatingsStrMakesAPackThatReadsBackAsTheLeague()
        LoadSample()
        Dim strPack As String = IO.Path.Combine(strAppFolder, "sample.str")
        ' The old pack is removed first, so whatever OpenUtilityFile reads can only come from this
        ' output.
        IO.File.Delete(strPack)
        Dim messages = Answering(Sub() CallHandler(Forms.frmMain, "mnuOutputRatingsSTR_Click"))
        Assert.Equal({"Are you sure you want to output a Rating STR file of your league?"}, messages)
        ' The STR output leaves no players CSV behind, and afterwards import slot 1 is unused, so
        ' the import arrays are left empty.
        Assert.False(IO.File.Exists(IO.Path.Combine(strAppFolder, "sample-PlayersRatings.csv")))
        Assert.False(udtPlayerImport(1).booUse)

        ' Opening the pack fills the import arrays, which are then compared field by field with
        ' the league.
        OpenUtilityFile(strPack)
        Assert.Equal("Based on Lorne Valley Hockey League league rating", udtRatingCreator.strComment)
        Dim lstImport = UsedPlayerImports()
        Assert.Equal(udtPlayer.Skip(1).Take(10000).Count(Function(p) p.booUse) + udtGoaler.Skip(1).Take(1000).Count(Function(g) g.booUse), lstImport.Count)
        For intPlayer As Integer = 1 To 10000
            If udtPlayer(intPlayer).booUse Then
                Dim p = udtPlayer(intPlayer)
                Dim i = lstImport.Single(Function(x) x.strName = p.strName)
                ' Position is a bit sum: booPos(2) gives 1, booPos(3) gives 2, booPos(1) gives 4
                ' and booPos(4) gives 8. A skater with booPos(1) and booPos(4) is 4 + 8 = 12.
                ' Goalies use 16, outside the 1 to 15 skater range.
                Assert.Equal(If(p.booPos(2), 1, 0) + If(p.booPos(3), 2, 0) + If(p.booPos(1), 4, 0) + If(p.booPos(4), 8, 0), CInt(i.intPos))
                ' Only the date part of the birth date and salary slot 1 are compared.
                Assert.Equal({p.strCountry, p.intAgeDate.Date.ToString(), CStr(p.intWeight), CStr(p.intHeight), CStr(p.intContract), CStr(p.lngSalary(1)), p.strURLLink, CStr(p.booRookie)},
                             {i.strCountry, i.intAgeDate.ToString(), CStr(i.intWeight), CStr(i.intHeight), CStr(i.intContract), CStr(i.lngSalary), i.strURLLink, CStr(i.booRookie)})
                For intStat As Short = 1 To 16
                    ' Each league stat is compared after CShort, so the pack holds whole numbers
                    ' in Short range.
                    Assert.Equal(CSng(CShort(p.intStats(intStat))), i.intStats(intStat))
                Next
            End If
        Next
        For intGoalie As Integer = 1 To 1000
            If udtGoaler(intGoalie).booUse Then
                Dim g = udtGoaler(intGoalie)
                Dim i = lstImport.Single(Function(x) x.strName = g.strName)
                ' Goalie rows are checked for position 16 and a salary of 0, along with stat 14.
                Assert.Equal({"16", g.strCountry, g.intAgeDate.Date.ToString(), CStr(g.intWeight), "0", CStr(CShort(g.intStats(14)))},
                             {CStr(i.intPos), i.strCountry, i.intAgeDate.ToString(), CStr(i.intWeight), CStr(i.lngSalary), CStr(i.intStats(14))})
            End If
        Next
        For intCoach As Integer = 1 To 500
            If udtCoach(intCoach).booUse Then
                Dim c = udtCoach(intCoach)
                ' Single fails if a coach name appears twice among the used slots.
                Dim i = udtCoachImport.Skip(1).Single(Function(x) x.booUse AndAlso x.strName = c.strName)
                Assert.Equal({c.strCountry, CStr(c.intAge), CStr(c.intContract), CStr(c.lngSalary), CStr(c.intStats(1)), CStr(c.intStats(7))},
                             {i.strCountry, CStr(i.intAge), CStr(i.intContract), CStr(i.lngSalary), CStr(i.intStats(1)), CStr(i.intStats(7))})
            End If
        Next
        ' Clearing the import arrays keeps later tests from seeing this pack's rows.
        ResetUtilityArray()
    End Sub

    <Fact>
    Public Sub PlayerImportV2KeepsGoodRowsAndLogsBadRowsAndDuplicates()
        LoadSample()
        ' The reset makes the imported rows land from slot 1, which the With blocks below index
        ' directly.
        ResetUtilityArray()
        ' The leading comma lets this be appended after a column that is filled, or after an empty
        ' UrlLink. The last stat of 150 is stored as 100.
        Dim strStats As String = ",70,71,72,73,74,75,76,77,78,79,80,81,82,83,84,150"
        Dim strFile As String = WriteCsv("Name,Position,Country,Rookie,Year,Month,Day,Weight,Height,Contract,Salary,UrlLink," & ConStrStats,
                                         "Ann Skater,6,CAN,Y,1998,2,28,190,72,3,1500000,http://example.org/ann" & strStats,
                                         "Bob Keeper,16,SWE,N,1990,12,1,180,74,2,C,,60,61,62,63,64,65,66,67,68,69,70,71,72,73,0,0",
                                         "ANN SKATER,4,USA,N,1999,1,1,180,70,1,500000," & strStats,
                                         "Carl Zero,0,CAN,N,1999,1,1,180,70,1,500000," & strStats,
                                         "Dan Big,17,CAN,N,1999,1,1,180,70,1,500000," & strStats,
                                         "Eve 2,4,CAN,N,1999,1,1,180,70,1,500000," & strStats,
                                         "Fay Date,4,CAN,N,1999,2,30,180,70,1,500000," & strStats,
                                         "Gus Pay,8,CAN,N,1999,1,1,180,70,1,C," & strStats,
                                         "Hal Last,1,FIN,N,2001,7,4,185,71,1,750000," & strStats)
        IO.File.Delete(strLog)
        ' The flag is on only around the import; the summary warning is expected among the
        ' messages while it is on.
        booWarnMessage = True
        Dim messages = Answering(Sub() AddPlayerToRatingV2(strFile))
        booWarnMessage = False

        Assert.Equal({"6 Player(s) on 9 were not imported correctly!" & Environment.NewLine & "Please review the log at" & Environment.NewLine & strAppFolder & "\CsvInput.log"}, messages)
        ' Skip(1) leaves out the log's first line, which is not asserted.
        Dim strLogLines() As String = IO.File.ReadAllLines(strLog)
        ' The duplicate check ignores case, so the log names the later spelling. The duplicate
        ' carries no line number, and its row never reaches the validation checks.
        Assert.Equal({"You have 2 Players with the name ANN SKATER",
                      "Line # 5 of Players CSV file was not imported. Position field didn't pass the validation test.",
                      "Line # 6 of Players CSV file was not imported. Position field didn't pass the validation test.",
                      "Line # 7 of Players CSV file was not imported. Name field didn't pass the validation test.",
                      "Line # 8 of Players CSV file was not imported. Birth Date field didn't pass the validation test.",
                      "Line # 9 of Players CSV file was not imported. Salary field didn't pass the validation test.",
                      "6 Player(s) on 9 were not imported correctly!"}, strLogLines.Skip(1))
        ' The first spelling of a name is kept and its later duplicate is dropped; rejected rows
        ' take no slot.
        Assert.Equal({"Ann Skater", "Bob Keeper", "Hal Last"}, UsedPlayerImports().Select(Function(p) p.strName))
        With udtPlayerImport(1)
            ' 28 February 1998 is a real date, so it passes where 30 February fails. Rookie "Y"
            ' reads as True, and stat 16 is capped from 150 to 100.
            Assert.Equal({"6", "CAN", "True", "1998-02-28", "190", "72", "3", "1500000", "http://example.org/ann", "70", "100"},
                         {CStr(.intPos), .strCountry, CStr(.booRookie), .intAgeDate.ToString("yyyy-MM-dd"), CStr(.intWeight), CStr(.intHeight), CStr(.intContract), CStr(.lngSalary), .strURLLink, CStr(.intStats(1)), CStr(.intStats(16))})
        End With
        ' The goalie row holds the skater position in the Salary column: it is no salary.
        With udtPlayerImport(2)
            ' A goalie row accepts "C" in the Salary column, which a skater row rejects, and
            ' stores 0. Its empty UrlLink stays empty, and the two pad stats are kept as 0.
            Assert.Equal({"16", "False", "0", "", "60", "73", "0"}, {CStr(.intPos), CStr(.booRookie), CStr(.lngSalary), .strURLLink, CStr(.intStats(1)), CStr(.intStats(14)), CStr(.intStats(15))})
        End With
        ResetUtilityArray()
    End Sub

    <Fact>
    Public Sub PlayerImportV1ReadsTheLayoutWithoutUrlLinkIntoTheNextFreeSlots()
        LoadSample()
        ResetUtilityArray()
        ' This first import fills slot 1, so the V1 import that follows has to find the next free
        ' slots.
        AddPlayerToRatingV2(WriteCsv("Name,Position,Country,Rookie,Year,Month,Day,Weight,Height,Contract,Salary,UrlLink," & ConStrStats,
                                     "Ivy Old,2,CAN,N,1995,5,5,170,69,1,600000,," & String.Join(",", Enumerable.Repeat("50", 16))), False)
        ' The log is cleared after the V2 import, so the duplicate line asserted below comes from
        ' the V1 import.
        IO.File.Delete(strLog)
        ' Without a UrlLink column a V1 row has 27 fields: 11 fixed plus 16 stats.
        AddPlayerToRatingV1(WriteCsv("Name,Position,Country,Rookie,Year,Month,Day,Weight,Height,Contract,Salary," & ConStrStats,
                                     "Jon New,12,USA,Y,2003,11,9,200,75,2,950000,41,42,43,44,45,46,47,48,49,50,51,52,53,54,55,56",
                                     "ivy old,2,CAN,N,1995,5,5,170,69,1,600000," & String.Join(",", Enumerable.Repeat("50", 16)),
                                     "Kai Net,16,FIN,N,1997,3,3,175,73,1,,61,62,63,64,65,66,67,68,69,70,71,72,73,74,0,0"))

        ' "ivy old" is matched against the V2 row despite the different case and is dropped. Jon
        ' New and Kai Net fill slots 2 and 3.
        Assert.Equal({"Ivy Old", "Jon New", "Kai Net"}, UsedPlayerImports().Select(Function(p) p.strName))
        With udtPlayerImport(2)
            ' V1 rows have no link column, so the URL stays empty. Position 12 is the 4 + 8 bit
            ' sum.
            Assert.Equal({"12", "True", "2003-11-09", "950000", "", "41", "56"}, {CStr(.intPos), CStr(.booRookie), .intAgeDate.ToString("yyyy-MM-dd"), CStr(.lngSalary), .strURLLink, CStr(.intStats(1)), CStr(.intStats(16))})
        End With
        ' A V1 goalie row with an empty salary is still accepted.
        Assert.Equal({"16", "61", "74"}, {CStr(udtPlayerImport(3).intPos), CStr(udtPlayerImport(3).intStats(1)), CStr(udtPlayerImport(3).intStats(14))})
        Assert.Contains("You have 2 Players with the name ivy old", IO.File.ReadAllLines(strLog))
        ResetUtilityArray()
    End Sub

    <Fact>
    Public Sub CoachImportClampsRangesAndSkipsBadRowsAndDuplicates()
        LoadSample()
        ResetUtilityArray()
        Dim strFile As String = WriteCsv("Name,Country,Age,Contract,Salary,Physical,Defense,Offense,Discpline,Exp,Lead,Potential",
                                         "Jo Coach,CANADA,120,2,900000,0,50,60,70,80,90,150",
                                         "JO COACH,USA,40,1,500000,50,50,50,50,50,50,50",
                                         "Kim Bad,USA,4x,1,500000,50,50,50,50,50,50,50",
                                         "Lee Fine,USA,45,3,450000,61,62,63,64,65,66,67")
        IO.File.Delete(strLog)
        booWarnMessage = True
        Dim messages = Answering(Sub() AddCoachToRating(strFile))
        booWarnMessage = False

        Assert.StartsWith("2 Coach(es) on 4 were not imported correctly!", messages.Single())
        Assert.Equal({"You have 2 Coaches with the name JO COACH", "Line # 4 of Coaches CSV file was not imported. Age field didn't pass the validation test."}, IO.File.ReadAllLines(strLog).Skip(1).Take(2))
        With udtCoachImport(1)
            Assert.Equal({"Jo Coach", "CAN", "99", "2", "900000", "1", "50", "99"}, {.strName, .strCountry, CStr(.intAge), CStr(.intContract), CStr(.lngSalary), CStr(.intStats(1)), CStr(.intStats(2)), CStr(.intStats(7))})
        End With
        Assert.Equal({"Lee Fine", "USA", "45", "67"}, {udtCoachImport(2).strName, udtCoachImport(2).strCountry, CStr(udtCoachImport(2).intAge), CStr(udtCoachImport(2).intStats(7))})
        ' Only two coaches are kept, so slot 3 stays unused.
        Assert.False(udtCoachImport(3).booUse)
        ResetUtilityArray()
    End Sub

    <Fact>
    Public Sub RatingPackCreationImportsSavesErasesAndClosesBackToTheMainWindow()
        LoadSample()
        Forms.frmMain.Show()
        ' The menu item opens the utility form and hides the main window, as the two assertions
        ' check.
        Forms.frmMain.mnuRatingCreation.PerformClick()
        Dim frmUtility As UtilityFrmMain = Forms.UtilityFrmMain
        Try
            Assert.True(frmUtility.Visible)
            Assert.False(Forms.frmMain.Visible)

            ' The save warns of every part not loaded, and a No leaves it there.
            booWarnMessage = True
            ' Answering No to the save question leaves the pack unsaved. The three warnings come
            ' first, one per empty import, and the question comes last.
            Dim messages = Answering(Sub() frmUtility.cmdSave.PerformClick(), DialogResult.No)
            booWarnMessage = False
            Assert.Equal({"You did not load any players CSV ratings files. Your rating file will not include players.",
                          "You did not load any coaches CSV ratings files. Your rating file will not include coaches.",
                          "You have not load any referees CSV ratings files. Your rating file will not include referees and linesman.",
                          "Are you sure you want to save your rating file?"}, messages)

            IO.File.Delete(strLog)
            ' "ref one" is a case-blind duplicate. "Yes" is rejected because only single letters
            ' pass, while lowercase "n" and "y" are accepted. The rejected rows take no slot, so
            ' Ref Three ends in slot 2.
            AddRefereeToRating(WriteCsv("Name,Referee,Linesmen", "Ref One,Y,N", "ref one,N,Y", "Ref Two,Yes,N", "Ref Three,n,y"))
            Assert.Equal({"Ref One|True|False", "Ref Three|False|True"}, udtRefereeImport.Skip(1).Where(Function(r) r.booUse).Select(Function(r) r.strName & "|" & r.booReferee & "|" & r.booLinesman))
            Assert.Contains("Line # 4 of Referees CSV file was not imported. Referee field didn't pass the validation test.", IO.File.ReadAllLines(strLog))
            AddCoachToRating(WriteCsv("Name,Country,Age,Contract,Salary,Physical,Defense,Offense,Discpline,Exp,Lead,Potential", "Mo Bench,CAN,50,1,400000,60,60,60,60,60,60,60"))

            frmUtility.txtCreatorName.Text = "Pat Maker"
            ' The text is set and then the Leave handler is called by name; the creator name and
            ' comment come back below through udtRatingCreator read from the saved pack.
            CallHandler(frmUtility, "txtCreatorName_Leave")
            frmUtility.txtComment.Text = "Test pack"
            CallHandler(frmUtility, "txtComment_Leave")
            Dim strPack As String = IO.Path.GetTempFileName()
            ' SaveRatingFile is called directly, skipping cmdSave's warnings and confirmation.
            SaveRatingFile(strPack)
            ' Resetting before reopening proves the names asserted next were read from the file.
            ResetUtilityArray()
            OpenUtilityFile(strPack)
            Assert.Equal({"Pat Maker", "Test pack", "Mo Bench", "Ref Three"}, {udtRatingCreator.strCreatorName, udtRatingCreator.strComment, udtCoachImport(1).strName, udtRefereeImport(2).strName})

            ' The erase clears both the coach and referee imports and then disables its own
            ' button.
            CallHandler(frmUtility, "cmdEraseAllImport_Click")
            Assert.False(udtCoachImport(1).booUse Or udtRefereeImport(1).booUse)
            Assert.False(frmUtility.cmdEraseAllImport.Enabled)

            frmUtility.cmdExit.PerformClick()
            Assert.False(frmUtility.Visible)
            Assert.True(Forms.frmMain.Visible)
        Finally
            booWarnMessage = False
            frmUtility.Close()
            Forms.frmMain.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndReturnsToTheMainWindow()
        LoadSample()
        Forms.frmMain.Show()
        ' While the About box is shown the main window is hidden; OK brings it back.
        Forms.frmMain.mnuAbout.PerformClick()
        Try
            Assert.True(Forms.frmAboutBox.Visible)
            Assert.False(Forms.frmMain.Visible)
            Assert.Equal(LorneDor.My.MyProject.Application.Info.ProductName, Forms.frmAboutBox.LabelProductName.Text)
            Forms.frmAboutBox.OKButton.PerformClick()
            Assert.True(Forms.frmMain.Visible)
        Finally
            Forms.frmMain.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub AssociateFileTypeWritesTheStcKeys()
        LoadSample()
        Dim messages = Answering(Sub() CallHandler(Forms.frmMain, "mnuAssociatedFileType_Click"))
        Assert.Equal({"Are you sure you want to associate the STC file type to the STHS-Client?"}, messages)
        ' This reads the machine's real registry under ClassesRoot, where the handler wrote its
        ' keys.
        Assert.Equal("STC", Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(".STC").GetValue(""))
        ' The open command is the executable path followed by " ""%l"" ", with a trailing space.
        Assert.Equal(Application.ExecutablePath & " ""%l"" ", Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("STC\shell\open\command").GetValue(""))
    End Sub

    <Fact>
    Public Sub TooOldLeagueFileOffersTheDownloadAndReopensTheNewFile()
        LoadSample()
        ' The server hands out the unchanged sample league, so after the download the local file
        ' must equal it byte for byte.
        Dim objServer = StartServer(IO.File.ReadAllBytes(SampleFile))
        Try
            ' The league's download address is this base plus "/sample.stc", as the success
            ' message shows.
            Dim strWebsite As String = objServer.Prefixes.First().TrimEnd("/"c)
            ' A maximum file age of 0 makes the newly written league count as too old as soon as
            ' it is opened.
            Dim strFile As String = WriteLeague("set|strWebsite|" & strWebsite, "set|intMaximumSTSFileAge|0")
            Dim booOpened As Boolean
            ' The download offer is asserted among the messages with this flag set.
            booDownloadClientFileAvailable = True
            booWarnMessage = True
            Dim messages = Answering(Sub() booOpened = OpenClientFile(strFile, True))
            booWarnMessage = False

            Assert.True(booOpened)
            ' Four messages in order: the age warning, the download question, the download success
            ' and the reopen of the same path.
            Assert.Equal({"Your league file " & strFile & " is too old!",
                          "Do you want to try to download the latest league file?",
                          "File Download of " & strWebsite & "/sample.stc was done successfully.",
                          "Successfully reopen file " & strFile}, messages)
            ' The download overwrote the opened file in place.
            Assert.Equal(IO.File.ReadAllBytes(SampleFile), IO.File.ReadAllBytes(strFile))
            ' The value 99 comes from the downloaded sample file and not from the age-0 league, so
            ' the league in memory is the reopened download.
            Assert.Equal(99, udtLeague.intMaximumSTSFileAge)
        Finally
            booWarnMessage = False
            objServer.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub DownloadLatestLeagueFileReplacesTheLastLoadedLeagueOrSaysItFailed()
        Dim strLocal As String = IO.Path.GetTempFileName() & ".stc"
        IO.File.Copy(SampleFile, strLocal)
        ' The served league differs from the sample only in its name, which shows after the reopen
        ' that the new file was loaded.
        Dim strNewFile As String = WriteLeague("set|strName|Lorne Valley Hockey League Renewed")
        Dim objServer = StartServer(IO.File.ReadAllBytes(strNewFile))
        ' The current value is saved so the Finally block can put it back in the registry.
        Dim strLastLoad As String = ReadRegistryClient("LastLoadLeague")
        Try
            LoadSample()
            Assert.True(OpenClientFile(strLocal, False))
            ' The menu item replaces the league recorded here, so this must point at the
            ' disposable local copy.
            WriteRegistryClient("LastLoadLeague", strLocal)
            Dim strWebsite As String = objServer.Prefixes.First().TrimEnd("/"c)
            ' The website is changed in memory only; the local file still holds the sample's own
            ' setting.
            udtLeague.strWebsite = strWebsite
            booWarnMessage = True
            Dim messages = Answering(Sub() CallHandler(Forms.frmMain, "mnuDownloadLatestLeagueFileToolStripMenuItem_Click"))
            Assert.Equal({"Do you want to try to download the latest league file?",
                          "File Download of " & strWebsite & "/sample.stc was done successfully.",
                          "Successfully reopen file " & strLocal}, messages)
            Assert.Equal(IO.File.ReadAllBytes(strNewFile), IO.File.ReadAllBytes(strLocal))
            Assert.Equal("Lorne Valley Hockey League Renewed", udtLeague.strName)

            ' "/missing/sample.stc" gets a 404 from the server, which gives the failure message
            ' and leaves the local file as the last download.
            udtLeague.strWebsite = strWebsite & "/missing"
            messages = Answering(Sub() CallHandler(Forms.frmMain, "mnuDownloadLatestLeagueFileToolStripMenuItem_Click"))
            Assert.Equal({"Do you want to try to download the latest league file?",
                          "Download Latest League File (" & strWebsite & "/missing/sample.stc) Failed."}, messages)
            Assert.Equal(IO.File.ReadAllBytes(strNewFile), IO.File.ReadAllBytes(strLocal))
        Finally
            booWarnMessage = False
            objServer.Stop()
            WriteRegistryClient("LastLoadLeague", strLastLoad)
        End Try
    End Sub

    <Fact>
    Public Sub DefenseOnlySkaterIsRatedWithTheDefenseWeights()
        LoadSample()
        ' The first used skater whose only position flag is booPos(4).
        Dim intPlayer As Short = Enumerable.Range(1, 10000).First(Function(p) udtPlayer(p).booUse AndAlso udtPlayer(p).booPos(4) AndAlso Not (udtPlayer(p).booPos(1) Or udtPlayer(p).booPos(2) Or udtPlayer(p).booPos(3)))
        ' Row 1 when the average of stats 11 and 10 is at least stat 12, else row 2. The / gives a
        ' Double, so with 70 and 61 the average 65.5 beats 65 and gives row 1, while 64 and 65
        ' give 64.5 against 65 and row 2. The weight used, at column 12 of that row, must be
        ' nonzero.
        Dim intRow As Short = If((udtPlayer(intPlayer).intStats(11) + udtPlayer(intPlayer).intStats(10)) / 2 >= udtPlayer(intPlayer).intStats(12), 1, 2)
        Assert.NotEqual(0, udtLeague.intOverall(intRow, 12))
        Assert.True(Overall(intPlayer) > 0)
    End Sub
End Class
