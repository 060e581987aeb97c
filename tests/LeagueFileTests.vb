''' <summary>
''' Checks OpenClientFile's two refusals, a missing path and a plain text file, through its False
''' result and the messages Answering returns. It then checks that the loaded sample fills frmMain's
''' six division labels and lists, with each used team in its own division.
''' </summary>
Public Class LeagueFileTests
    <Fact>
    Public Sub MissingLeagueFileIsRefusedWithAMessage()
        Dim opened As Boolean = True
        ' For a missing file the only message is the path followed by "does not exist".
        Dim messages = Answering(Sub() opened = OpenClientFile("/nonexistent/league.stc", True))
        Assert.False(opened)
        Assert.Equal({"/nonexistent/league.stc does not exist"}, messages)
    End Sub

    <Fact>
    Public Sub FileThatIsNotALeagueFileIsRefusedWithAMessage()
        Dim strFile As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(strFile, "This is not a league file.")
        Dim opened As Boolean = True
        booWarnMessage = True
        Dim messages = Answering(Sub() opened = OpenClientFile(strFile, True))
        booWarnMessage = False
        IO.File.Delete(strFile)
        Assert.False(opened)
        Assert.StartsWith("This file is corrupted.", messages(0))
    End Sub

    <Fact>
    Public Sub SampleLeagueListsEveryTeamInItsDivision()
        LoadSample()
        ' The control arrays are indexed by division, so index r matches udtProDivision(r) and
        ' intDivision r.
        Dim lblDivision() As Label = CType(ControlArrayUtils.getControlArray(Forms.frmMain, "lblDivision", ""), Label())
        Dim lstDivision() As ListBox = CType(ControlArrayUtils.getControlArray(Forms.frmMain, "lstDivision", ""), ListBox())
        Dim intPlaced As Integer = 0
        For r As Short = 1 To 6
            Assert.Equal(udtLeague.udtProDivision(r).strName, lblDivision(r).Text)
            For Each objItem As ListBoxClass In lstDivision(r).Items
                Assert.Equal(r, udtTeam(objItem.intNumber).intDivision)
                Assert.Equal(udtTeam(objItem.intNumber).strName, objItem.ToString())
                intPlaced += 1
            Next
        Next
        Assert.True(intPlaced >= 4)
        ' The number of teams placed must equal the number of used teams among indices 1 to 100.
        Assert.Equal(Enumerable.Range(1, 100).Count(Function(t) udtTeam(t).booUse), intPlaced)
        Assert.Equal(udtLeague.strConferenceName(0, 1), Forms.frmMain.lblConference1.Text)
    End Sub
End Class
