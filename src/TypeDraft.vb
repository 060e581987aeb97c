' Holds one serializable record of five values: a Use flag and four Short numbers, each read and
' written through its own property. Every Short setter stores negative input as 0, so stored
' numbers stay in 0 to 32767. The Boolean flag is stored exactly as given.
Option Explicit On

<Serializable()> _
Public Class TypeDraft
    Private Use As Boolean
    Private Year As Short
    Private Round As Short
    Private Team As Short
    Private ConditionalTrade As Short
    Private i As Short
    ''' <summary>
    ''' Each field is given its default value explicitly, and any exception raised here goes to
    ''' CatchError instead of reaching the caller.
    ''' </summary>
    Public Sub New()
        Try
            Use = False
            Year = 0
            Round = 0
            Team = 0
            ConditionalTrade = 0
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
    Public Property intYear() As Short
        Get
            Return Year
        End Get
        Set(ByVal Value As Short)
            ' For example, assigning -3 stores 0, while 2024 is stored unchanged; the other Short
            ' setters in this class keep the same rule.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Year = Value
        End Set
    End Property
    Public Property intRound() As Short
        Get
            Return Round
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Round = Value
        End Set
    End Property
    Public Property intTeam() As Short
        Get
            Return Team
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Team = Value
        End Set
    End Property
    Public Property intConditionalTrade() As Short
        Get
            Return ConditionalTrade
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ConditionalTrade = Value
        End Set
    End Property
End Class
