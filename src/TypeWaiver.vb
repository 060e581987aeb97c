' Holds one serializable waiver record: a Use flag plus Short values for a number, a player, the
' teams it moves from and to, and the days it is put on and removed from the list. All access goes
' through properties. Each Short setter stores negative input as 0, so stored values stay in 0 to
' 32767, and the flag is stored as given.
Option Explicit On
<Serializable()> _
Public Class TypeWaiver
    Private Use As Boolean
    Private Number As Short
    Private Player As Short
    Private FromTeam As Short
    Private ToTeam As Short
    Private DayPutOnWaiver As Short
    Private DayRemoveFromWaiver As Short
    ''' <summary>
    ''' Each field is reset explicitly, and any exception goes to CatchError instead of the caller.
    ''' </summary>
    Public Sub New()
        Try
            ' Nothing assigned to a Short yields 0, so FromTeam is 0 both here and after the
            ' explicit reset below.
            FromTeam = Nothing
            Use = False
            Number = 0
            Player = 0
            FromTeam = 0
            ToTeam = 0
            DayPutOnWaiver = 0
            DayRemoveFromWaiver = 0
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Public Property booUse() As Boolean
        Get
            Return Use
        End Get
        Set(ByVal Value As Boolean)
            Use = Value
        End Set
    End Property
    Public Property intNumber() As Short
        Get
            Return Number
        End Get
        Set(ByVal Value As Short)
            ' For example, -2 is stored as 0 and 15 as 15; the other Short setters here follow the
            ' same rule.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Number = Value
        End Set
    End Property
    Public Property intPlayer() As Short
        Get
            Return Player
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Player = Value
        End Set
    End Property
    Public Property intFromTeam() As Short
        Get
            Return FromTeam
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FromTeam = Value
        End Set
    End Property
    Public Property intToTeam() As Short
        Get
            Return ToTeam
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ToTeam = Value
        End Set
    End Property
    ''' <summary>
    ''' Both day values use the same clamp, so a negative day is stored as day 0.
    ''' </summary>
    Public Property intDayPutOnWaiver() As Short
        Get
            Return DayPutOnWaiver
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            DayPutOnWaiver = Value
        End Set
    End Property
    Public Property intDayRemoveFromWaiver() As Short
        Get
            Return DayRemoveFromWaiver
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            DayRemoveFromWaiver = Value
        End Set
    End Property
End Class
