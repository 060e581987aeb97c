''' <summary>
''' Holds one serializable coach record: identity, team, country, age, contract, salary, eight skill
''' ratings and morale. The constructor zeroes every field and passes any exception to
''' VelleRio.CatchError. The property setters clamp incoming values into fixed ranges before storing
''' them. Because the constructor writes the fields directly, a new instance holds 0 even where a
''' setter's floor is 1.
''' </summary>
<Serializable()> Public Class TypeCoach
    ''' <summary>
    ''' This is an upper bound, not a count: arrays declared with it run from 0 to 7, so Stat holds
    ''' eight skills.
    ''' </summary>
    Const NumberOfSkills As Byte = 7
    Dim Use As Boolean ' 1
    Dim Number As Int16 ' 2
    Dim Name As String ' 31
    Dim Team As Int16 ' 1 - Which Team he works on (0 if he doesn't coach)
    Dim Country As String ' 3
    Dim Age As Int16 ' 1
    Dim Contract As Int16 ' 2
    Dim Salary As UInt32 ' 4
    Public Stat(NumberOfSkills) As Int16 ' Total- 8
    Dim Morale As Int16 ' 1
    
    Dim booSpare(5) As Boolean
    Dim intSpare(25) As Int16
    Dim strSpare(5) As String
    Dim lngSpare(5) As UInt32
    ''' <summary>
    ''' The constructor's loop counter is a field, so it is part of each instance's state.
    ''' </summary>
    Dim i As Int16

    Sub New()
        Try
            Use = False
            Number = 0
            Name = ""
            Team = 0
            Country = ""
            Age = 0
            Contract = 0
            Salary = 0
            ' The loop runs 0 through NumberOfSkills inclusive, covering all eight Stat slots.
            For i = 0 To NumberOfSkills
                Stat(i) = Nothing
                Stat(i) = 0
            Next
            Morale = 0
        Catch ex As Exception
            VelleRio.CatchError(ex)
        End Try
    End Sub
#Region "Properties"
    Public Property booUse() As Boolean
        Get
            Return Use
        End Get
        Set(ByVal Value As Boolean)
            Use = Value
        End Set
    End Property
    Public Property intNumber() As Int16
        Get
            Return Number
        End Get
        Set(ByVal Value As Int16)
            ' Out-of-range values are clamped rather than rejected: 600 becomes 500, and -3
            ' becomes 0.
            If Value > 500 Then Value = 500
            If Value < 0 Then Value = 0
            Number = Value
        End Set
    End Property
    Public Property strName() As String
        Get
            Return Name
        End Get
        Set(ByVal nV As String)
            Name = nV
        End Set
    End Property
    Public Property intTeam() As Int16
        Get
            Return Team
        End Get
        Set(ByVal Value As Int16)
            If Value > 100 Then Value = 100
            If Value < 0 Then Value = 0
            Team = Value
        End Set
    End Property
    Public Property strCountry() As String
        Get
            Return Country
        End Get
        Set(ByVal nV As String)
            ' Only the first three characters are kept, so "BRAZ" is stored as "BRA"; shorter
            ' strings are stored as given.
            Country = Left(nV, 3)
        End Set
    End Property
    Public Property intAge() As Int16
        Get
            Return Age
        End Get
        Set(ByVal Value As Int16)
            If Value > 99 Then Value = 99
            ' Age floor is 1, so 0 is stored as 1.
            If Value < 1 Then Value = 1
            Age = Value
        End Set
    End Property
    Public Property intContract() As Int16
        Get
            Return Contract
        End Get
        Set(ByVal Value As Int16)
            If Value > 25 Then Value = 25
            If Value < 0 Then Value = 0
            Contract = Value
        End Set
    End Property
    Public Property lngSalary() As UInt32
        Get
            Return Salary
        End Get
        Set(ByVal Value As UInt32)
            If Value > 20000000 Then Value = 20000000
            If Value < 0 Then Value = 0
            Salary = Value
        End Set
    End Property
    ''' <summary>
    ''' Default indexer over Stat. Skill must be 0 to 7, or the array access throws. The setter
    ''' clamps to 1..99, so a slot stays 0 only if it was never set after construction.
    ''' </summary>
    Default Public Property intStats(ByVal Skill As Short) As Short
        Get
            Return Stat(Skill)
        End Get
        Set(ByVal Value As Short)
            If Value > 99 Then Value = 99
            If Value < 1 Then Value = 1
            Stat(Skill) = Value
        End Set
    End Property
    Public Property intMorale() As Int16
        Get
            Return Morale
        End Get
        Set(ByVal Value As Int16)
            If Value > 99 Then Value = 99
            If Value < 1 Then Value = 1
            Morale = Value
        End Set
    End Property
#End Region
End Class
