Partial Module MainFunction
    Public Sub WipePlayerFromTeamLines(intTeam As Short, intPlayer As Short, Optional intDay As Short = 100, Optional booMorale As Boolean = False, Optional LineType As WipePlayerFromTeamLinesType = WipePlayerFromTeamLinesType.Both)
    End Sub
    Public Sub WipeLines(intTeam As Short, intDay As Short, booPro As Boolean, booStrategyTime As Boolean, booPlayers As Boolean)
    End Sub
    Public Sub CopyLines(intTeam As Short, intFromDay As Short, intToDay As Short, booPro As Boolean)
    End Sub
    Public Sub AutoLines(intTeam As Short, booVerbose As Boolean, intDay As Short)
    End Sub
    Public Sub AutoLinesPartial(intTeam As Short, booVerbose As Boolean, intDay As Short)
    End Sub
    Public Sub AutoLinesFarm(intTeam As Short, booVerbose As Boolean, intDay As Short)
    End Sub
    Public Sub AutoLinesFarmFullLinesPartial(intTeam As Short, booVerbose As Boolean, intDay As Short)
    End Sub
End Module
