Partial Module MainFunction
    Public Sub SaveGMFile(intTeam As Short)
    End Sub
    Public Function OpenGMFile(strFile As String, intTeam As Short, booVerbose As Boolean, booOption As Boolean) As Boolean
        OpenGMFile = False
    End Function
End Module
