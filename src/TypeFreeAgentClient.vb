''' <summary>
''' Holds one free-agent offer as a serializable record: the player, the team, the offer amount,
''' duration, bonus, comment, date, a no-trade flag and three flags for pro play, farm play and pro
''' salary in the farm. Numeric setters clamp their input before storing it. The other properties
''' store values exactly as given. The constructor resets the core fields and passes any error to
''' VelleRio.CatchError.
''' </summary>
<Serializable()> _
Public Class TypeFreeAgentClient

#Region "Declarations"

    Private Use As Boolean
    Private PlayerNumber As Short
    Private Team As Short
    Private Offer As UInteger
    Private Duration As Short
    Private Bonus As UInteger
    Private Comment As String
    Private OfferDate As Date
    Private NoTrade As Boolean

    Private CanPlayPro As Boolean
    Private CanPlayFarm As Boolean
    Private ProSalaryinFarm As Boolean

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Assigns the backing fields directly, so the setter clamps are not involved. Bonus,
    ''' OfferDate, NoTrade and the three play flags keep their .NET defaults.
    ''' </summary>
    Public Sub New()
        Try

            Use = False
            PlayerNumber = 0
            Team = 0
            Offer = 0
            Duration = 0
            Me.booUse = False
            Comment = ""

        Catch ex As Exception
            ' An exception here is reported rather than rethrown, so callers still receive an
            ' instance.
            VelleRio.CatchError(ex)
        End Try
    End Sub

#End Region

#Region "External Properties"

    Public Property booUse() As Boolean
        Get
            Return Use
        End Get
        Set(ByVal value As Boolean)
            Use = value
        End Set
    End Property

    Public Property intPlayerNumber() As Short
        Get
            Return PlayerNumber
        End Get
        Set(ByVal value As Short)
            ' A negative player number is stored as 0; for example, -5 becomes 0.
            If value < 0 Then value = 0
            If value > Short.MaxValue Then value = Short.MaxValue

            PlayerNumber = value
        End Set
    End Property

    Public Property intTeam() As Short
        Get
            Return Team
        End Get
        Set(ByVal value As Short)
            ' A negative team value is clamped the same way, so the stored team is never below 0.
            If value < 0 Then value = 0
            If value > Short.MaxValue Then value = Short.MaxValue

            Team = value
        End Set
    End Property

    Public Property lngOffer() As UInteger
        Get
            Return Offer
        End Get
        Set(ByVal value As UInteger)
            If value < UInteger.MinValue Then value = UInteger.MinValue
            ' Caps the offer at the signed 32-bit maximum; for example, 3,000,000,000 is stored as
            ' 2,147,483,647.
            If value > Int32.MaxValue Then value = Int32.MaxValue

            Offer = value
        End Set
    End Property

    Public Property intDuration() As Short
        Get
            Return Duration
        End Get
        Set(ByVal value As Short)
            ' A negative duration is stored as 0.
            If value < 0 Then value = 0
            If value > Short.MaxValue Then value = Short.MaxValue

            Duration = value
        End Set
    End Property

    Public Property lngBonus() As UInteger
        Get
            Return Bonus
        End Get
        Set(ByVal value As UInteger)
            If value < UInteger.MinValue Then value = UInteger.MinValue
            ' The bonus uses the same cap as the offer, so 3,000,000,000 also becomes
            ' 2,147,483,647.
            If value > Int32.MaxValue Then value = Int32.MaxValue

            Bonus = value
        End Set
    End Property

    Public Property strComment() As String
        Get
            Return Comment
        End Get
        Set(ByVal value As String)
            ' Stored without any length or content check.
            Comment = value
        End Set
    End Property

    Public Property dtOfferDate() As Date
        Get
            Return OfferDate
        End Get
        Set(ByVal value As Date)
            OfferDate = value
        End Set
    End Property

    Public Property booNoTrade() As Boolean
        Get
            Return NoTrade
        End Get
        Set(ByVal value As Boolean)
            NoTrade = value
        End Set
    End Property

    Public Property booCanPlayPro() As Boolean
        Get
            Return CanPlayPro
        End Get
        Set(ByVal value As Boolean)
            CanPlayPro = value
        End Set
    End Property

    Public Property booCanPlayFarm() As Boolean
        Get
            Return CanPlayFarm
        End Get
        Set(ByVal value As Boolean)
            CanPlayFarm = value
        End Set
    End Property

    Public Property booProSalaryinFarm() As Boolean
        Get
            Return ProSalaryinFarm
        End Get
        Set(ByVal value As Boolean)
            ' Stored independently; nothing in this class links it to booCanPlayFarm.
            ProSalaryinFarm = value
        End Set
    End Property


#End Region

End Class
