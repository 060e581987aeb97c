''' <summary>
''' Holds one prospect player's details in private fields and exposes each through a matching
''' property. The constructor starts every value at zero, False or an empty string. The five Int16
''' setters clamp negative input to zero, while the string setters store whatever they are given.
''' Because the class is marked Serializable, runtime serialization works on these private fields,
''' so renaming or retyping a field changes what earlier stored data maps to.
''' </summary>
<Serializable()>
Public Class TypeProspect
    Private Use As Boolean
    Private Number As Int16       'hockey number
    Private Team As Int16        'number for their team
    Private Name As String      'player name
    Private Year As Int16       'what year the player is in NHL
    Private OriginalTeam As Int16 'the team who drafted them
    Private OverallPick As Int16  'the overall pick
    Private Information As String  'text box for add any info you want
    Private URLLink As String   'story link
    ''' <summary>
    ''' Strings start as "" so their getters return an empty string rather than Nothing until set.
    ''' OriginalTeam is not assigned here, but as an Int16 field it already starts at 0.
    ''' </summary>
    Public Sub New()
        Try
            Use = False
            Number = 0
            Team = 0
            Name = ""
            Year = 0
            OverallPick = 0
            Information = ""
            URLLink = ""
        Catch ex As Exception
            VelleRio.CatchError(ex)
        End Try
    End Sub
    Public Property booUse As Boolean
        Get
            Return Use
        End Get
        Set(ByVal value As Boolean)
            Use = value
        End Set
    End Property
    Public Property intNumber As Int16
        Get
            Return Number
        End Get
        Set(ByVal value As Int16)
            ' Negative input is stored as zero, so setting -5 gives 0. The intTeam, intYear,
            ' intOriginalTeam and intOverallPick setters follow the same rule.
            If value < 0 Then value = 0
            If value > Int16.MaxValue Then value = Int16.MaxValue
            Number = value
        End Set
    End Property
    Public Property intTeam As Int16
        Get
            Return Team
        End Get
        Set(ByVal value As Int16)
            If value < 0 Then value = 0
            If value > Int16.MaxValue Then value = Int16.MaxValue
            Team = value
        End Set
    End Property
    Public Property strName As String
        Get
            Return Name
        End Get
        Set(ByVal value As String)
            ' There is no check here, so assigning Nothing replaces the constructor's empty string
            ' with Nothing. The same applies to strInformation and strURLLink.
            Name = value
        End Set
    End Property
    Public Property intYear As Int16
        Get
            Return Year
        End Get
        Set(ByVal value As Int16)
            If value < 0 Then value = 0
            If value > Int16.MaxValue Then value = Int16.MaxValue
            Year = value
        End Set
    End Property
    Public Property intOriginalTeam As Int16
        Get
            Return OriginalTeam
        End Get
        Set(ByVal value As Int16)
            If value < 0 Then value = 0
            If value > Int16.MaxValue Then value = Int16.MaxValue
            OriginalTeam = value
        End Set
    End Property
    Public Property intOverallPick As Int16
        Get
            Return OverallPick
        End Get
        Set(ByVal value As Int16)
            If value < 0 Then value = 0
            If value > Int16.MaxValue Then value = Int16.MaxValue
            OverallPick = value
        End Set
    End Property
    Public Property strInformation As String
        Get
            Return Information
        End Get
        Set(ByVal value As String)
            Information = value
        End Set
    End Property
    Public Property strURLLink As String
        Get
            Return URLLink
        End Get
        Set(ByVal value As String)
            URLLink = value
        End Set
    End Property
End Class
