''' <summary>
''' Holds one goaltender's record: identity, contract and salary by year, roster and trade flags,
''' ratings, condition, and per-season goaltending counts kept separately for the pro and farm
''' levels. The constructor fills every field with a starting value, and NewStat0910 can later
''' rebuild the two rebound arrays on their own. Every field is private except strSkaterPosition and
''' is reached through a property. Most setters clamp out-of-range input instead of rejecting it,
''' and the salary setter reads league minimum and maximum limits from Variable.udtLeague. Because
''' the class is Serializable, every instance field, including spares and the loop counter, is part
''' of its serialized form.
''' </summary>
<Serializable()> Public Class TypeGoaler

    ''' <summary>
    ''' The constructor does not assign Use, so it starts as False; it is read and written only
    ''' through booUse.
    ''' </summary>
    Private Use As Boolean      'Sp€cifi€s Propriétés de la classe

    Private Number As Short
    Private Name As String
    Private URLLink As String
    ''' <summary>
    ''' This is the one public field, so callers can write any string here directly, with no check.
    ''' The constructor does not assign it, so it starts as Nothing.
    ''' </summary>
    Public strSkaterPosition As String
    Private Team As Short
    Private Country As String
    Private AgeDate As Date
    Private Weight As Short
    Private Height As Short
    Private Contract As Short
    Private Rookie As Boolean       'Sp€cifi€ Rookie
    Private PProtected As Boolean   'Sp€cifi€ If Player is Protected
    Private NoApplyRerate As Boolean
    Private AvailableforTrade As Boolean
    Private NoTrade As Boolean
    Private CanPlayPro As Boolean   'Sp€cifi€ If Player can play in NHL
    Private CanPlayFarm As Boolean  'Sp€cifi€ If player can play in Farm
    Private ForceWaiver As Boolean
    Private StarPower As Short
    ''' <summary>
    ''' Has 26 slots, 0 to 25. The constructor clears 1 to 25, and intContract caps a contract at
    ''' 25, so a contract length can always name a filled slot. Slot 0 keeps its default of 0 unless
    ''' it is set through lngSalary.
    ''' </summary>
    Private Salary(25) As UInteger
    ''' <summary>
    ''' The constructor does not assign Injury, so it starts as Nothing, not "". A test such as
    ''' Injury = "" in calling code has to allow for that.
    ''' </summary>
    Private Injury As String
    Private InjuryDuration As Short
    Private Condition As Single      'Sp€cifi€ Sa Condtion
    Private Suspension As Short
    ''' <summary>
    ''' Has 11 entries, 0 to 10. The intStatus setter forces each stored value into the range 0 to
    ''' 3.
    ''' </summary>
    Private Status(10) As Short
    ''' <summary>
    ''' Stats, StatsSeasonRerate and StatsSeasonStart are the same size, 0 to 15, and the
    ''' constructor clears 1 to 15 of each. Only Stats goes through a clamping setter.
    ''' </summary>
    Private Stats(15) As Single     'Pro Stats
    Private StatsSeasonRerate(15) As Single 'Pro Stats Season Rerate
    Private StatsSeasonStart(15) As Single  'Pro Stats Season Start
    Private TeamInYear As Short
    ''' <summary>
    ''' Slots 1 to 5 match the 0 to 5 range that intTeamInYear allows, so TeamInYear can be used as
    ''' an index here.
    ''' </summary>
    Private ProTeam(5) As Short
    ''' <summary>
    ''' Each six-season array has seven elements, 0 to 6. The constructor and NewStat0910 clear only
    ''' 1 to 6, so element 0 relies on the runtime's default of zero.
    ''' </summary>
    Private ProGP(6) As Short
    Private ProMinPlay(6) As UInteger
    Private ProW(6) As Short
    Private ProL(6) As Short
    Private ProOTL(6) As Short
    Private ProShootout(6) As Short
    Private ProGA(6) As Short
    Private ProSA(6) As Short
    Private ProPim(6) As Short
    Private ProA(6) As Short
    Private ProPenalityShotsShots(6) As Short
    Private ProPenalityShotsGoals(6) As Short
    Private ProStartGoaler(6) As Short
    Private ProBackupGoaler(6) As Short
    Private ProEmptyNetGoal(6) As Short
    ''' <summary>
    ''' Three slots, 1 to 3, cleared one by one in the constructor. FarmStar follows the same
    ''' layout.
    ''' </summary>
    Private ProStar(3) As Short
    Private FarmGp(6) As Short
    Private FarmMinPlay(6) As UInteger
    Private FarmW(6) As Short
    Private FarmL(6) As Short
    Private FarmOTL(6) As Short
    Private FarmShootout(6) As Short
    Private FarmGA(6) As Short
    Private FarmSA(6) As Short
    Private FarmPim(6) As Short
    Private FarmA(6) As Short
    Private FarmPenalityShotsShots(6) As Short
    Private FarmPenalityShotsGoals(6) As Short
    Private FarmStartGoaler(6) As Short
    Private FarmBackupGoaler(6) As Short
    Private FarmEmptyNetGoal(6) As Short
    Private FarmStar(3) As Short
    Private ExcludeFromPayroll As Boolean
    Private ProSalaryinFarm As Boolean
    Private AutoRosterCanPlayPro As Boolean
    Private AutoRosterCanPlayFarm As Boolean
    Private Retire As Boolean
    ''' <summary>
    ''' The spare arrays are not read or written by any member of this class. As instance fields of
    ''' a Serializable type they are still stored and restored with each object, so their sizes and
    ''' types are part of the saved layout.
    ''' </summary>
    Private booSpare(20) As Boolean
    Private ProStarPowerSA7Days As Short
    Private ProStarPowerGA7Days As Short
    Private ProStarPowerSA30Days As Short
    Private ProStarPowerGA30Days As Short
    Private FarmStarPowerSA7Days As Short
    Private FarmStarPowerGA7Days As Short
    Private FarmStarPowerSA30Days As Short
    Private FarmStarPowerGA30Days As Short
    Private Jersey As Short
    Private DraftYear As Short
    Private DraftOverallPick As Short
    Private DraftOriginalTeam As Short
    Private intSpare(87) As Short
    ''' <summary>
    ''' Declared UInteger, but intUniqueID caps it at 2147483647, so a stored ID always fits in a
    ''' signed 32-bit integer.
    ''' </summary>
    Private UniqueID As UInteger
    ''' <summary>
    ''' The two rebound arrays are created here, cleared in the constructor, and can be replaced by
    ''' new arrays in NewStat0910.
    ''' </summary>
    Private ProSARebound(6) As Short
    Private FarmSARebound(6) As Short
    Private NHLID As String
    Private Note As String
    Private strSpare(8) As String
    Private LastYearSalary As UInteger
    Private LastYearSalaryAverage As UInteger
    Private lngSpare(98) As UInteger
    ''' <summary>
    ''' The six Single star-power values are clamped by their setters to 0 through 32767.
    ''' </summary>
    Private ProStarPower7Days As Single
    Private ProStarPower30Days As Single
    Private ProStarPowerYear As Single
    Private FarmStarPower7Days As Single
    Private FarmStarPower30Days As Single
    Private FarmStarPowerYear As Single
    ''' <summary>
    ''' A class-level loop counter shared by New and NewStat0910. It is an instance field of a
    ''' Serializable class, so its last value is serialized along with the record.
    ''' </summary>
    Private i As Short

    ''' <summary>
    ''' Sets every default in one pass. Pro, farm and auto-roster eligibility start as True, the
    ''' other flags start as False, and numbers and most strings start as 0 or "". All of it runs
    ''' inside a Try that hands any exception to CatchError, so New itself does not throw. If an
    ''' assignment fails, the assignments after it are skipped and the object is left partly set.
    ''' </summary>
    Public Sub New()
        Try
            Number = 0              'Attribue la valeur € Pour Number
            Name = ""               'Attribue la valeur € Pour Name
            URLLink = ""            'Attribue la valeur € Pour URL Link
            Team = 0                'Attribue la valeur € Pour Team
            Country = ""            'Attribue la valeur € Pour Contry
            ' Date is a value type, so assigning Nothing stores the default Date value, not a null
            ' reference. intAgeDate returns that value until a real date is assigned.
            AgeDate = Nothing
            Weight = 0              'Attribute la valeur € Pour Weight
            Height = 0              'Attribute la valeur € Pour Height
            Contract = 0            'Attribue la valeur € Pour Contract
            Rookie = False          'Attribue la valeur € Pour Rookie
            PProtected = False      'Attribue la valeur € Pour If Player is Protected
            NoApplyRerate = False
            AvailableforTrade = False
            NoTrade = False
            ' A new goaltender is eligible for both the pro and farm levels, and for auto-roster
            ' at both, until a caller clears these flags.
            CanPlayPro = True       'Attribue la valeur € Pour Pro
            CanPlayFarm = True      'Attribue la valeur € Pour Farm
            AutoRosterCanPlayPro = True
            AutoRosterCanPlayFarm = True
            Retire = False
            ForceWaiver = False
            StarPower = 0           'Attribue la valeur € Pour StarPower
            ' Starts at 1, not 0, matching the 1 to 25 range that intContract allows. Salary(0) is
            ' left at its default of zero.
            For i = 1 To 25         'Attribue la valeur € Pour loop 25 times
                Salary(i) = 0       'Attribue la valeur 0 € pour Salary
            Next i
            InjuryDuration = 0      'Attribue la valeur 0 € for Injury Duration
            Condition = 0           'Attribue la valeur 0 € for Condition
            Suspension = 0          'Attribue la valeur 0 € for Suspension
            ProStar(1) = 0          'Attribue la valeur 0 € for ProStar 1rst
            ProStar(2) = 0          'Attribue la valeur 0 € for ProStar 2nd
            ProStar(3) = 0          'Attribue la valeur 0 € for ProStar 3rd
            FarmStar(1) = 0         'Attribue la valeur 0 € for FarmStar 1rst
            FarmStar(2) = 0         'Attribue la valeur 0 € for FarmStar 2nd
            FarmStar(3) = 0         'Attribue la valeur 0 € for FarmStar 3rd

            For i = 1 To 10         'Attribue la valeur € Pour loop 10 times
                Status(1) = 0       'Attribue la valeur 0 € pour Status
            Next i
            For i = 1 To 15         'Attribue la valeur € Pour loop 15 times
                Stats(i) = 0        'Attribue la valeur 0 € pour Stats
                StatsSeasonRerate(i) = 0 'Attribue la valeur 0 € pour Stats
                StatsSeasonStart(i) = 0 'Attribue la valeur 0 € pour Stats
            Next i
            TeamInYear = 0          'Attribue la valeur 0 € for TeamInYear
            For i = 1 To 5          'Attribue la valeur € Pour loop 5 times
                ProTeam(i) = 0      'Attribue la valeur 0 € for ProTeam
            Next i
            ' One loop clears every six-season pro and farm array, which depends on all of them
            ' having an upper bound of at least 6. If one were shorter, the index would throw on
            ' that array and the Catch would skip the rest of the constructor.
            For i = 1 To 6          'Attribue la valeur € Pour loop 6 times
                ProGP(i) = 0        'Attribue la valeur 0 € for ProGP
                ProMinPlay(i) = 0   'Attribue la valeur 0 € for ProMinPlay
                ProW(i) = 0         'Attribue la valeur 0 € for ProW
                ProL(i) = 0         'Attribue la valeur 0 € for ProL
                ProOTL(i) = 0       'Attribue la valeur 0 € for ProOTL
                ProShootout(i) = 0  'Attribue la valeur 0 € for ProShootout
                ProGA(i) = 0        'Attribue la valeur 0 € for ProGA
                ProSA(i) = 0        'Attribue la valeur 0 € for ProSA
                ProPim(i) = 0       'Attribue la valeur 0 € for ProPim
                ProA(i) = 0         'Attribue la valeur 0 € for ProA
                ProPenalityShotsShots(i) = 0 'Attribue la valeur 0 € for ProPenalityShotsShots
                ProPenalityShotsGoals(i) = 0 'Attribue la valeur 0 € for ProPenalityShotsGoals
                ProStartGoaler(i) = 0 'Attribue la valeur 0 € for ProStartGoaler
                ProBackupGoaler(i) = 0 'Attribue la valeur 0 € for ProBackupGoaler
                ProEmptyNetGoal(i) = 0 'Attribue la valeur 0 € for ProEmptyNetGoal
                FarmGp(i) = 0       'Attribue la valeur 0 € for FarmGp
                FarmMinPlay(i) = 0  'Attribue la valeur 0 € for FarmMinPlay
                FarmW(i) = 0        'Attribue la valeur 0 € for FarmW
                FarmL(i) = 0        'Attribue la valeur 0 € for FarmL
                FarmOTL(i) = 0      'Attribue la valeur 0 € for FarmOTL
                FarmShootout(i) = 0 'Attribue la valeur 0 € for FarmShootout
                FarmGA(i) = 0       'Attribue la valeur 0 € for FarmGA
                FarmSA(i) = 0       'Attribue la valeur 0 € for FarmSA
                FarmPim(i) = 0      'Attribue la valeur 0 € for FarmPim
                FarmA(i) = 0        'Attribue la valeur 0 € for FarmA
                FarmPenalityShotsShots(i) = 0 'Attribue la valeur 0 € for FarmPenalityShotsShots
                FarmPenalityShotsGoals(i) = 0 'Attribue la valeur 0 € for FarmPenalityShotsGoals
                FarmStartGoaler(i) = 0 'Attribue la valeur 0 € for FarmStartGoaler
                FarmBackupGoaler(i) = 0 'Attribue la valeur 0 € for FarmBackupGoaler
                FarmEmptyNetGoal(i) = 0 'Attribue la valeur 0 € for FarmEmptyNetGoal

                ' The rebound arrays are cleared here too, so a newly built object does not need
                ' NewStat0910.
                ProSARebound(i) = 0 'Attribue la valeur 0 € for ProSARebound
                FarmSARebound(i) = 0 'Attribue la valeur 0 € for FarmSARebound
            Next i

            ExcludeFromPayroll = False 'Attribue la valeur 0 € for ExcludeFromPayroll
            ProStarPower7Days = 0 'Attribue la valeur 0 € for ProStarPower7Days
            ProStarPower30Days = 0 'Attribue la valeur 0 € for ProStarPower30Days
            ProStarPowerYear = 0 'Attribue la valeur 0 € for ProStarPowerYear
            FarmStarPower7Days = 0 'Attribue la valeur 0 € for FarmStarPower7Days
            FarmStarPower30Days = 0 'Attribue la valeur 0 € for FarmStarPower30Days
            FarmStarPowerYear = 0 'Attribue la valeur 0 € for FarmStarPowerYear

            ' UniqueID starts at 0. This class does not assign an ID, so a caller must set
            ' intUniqueID.
            UniqueID = 0            'Attribue la valeur 0 à pour UniqueID
            ProSalaryinFarm = False 'Attribue la valeur 0 € for ProSalaryinFarm
            ProStarPowerSA7Days = 0 'Attribue la valeur 0 € for ProStarPowerSA7Days
            ProStarPowerGA7Days = 0 'Attribue la valeur 0 € for ProStarPowerGA7Days
            ProStarPowerSA30Days = 0 'Attribue la valeur 0 € for ProStarPowerSA30Days
            ProStarPowerGA30Days = 0 'Attribue la valeur 0 € for ProStarPowerGA30Days
            FarmStarPowerSA7Days = 0 'Attribue la valeur 0 € for FarmStarPowerSA7Days
            FarmStarPowerGA7Days = 0 'Attribue la valeur 0 € for FarmStarPowerGA7Days
            FarmStarPowerSA30Days = 0 'Attribue la valeur 0 € for FarmStarPowerSA30Days
            FarmStarPowerGA30Days = 0 'Attribue la valeur 0 € for FarmStarPowerGA30Days
            LastYearSalary = 0 'Attribue la valeur 0 € for LastYearSalary
            LastYearSalaryAverage = 0 'Attribue la valeur 0 € for LastYearSalaryAverage
            ' NHLID and Note start as "", while Injury and strSkaterPosition stay Nothing.
            NHLID = ""
            Note = ""

            DraftYear = 0
            DraftOverallPick = 0
            DraftOriginalTeam = 0
            ' Retire was already set to False earlier in the constructor, so this line stores the
            ' same value again.
            Retire = False
        Catch e As Exception
            CatchError(e)
        End Try
    End Sub

    ''' <summary>
    ''' ReDim without Preserve gives each rebound array seven new elements, 0 to 6, and throws away
    ''' whatever the old arrays held. It works even when the arrays are Nothing, but any rebound
    ''' counts already recorded are lost, so it only makes sense before rebound stats are recorded.
    ''' Errors go to CatchError, as in the constructor.
    ''' </summary>
    Public Sub NewStat0910()
        Try
            ReDim ProSARebound(6) ':NOUVEAU Cette stat est Nouvelle pour v3.2.3.3+
            ReDim FarmSARebound(6) ':NOUVEAU Cette stat est Nouvelle pour v3.2.3.3+
            For i = 1 To 6          'Attribue la valeur € Pour loop 6 times
                ProSARebound(i) = 0 'Attribue la valeur 0 € for ProSARebound
                FarmSARebound(i) = 0 'Attribue la valeur 0 € for FarmSARebound
            Next i
        Catch e As Exception
            CatchError(e)
        End Try
    End Sub

    ''' <summary>
    ''' A plain pass-through to Use with no check.
    ''' </summary>
    Public Property booUse As Boolean
        Get
            Return Use
        End Get
        Set(value As Boolean)
            Use = value
        End Set
    End Property

    ''' <summary>
    ''' Negative input is stored as 0; for example, -5 becomes 0. Any non-negative Short is kept.
    ''' </summary>
    Public Property intNumber As Short
        Get
            Return Number
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Number = value

        End Set
    End Property

    ''' <summary>
    ''' Stores the reference as given. Nothing is accepted, which would replace the "" set by the
    ''' constructor.
    ''' </summary>
    Public Property strName As String
        Get
            Return Name
        End Get
        Set(value As String)
            Name = value
        End Set
    End Property

    Public Property strURLLink As String
        Get
            Return URLLink
        End Get
        Set(value As String)
            URLLink = value
        End Set
    End Property

    ''' <summary>
    ''' Same clamp as intNumber: a negative team value is stored as 0.
    ''' </summary>
    Public Property intTeam As Short
        Get
            Return Team
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Team = value

        End Set
    End Property

    Public Property strCountry As String
        Get
            Return Country
        End Get
        Set(value As String)
            Country = value
        End Set
    End Property

    ''' <summary>
    ''' No check is made. Until a date is assigned, this returns the default Date value set in the
    ''' constructor.
    ''' </summary>
    Public Property intAgeDate As Date
        Get
            Return AgeDate
        End Get
        Set(value As Date)
            AgeDate = value
        End Set
    End Property

    ''' <summary>
    ''' Weight and height only reject negatives, which are stored as 0. There is no upper limit, and
    ''' units are not enforced.
    ''' </summary>
    Public Property intWeight As Short
        Get
            Return Weight
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Weight = value
        End Set
    End Property

    Public Property intHeight As Short
        Get
            Return Height
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Height = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps a contract between 0 and 25 years, the same range as the salary slots 1 to 25. For
    ''' example, 30 is stored as 25 and -1 is stored as 0.
    ''' </summary>
    Public Property intContract As Short
        Get
            Return Contract
        End Get
        Set(value As Short)
            If value < 0 Then value = 0

            If value > 25 Then value = 25

            Contract = value
        End Set
    End Property

    Public Property booRookie As Boolean
        Get
            Return Rookie
        End Get
        Set(value As Boolean)
            Rookie = value
        End Set
    End Property

    ''' <summary>
    ''' PProtected is named that way to avoid the keyword Protected. The property only passes the
    ''' value through.
    ''' </summary>
    Public Property booProtected As Boolean
        Get
            Return PProtected
        End Get
        Set(value As Boolean)
            PProtected = value
        End Set
    End Property

    Public Property booNoApplyRerate As Boolean
        Get
            Return NoApplyRerate
        End Get
        Set(value As Boolean)
            NoApplyRerate = value
        End Set
    End Property

    Public Property booAvailableforTrade As Boolean
        Get
            Return AvailableforTrade
        End Get
        Set(value As Boolean)
            AvailableforTrade = value
        End Set
    End Property

    Public Property booNoTrade As Boolean
        Get
            Return NoTrade
        End Get
        Set(value As Boolean)
            NoTrade = value
        End Set
    End Property

    ''' <summary>
    ''' This flag and booCanPlayFarm are separate from the two auto-roster flags, so a goaltender
    ''' can be blocked at a level by one flag and allowed by the other.
    ''' </summary>
    Public Property booCanPlayPro As Boolean
        Get
            Return CanPlayPro
        End Get
        Set(value As Boolean)
            CanPlayPro = value
        End Set
    End Property

    Public Property booCanPlayFarm As Boolean
        Get
            Return CanPlayFarm
        End Get
        Set(value As Boolean)
            CanPlayFarm = value
        End Set
    End Property

    Public Property booAutoRosterCanPlayPro As Boolean
        Get
            Return AutoRosterCanPlayPro
        End Get
        Set(value As Boolean)
            AutoRosterCanPlayPro = value
        End Set
    End Property

    Public Property booAutoRosterCanPlayFarm As Boolean
        Get
            Return AutoRosterCanPlayFarm
        End Get
        Set(value As Boolean)
            AutoRosterCanPlayFarm = value
        End Set
    End Property

    Public Property booForceWaiver As Boolean
        Get
            Return ForceWaiver
        End Get
        Set(value As Boolean)
            ForceWaiver = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike most numeric setters here, this one does not clamp, so a negative star power is
    ''' stored as given.
    ''' </summary>
    Public Property intStarPower As Short
        Get
            Return StarPower
        End Get
        Set(value As Short)
            StarPower = value
        End Set
    End Property

    ''' <summary>
    ''' The default property, so callers can write goalie(3) for the year-3 salary. The index
    ''' parameter is named Number and hides the field of the same name, so Salary(Number) uses the
    ''' argument. An index outside 0 to 25 throws IndexOutOfRangeException, and nothing here catches
    ''' it.
    ''' </summary>
    Default Public Property lngSalary(Number As Short) As UInteger 'Attribue la valeur à Salary ( pour year # )
        Get
            Return Salary(Number)
        End Get
        Set(value As UInteger)
            ' A non-zero amount below the league minimum is raised to the minimum, but zero passes
            ' through unchanged. With a minimum of 500000, 300000 is stored as 500000 and 0 stays
            ' 0.
            If value < Variable.udtLeague.lngMinimumSalary And value <> 0 Then
                value = Variable.udtLeague.lngMinimumSalary
            End If
            ' The maximum is applied after the minimum. With a maximum of 10000000, 12000000 is
            ' stored as 10000000. If a league's minimum were above its maximum, a raised value
            ' would then be lowered to the maximum. The limits are read on every assignment, so
            ' stored salaries are not adjusted when the league limits later change.
            If value > Variable.udtLeague.lngMaxSalary Then
                value = Variable.udtLeague.lngMaxSalary
            End If
            Salary(Number) = value
        End Set
    End Property

    Public Property strInjury As String
        Get
            Return Injury
        End Get
        Set(value As String)
            Injury = value
        End Set
    End Property

    ''' <summary>
    ''' Negative input is stored as 0. There is no other limit.
    ''' </summary>
    Public Property intInjuryDuration As Short
        Get
            Return InjuryDuration
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            InjuryDuration = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps condition between 0 and 100; for example, 104.5 is stored as 100 and -2 as 0.
    ''' </summary>
    Public Property sngCondition As Single
        Get
            Return Condition
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 100 Then value = 100
            Condition = value
        End Set
    End Property

    Public Property intSuspension As Short
        Get
            Return Suspension
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Suspension = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry is forced into 0 to 3; for example, 7 is stored as 3. An index outside 0 to 10
    ''' throws.
    ''' </summary>
    Public Property intStatus(Number As Short) As Short
        Get
            Return Status(Number)
        End Get
        Set(value As Short)

            If value < 0 Then value = 0
            If value > 3 Then value = 3
            Status(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' Despite the int prefix, this holds a Single, clamped to 0 to 100; for example, 120.5 is
    ''' stored as 100.
    ''' </summary>
    Public Property intStats(Number As Short) As Single
        Get
            Return Stats(Number)
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 100 Then value = 100
            Stats(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike intStats, this setter and intStatsSeasonStart store values as given, so numbers
    ''' outside 0 to 100 can reach these arrays.
    ''' </summary>
    Public Property intStatsSeasonRerate(Number As Short) As Single 'Attribue la valeur à Stats Season Rerate
        Get
            Return StatsSeasonRerate(Number)
        End Get
        Set(value As Single)
            StatsSeasonRerate(Number) = value
        End Set
    End Property

    Public Property intStatsSeasonStart(Number As Short) As Single 'Attribue la valeur à Stats Season Start
        Get
            Return StatsSeasonStart(Number)
        End Get
        Set(value As Single)
            StatsSeasonStart(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' Capped at 5, the highest ProTeam slot, so it can index ProTeam without going out of range;
    ''' for example, 9 is stored as 5.
    ''' </summary>
    Public Property intTeamInYear As Short
        Get
            Return TeamInYear
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 5 Then value = 5
            TeamInYear = value
        End Set
    End Property

    ''' <summary>
    ''' Each team slot is forced into 0 to 100; for example, 150 is stored as 100.
    ''' </summary>
    Public Property intProTeam(Number As Short) As Short
        Get
            Return ProTeam(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 100 Then value = 100
            ProTeam(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' Like every pro and farm per-season counter below, this takes a season index from 0 to 6 and
    ''' turns a negative count into 0. An index above 6 throws.
    ''' </summary>
    Public Property intProGP(Number As Short) As Short
        Get
            Return ProGP(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProGP(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' The value is UInteger, so the upper cap is the rule that matters: 3000000000 minutes is
    ''' stored as 2147483647, which keeps the value within signed 32-bit range.
    ''' </summary>
    Public Property intProMinPlay(Number As Short) As UInteger
        Get
            Return ProMinPlay(Number)
        End Get
        Set(value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            ProMinPlay(Number) = value
        End Set
    End Property

    Public Property intProW(Number As Short) As Short
        Get
            Return ProW(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProW(Number) = value
        End Set
    End Property

    Public Property intProL(Number As Short) As Short
        Get
            Return ProL(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProL(Number) = value
        End Set
    End Property

    Public Property intProOTL(Number As Short) As Short 'Attribue la valeur à ProOTL
        Get
            Return ProOTL(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProOTL(Number) = value
        End Set
    End Property

    Public Property intProShootout(Number As Short) As Short
        Get
            Return ProShootout(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProShootout(Number) = value
        End Set
    End Property

    Public Property intProGA(Number As Short) As Short
        Get
            Return ProGA(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProGA(Number) = value
        End Set
    End Property

    Public Property intProSA(Number As Short) As Short
        Get
            Return ProSA(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProSA(Number) = value
        End Set
    End Property

    Public Property intProPim(Number As Short) As Short
        Get
            Return ProPim(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProPim(Number) = value
        End Set
    End Property

    Public Property intProA(Number As Short) As Short
        Get
            Return ProA(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProA(Number) = value
        End Set
    End Property

    Public Property intProPenalityShotsShots(Number As Short) As Short
        Get
            Return ProPenalityShotsShots(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProPenalityShotsShots(Number) = value
        End Set
    End Property

    Public Property intProPenalityShotsGoals(Number As Short) As Short
        Get
            Return ProPenalityShotsGoals(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProPenalityShotsGoals(Number) = value
        End Set
    End Property

    Public Property intProStartGoaler(Number As Short) As Short
        Get
            Return ProStartGoaler(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStartGoaler(Number) = value
        End Set
    End Property

    Public Property intProBackupGoaler(Number As Short) As Short
        Get
            Return ProBackupGoaler(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProBackupGoaler(Number) = value
        End Set
    End Property

    Public Property intProEmptyNetGoal(Number As Short) As Short
        Get
            Return ProEmptyNetGoal(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProEmptyNetGoal(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' The index runs from 0 to 3. The constructor clears only 1 to 3.
    ''' </summary>
    Public Property intProStar(Number As Short) As Short
        Get
            Return ProStar(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStar(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' The farm counters mirror the pro ones in index range and in clamping, so a change to one set
    ''' usually needs the same change to the other.
    ''' </summary>
    Public Property intFarmGp(Number As Short) As Short 'Attribue la valeur à FarmGp
        Get
            Return FarmGp(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmGp(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' Same cap as intProMinPlay: any amount above 2147483647 is stored as 2147483647.
    ''' </summary>
    Public Property intFarmMinPlay(Number As Short) As UInteger
        Get
            Return FarmMinPlay(Number)
        End Get
        Set(value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            FarmMinPlay(Number) = value
        End Set
    End Property

    Public Property intFarmW(Number As Short) As Short 'Attribue la valeur à FarmW
        Get
            Return FarmW(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmW(Number) = value
        End Set
    End Property

    Public Property intFarmL(Number As Short) As Short
        Get
            Return FarmL(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmL(Number) = value
        End Set
    End Property

    Public Property intFarmOTL(Number As Short) As Short 'Attribue la valeur à FarmOTL
        Get
            Return FarmOTL(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmOTL(Number) = value
        End Set
    End Property

    Public Property intFarmShootout(Number As Short) As Short
        Get
            Return FarmShootout(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmShootout(Number) = value
        End Set
    End Property

    Public Property intFarmGA(Number As Short) As Short
        Get
            Return FarmGA(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmGA(Number) = value
        End Set
    End Property

    Public Property intFarmSA(Number As Short) As Short
        Get
            Return FarmSA(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmSA(Number) = value
        End Set
    End Property

    Public Property intFarmPim(Number As Short) As Short 'Attribue la valeur à FarmPim
        Get
            Return FarmPim(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmPim(Number) = value
        End Set
    End Property

    Public Property intFarmA(Number As Short) As Short
        Get
            Return FarmA(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmA(Number) = value
        End Set
    End Property

    Public Property intFarmPenalityShotsShots(Number As Short) As Short
        Get
            Return FarmPenalityShotsShots(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmPenalityShotsShots(Number) = value
        End Set
    End Property

    Public Property intFarmPenalityShotsGoals(Number As Short) As Short
        Get
            Return FarmPenalityShotsGoals(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmPenalityShotsGoals(Number) = value
        End Set
    End Property

    Public Property intFarmStartGoaler(Number As Short) As Short
        Get
            Return FarmStartGoaler(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStartGoaler(Number) = value
        End Set
    End Property

    Public Property intFarmBackupGoaler(Number As Short) As Short
        Get
            Return FarmBackupGoaler(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmBackupGoaler(Number) = value
        End Set
    End Property

    Public Property intFarmEmptyNetGoal(Number As Short) As Short
        Get
            Return FarmEmptyNetGoal(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmEmptyNetGoal(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' Same 0 to 3 index range and negative clamp as intProStar.
    ''' </summary>
    Public Property intFarmStar(Number As Short) As Short
        Get
            Return FarmStar(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStar(Number) = value
        End Set
    End Property

    Public Property booExcludeFromPayroll As Boolean
        Get
            Return ExcludeFromPayroll
        End Get
        Set(value As Boolean)
            ExcludeFromPayroll = value
        End Set
    End Property

    ''' <summary>
    ''' The star-power Singles are clamped to 0 through 32767; for example, 40000.5 is stored as
    ''' 32767 and -0.1 as 0.
    ''' </summary>
    Public Property sngProStarPower7Days As Single
        Get
            Return ProStarPower7Days
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPower7Days = value
        End Set
    End Property

    Public Property sngProStarPower30Days As Single
        Get
            Return ProStarPower30Days
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPower30Days = value
        End Set
    End Property

    Public Property sngProStarPowerYear As Single
        Get
            Return ProStarPowerYear
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerYear = value
        End Set
    End Property

    Public Property sngFarmStarPower7Days As Single
        Get
            Return FarmStarPower7Days
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPower7Days = value
        End Set
    End Property

    Public Property sngFarmStarPower30Days As Single
        Get
            Return FarmStarPower30Days
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPower30Days = value
        End Set
    End Property

    Public Property sngFarmStarPowerYear As Single
        Get
            Return FarmStarPowerYear
        End Get
        Set(value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerYear = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes whichever array NewStat0910 last allocated, so values set before a call to
    ''' NewStat0910 are gone after it.
    ''' </summary>
    Public Property intProSARebound(Number As Short) As Short
        Get
            Return ProSARebound(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProSARebound(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as intProSARebound, for the farm array.
    ''' </summary>
    Public Property intFarmSARebound(Number As Short) As Short
        Get
            Return FarmSARebound(Number)
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmSARebound(Number) = value
        End Set
    End Property

    ''' <summary>
    ''' An ID above 2147483647, such as 3000000000, is stored as 2147483647, so two IDs above the
    ''' cap would end up equal.
    ''' </summary>
    Public Property intUniqueID As UInteger
        Get
            Return UniqueID
        End Get
        Set(value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            UniqueID = value
        End Set
    End Property

    Public Property booProSalaryinFarm As Boolean
        Get
            Return ProSalaryinFarm
        End Get
        Set(value As Boolean)
            ProSalaryinFarm = value
        End Set
    End Property

    ''' <summary>
    ''' The shot and goal counts over 7 and 30 days, at both levels, only change negatives to 0.
    ''' </summary>
    Public Property intProStarPowerSA7Days As Short
        Get
            Return ProStarPowerSA7Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerSA7Days = value
        End Set
    End Property

    Public Property intProStarPowerSA30Days As Short
        Get
            Return ProStarPowerSA30Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerSA30Days = value
        End Set
    End Property

    Public Property intFarmStarPowerSA7Days As Short
        Get
            Return FarmStarPowerSA7Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerSA7Days = value
        End Set
    End Property

    Public Property intFarmStarPowerSA30Days As Short
        Get
            Return FarmStarPowerSA30Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerSA30Days = value
        End Set
    End Property

    Public Property intProStarPowerGA7Days As Short
        Get
            Return ProStarPowerGA7Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerGA7Days = value
        End Set
    End Property

    Public Property intProStarPowerGA30Days As Short
        Get
            Return ProStarPowerGA30Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerGA30Days = value
        End Set
    End Property

    Public Property intFarmStarPowerGA7Days As Short
        Get
            Return FarmStarPowerGA7Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerGA7Days = value
        End Set
    End Property

    Public Property intFarmStarPowerGA30Days As Short
        Get
            Return FarmStarPowerGA30Days
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerGA30Days = value
        End Set
    End Property

    ''' <summary>
    ''' Capped at 2147483647, not at the league maximum that lngSalary applies, so last year's
    ''' salary can be above the current league limit.
    ''' </summary>
    Public Property lngLastYearSalary As UInteger
        Get
            Return LastYearSalary
        End Get
        Set(value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            LastYearSalary = value
        End Set
    End Property

    ''' <summary>
    ''' Same cap as lngLastYearSalary, with no league limits applied.
    ''' </summary>
    Public Property lngLastYearSalaryAverage As UInteger
        Get
            Return LastYearSalaryAverage
        End Get
        Set(value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            LastYearSalaryAverage = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps a jersey number between 0 and 99; for example, 105 is stored as 99.
    ''' </summary>
    Public Property intJersey As Short
        Get
            Return Jersey
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 99 Then value = 99
            Jersey = value
        End Set
    End Property

    ''' <summary>
    ''' NHLID and Note store the string as given, with no format or length check.
    ''' </summary>
    Public Property strNHLID As String
        Get
            Return NHLID
        End Get
        Set(value As String)
            NHLID = value
        End Set
    End Property

    Public Property strNote As String
        Get
            Return Note
        End Get
        Set(value As String)
            Note = value
        End Set
    End Property

    ''' <summary>
    ''' The three draft fields only change negatives to 0. Draft year is not checked against a
    ''' calendar range.
    ''' </summary>
    Public Property intDraftYear As Short
        Get
            Return DraftYear
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            DraftYear = value
        End Set
    End Property

    Public Property intDraftOverallPick As Short
        Get
            Return DraftOverallPick
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            DraftOverallPick = value
        End Set
    End Property

    Public Property intDraftOriginalTeam As Short
        Get
            Return DraftOriginalTeam
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            DraftOriginalTeam = value
        End Set
    End Property

    ''' <summary>
    ''' A plain pass-through. The constructor starts Retire as False.
    ''' </summary>
    Public Property booRetire As Boolean
        Get
            Return Retire
        End Get
        Set(value As Boolean)
            Retire = value
        End Set
    End Property
End Class
