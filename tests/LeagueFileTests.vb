Public Class LeagueFileTests
    <Fact>
    Public Sub MissingLeagueFileIsRefusedWithAMessage()
        Dim opened As Boolean = True
        Dim messages = Answering(Sub() opened = OpenClientFile("/nonexistent/league.stc", True))
        Assert.False(opened)
        Assert.Equal({"/nonexistent/league.stc does not exist"}, messages)
    End Sub
End Class
