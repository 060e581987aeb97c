' Holds one farm team's record: identity and staff references, playoff and standing flags,
' last-ten and streak summaries, and many statistic arrays indexed by a number from 0 to 110. It
' also keeps home splits, special-team, per-period and per-zone counts, and arena, attendance and
' money totals. Callers read and write every private field through properties. Most numeric
' setters clamp the value into a range before storing it, so out-of-range input is adjusted rather
' than rejected, while an index outside an array's bounds throws. The constructor zeroes the
' fields. NewStat205 and New314 are separate calls made later on an existing instance: one resets
' the arena block, the other brings the flat statistic arrays to 111 entries.
Option Strict On
Option Explicit On
Imports System.Math

''' <summary>
''' All instance fields go into the serialized form, including private ones, the spare arrays and
''' the loop counters i and x. Adding, removing or retyping a field therefore changes what a
''' serialized instance contains.
''' </summary>
<Serializable()>
Public Class TypeFarmTeam
    Private Name As String
    Private Abbre As String
    Private City As String
    Private CoachID As Short
    Private Morale As Single
    Private Division As Short
    Private Captain As Short
    ''' <summary>
    ''' Declared with upper bound 2, so it holds three entries (indexes 0 to 2). It is read and
    ''' written only through the default property intAssistant.
    ''' </summary>
    Private Assistant(2) As Short

    ''' <summary>
    ''' The constructor never assigns this field, so a new instance relies on the Short default of
    ''' zero.
    ''' </summary>
    Private ScheduleGameInAYear As Short

    Private PlayOffEliminated As Boolean
    Private PowerRanking As Short
    Private FullFarm As Boolean

    Private PlayOffWinRound As Short
    Private StandingPlayoffTitle As String
    Private Streak As String
    ''' <summary>
    ''' Each Last10 array has three entries (indexes 0 to 2), matching the Number range the
    ''' intLast10 properties accept.
    ''' </summary>
    Private Last10W(2) As Short
    Private Last10L(2) As Short
    Private Last10T(2) As Short
    Private Last10OTW(2) As Short
    Private Last10OTL(2) As Short
    Private Last10SOW(2) As Short
    Private Last10SOL(2) As Short

    ''' <summary>
    ''' Holds 101 entries (0 to 100), ten fewer than the statistic arrays below. Its setter stores
    ''' values without clamping.
    ''' </summary>
    Private Rivalty(100) As Short
    ''' <summary>
    ''' This array and the flat statistic arrays that follow have 111 entries (0 to 110). Each is
    ''' addressed by the Number argument of its property, and New314 resizes them to exactly this
    ''' length.
    ''' </summary>
    Private GP(110) As Short
    Private W(110) As Short
    Private L(110) As Short
    Private T(110) As Short
    Private OTW(110) As Short
    Private OTL(110) As Short
    Private SOW(110) As Short
    Private SOL(110) As Short
    Private GF(110) As Short
    Private GA(110) As Short

    'home stat
    Private HomeGP(110) As Short
    Private HomeW(110) As Short
    Private HomeL(110) As Short
    Private HomeT(110) As Short
    Private HomeOTW(110) As Short
    Private HomeOTL(110) As Short
    Private HomeSOW(110) As Short
    Private HomeSOL(110) As Short
    Private HomeGF(110) As Short
    Private HomeGA(110) As Short

    'special team stat    
    Private PPAttemp(110) As Short
    Private PPGoal(110) As Short
    Private PKAttemp(110) As Short
    Private PKGoalGA(110) As Short
    Private PKGoalGF(110) As Short

    Private ShotsFor(110) As Short
    Private ShotsAga(110) As Short
    Private ShotsBlock(110) As Short

    ''' <summary>
    ''' Each of these is 111 rows by 5 columns. The first index is the same Number used by the flat
    ''' arrays; the second is the Period14 argument, valid from 0 to 4. New314 does not resize these
    ''' two-dimensional arrays.
    ''' </summary>
    Private ShotsPerPeriod(110, 4) As Short
    Private GoalsPerPeriod(110, 4) As Short

    ''' <summary>
    ''' UInt32 counters shaped 111 by 5, like the per-period arrays. The constructor loop zeroes
    ''' only columns 0 to 3, so column 4 keeps the zero it got at allocation.
    ''' </summary>
    Private PuckTimeInZone(110, 4) As UInt32
    Private PuckTimeControlinZone(110, 4) As UInt32

    Private Shutouts(110) As Short
    Private Goal(110) As Short
    Private Assist(110) As Short
    Private Pim(110) As Short
    Private Hits(110) As Short

    ''' <summary>
    ''' Three columns per row (indexes 0 to 2), addressed by the Zone argument of intFaceOffWon and
    ''' intFaceOffTotal.
    ''' </summary>
    Private FaceOffWon(110, 2) As Short
    Private FaceOffTotal(110, 2) As Short

    '---------------------- Update 3.09
    Private EmptyNetGoal(110) As Short
    ''' <summary>
    ''' A public array of eleven TypeLine slots. The constructor fills every slot with a new
    ''' instance, so after construction no element is Nothing. Because the field is public, callers
    ''' can also replace the whole array.
    ''' </summary>
    Public udtLine(10) As TypeLine

    Private DidNotMakePlayoff As Boolean

    ''' <summary>
    ''' The spare arrays are fixed-size. The constructor leaves them at their defaults: False for
    ''' booSpare, zero for intSpare and lngSpare, and Nothing for each strSpare element.
    ''' </summary>
    Private booSpare(24) As Boolean
    Private ScheduleHomeGameInAYear As Short

    Private TeamThemeID As Short
    Private intSpare(98) As Short
    Private strSpare(10) As String

    ''' <summary>
    ''' Three-entry arena arrays (indexes 0 to 2), zeroed both by the constructor and by NewStat205.
    ''' </summary>
    Private ArenaCapacity(2) As UInt32
    Private TicketPrice(2) As Short
    Private Attendance(2) As UInt32
    Private TotalAttendance As UInt32
    Private TotalIncome As UInt32
    Private SeasonTicket As Single
    Private TeamPopularity As Single
    Private lngSpare(86) As UInt32

    '---------------------- Update 2.0
    Private ExpenseThisSeason As UInt32
    Private Payroll As UInt32

    ''' <summary>
    ''' These loop counters are instance fields, not locals, shared by the constructor and
    ''' NewStat205, and they are serialized with the object. After New finishes, i holds 11 (from
    ''' the udtLine loop) and x holds 4 (from the last puck-time loop).
    ''' </summary>
    Private i As Short
    Private x As Short

    ''' <summary>
    ''' Builds a zeroed team: empty strings, False flags, zero counters and a fresh TypeLine in
    ''' every line slot. Fields it does not assign, such as ScheduleGameInAYear and the spare
    ''' arrays, keep their language defaults.
    ''' </summary>
    Public Sub New()
        ' If any step throws, control jumps straight to CatchError, and every assignment after the
        ' failing step is skipped for this instance.
        Try
            'REMEMBER
            'MUST SYNC FARMTEAM_STAT AND CHANGE SEASON
            'MUST SYNC ABOVE FOR STAFF TOO
            ' REMEMBER ! SEARCH "Update 1.01" !!! MUST UPDATE AND SYNC THE FARM TEAM STAT AS WELL 
            'Init

            '1-Team information
            Name = ""
            ' The string fields start as empty strings rather than Nothing, so callers reading
            ' strName, strAbbre or strCity right after construction get a string they can use
            ' directly.
            Abbre = ""
            City = ""
            CoachID = 0
            Morale = 0
            Division = 0
            Captain = 0
            ' Covers exactly the three Assistant slots. New Short produces zero, and the next line
            ' stores zero again.
            For i = 0 To 2
                Assistant(i) = New Short
                Assistant(i) = 0
            Next

            '2-Standing and playoff
            PlayOffEliminated = False
            PowerRanking = 0
            FullFarm = False

            '3-GP/W/L/T/SOW/SOL
            '3.01 - Last 10
            PlayOffWinRound = 0
            StandingPlayoffTitle = ""
            Streak = ""
            ' One pass zeroes all seven Last10 arrays at the same index, since they share the 0 to
            ' 2 bound.
            For i = 0 To 2
                Last10W(i) = 0
                Last10L(i) = 0
                Last10T(i) = 0
                Last10OTW(i) = 0
                Last10OTL(i) = 0
                Last10SOW(i) = 0
                Last10SOL(i) = 0
            Next

            '3.1-Rivalty
            For i = 0 To 100
                Rivalty(i) = New Short
                Rivalty(i) = 0
            Next

            '4-PK/PP%/Shut/Goal/Assist/+-/PIM/Hits/ZoneStartRatio/ShootoutWinRatio
            For i = 0 To 110
                GP(i) = New Short
                W(i) = New Short
                L(i) = New Short
                T(i) = New Short
                OTW(i) = New Short
                OTL(i) = New Short
                SOW(i) = New Short
                SOL(i) = New Short
                GF(i) = New Short
                GA(i) = New Short
                HomeGP(i) = New Short
                HomeW(i) = New Short
                HomeL(i) = New Short
                HomeT(i) = New Short
                HomeOTW(i) = New Short
                HomeOTL(i) = New Short
                HomeSOW(i) = New Short
                HomeSOL(i) = New Short
                HomeGF(i) = New Short
                HomeGA(i) = New Short
                PPAttemp(i) = New Short
                PPGoal(i) = New Short
                PKAttemp(i) = New Short
                PKGoalGA(i) = New Short
                PKGoalGF(i) = New Short
                ShotsFor(i) = New Short
                ShotsAga(i) = New Short
                ShotsBlock(i) = New Short
                Shutouts(i) = New Short
                Goal(i) = New Short
                Assist(i) = New Short
                Pim(i) = New Short
                Hits(i) = New Short
                EmptyNetGoal(i) = New Short

                GP(i) = 0
                W(i) = 0
                L(i) = 0
                T(i) = 0


                OTW(i) = 0
                OTL(i) = 0
                SOW(i) = 0
                SOL(i) = 0
                GF(i) = 0
                GA(i) = 0

                HomeGP(i) = 0
                HomeW(i) = 0
                HomeL(i) = 0
                HomeT(i) = 0
                HomeOTW(i) = 0
                HomeOTL(i) = 0
                HomeSOW(i) = 0
                HomeSOL(i) = 0
                HomeGF(i) = 0
                HomeGA(i) = 0

                PPAttemp(i) = 0
                PPGoal(i) = 0
                PKAttemp(i) = 0
                PKGoalGA(i) = 0
                PKGoalGF(i) = 0

                ShotsFor(i) = 0
                ShotsAga(i) = 0
                ShotsBlock(i) = 0
                Shutouts(i) = 0
                Goal(i) = 0
                Assist(i) = 0
                Pim(i) = 0
                Hits(i) = 0
                EmptyNetGoal(i) = 0

                ' The range 0 to 2 matches the FaceOff arrays' second bound. Each row gets all
                ' three zone columns reset.
                For x = 0 To 2
                    FaceOffWon(i, x) = New Short
                    FaceOffWon(i, x) = 0
                    FaceOffTotal(i, x) = New Short
                    FaceOffTotal(i, x) = 0
                Next

                ' The range 0 to 4 covers all five period columns of ShotsPerPeriod and
                ' GoalsPerPeriod for the current row.
                For x = 0 To 4
                    ShotsPerPeriod(i, x) = New Short
                    ShotsPerPeriod(i, x) = 0
                    GoalsPerPeriod(i, x) = New Short
                    GoalsPerPeriod(i, x) = 0
                Next

                ' This loop stops at column 3, although the puck-time arrays have columns 0 to 4.
                For x = 0 To 3
                    PuckTimeInZone(i, x) = New UInt32
                    PuckTimeInZone(i, x) = 0
                    PuckTimeControlinZone(i, x) = New UInt32
                    PuckTimeControlinZone(i, x) = 0
                Next
            Next

            Payroll = 0

            ' Performs the same arena reset that NewStat205 does, so a new instance and one passed
            ' through NewStat205 agree on these six values.
            For i = 0 To 2
                ArenaCapacity(i) = New UInt32
                TicketPrice(i) = New Short
                Attendance(i) = New UInt32
                ArenaCapacity(i) = 0
                TicketPrice(i) = 0
                Attendance(i) = 0
            Next
            TotalAttendance = 0
            TotalIncome = 0
            SeasonTicket = 0
            TeamPopularity = 0

            ' Covers all eleven udtLine slots (0 to 10), matching the array's declared bound.
            For i = 0 To 10
                udtLine(i) = New TypeLine
            Next

            DidNotMakePlayoff = False
            ExpenseThisSeason = 0


            ScheduleHomeGameInAYear = 0

            TeamThemeID = 0
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the three arena arrays with fresh zeroed ones and zeroes SeasonTicket,
    ''' TotalAttendance and TotalIncome. TeamPopularity, Payroll and the statistics are left as they
    ''' were. It uses the shared field i as its loop counter, so i ends at 3.
    ''' </summary>
    Public Sub NewStat205()
        'Update 2.05
        Try
            ' ReDim without Preserve discards the current arrays entirely. Any attendance or price
            ' data stored before the call is gone afterward, not just zeroed in place.
            ReDim ArenaCapacity(2)
            ReDim TicketPrice(2)
            ReDim Attendance(2)
            For i = 0 To 2
                ArenaCapacity(i) = New UInt32
                TicketPrice(i) = New Short
                Attendance(i) = New UInt32
                ArenaCapacity(i) = 0
                TicketPrice(i) = 0
                Attendance(i) = 0
            Next
            SeasonTicket = 0
            TotalAttendance = 0
            TotalIncome = 0
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Uses Array.Resize to bring each flat statistic array to 111 elements. Existing values are
    ''' kept up to the new length, and added slots are zero. For example, a 100-element GP keeps
    ''' indexes 0 to 99 and gains zeroed 100 to 110, while an array already at 111 keeps its length.
    ''' Rivalty, the Last10 arrays and every two-dimensional array are left unchanged.
    ''' </summary>
    Public Sub New314()
        Try
            '#Pre-Release 3.14
            Array.Resize(GP, 111)

            Array.Resize(W, 111)
            Array.Resize(L, 111)
            Array.Resize(T, 111)
            Array.Resize(OTW, 111)
            Array.Resize(OTL, 111)
            Array.Resize(SOW, 111)
            Array.Resize(SOL, 111)
            Array.Resize(GF, 111)
            Array.Resize(GA, 111)
            Array.Resize(HomeGP, 111)
            Array.Resize(HomeW, 111)
            Array.Resize(HomeL, 111)
            Array.Resize(HomeT, 111)
            Array.Resize(HomeOTW, 111)
            Array.Resize(HomeOTL, 111)
            Array.Resize(HomeSOW, 111)
            Array.Resize(HomeSOL, 111)
            Array.Resize(HomeGF, 111)
            Array.Resize(HomeGA, 111)

            Array.Resize(PPAttemp, 111)
            Array.Resize(PPGoal, 111)
            Array.Resize(PKAttemp, 111)
            Array.Resize(PKGoalGA, 111)
            Array.Resize(PKGoalGF, 111)

            Array.Resize(ShotsFor, 111)
            Array.Resize(ShotsAga, 111)
            Array.Resize(ShotsBlock, 111)

            Array.Resize(Shutouts, 111)
            Array.Resize(Goal, 111)
            Array.Resize(Assist, 111)
            Array.Resize(Pim, 111)
            Array.Resize(Hits, 111)

            Array.Resize(EmptyNetGoal, 111)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    'Property name
    Property strName() As String
        Get
            Return Name
        End Get
        Set(ByVal Value As String)
            Name = Value
        End Set
    End Property

    'Property strShortName
    Property strAbbre() As String
        Get
            Return Abbre
        End Get
        Set(ByVal Value As String)
            Abbre = Value
        End Set
    End Property

    Property strCity() As String
        Get
            Return City
        End Get
        Set(ByVal Value As String)
            City = Value
        End Set
    End Property

    'Property CoachID
    Property intCoachID() As Short
        Get
            Return CoachID
        End Get
        Set(ByVal Value As Short)
            ' Clamps to the range 0 to 500 before storing. For example, 600 is stored as 500 and
            ' -3 as 0.
            If Value < 0 Then Value = 0
            If Value > 500 Then Value = 500
            CoachID = Value
        End Set
    End Property

    'Property Morale
    Property intMorale() As Single
        Get
            Return Morale
        End Get
        Set(ByVal Value As Single)
            ' Clamps morale to 0 to 100. For example, 130.5 becomes 100 and -2 becomes 0.
            If Value < 0 Then Value = 0
            If Value > 100 Then Value = 100
            Morale = Value
        End Set
    End Property

    Property intDivision() As Short
        Get
            Return Division
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            ' Clamps the division to 0 to 6. For example, 9 is stored as 6.
            If value > 6 Then value = 6 'Update 3.14
            Division = value
        End Set
    End Property
    'Property Captain
    Property intCaptain() As Short
        Get
            Return Captain
        End Get
        Set(ByVal Value As Short)
            ' A negative value is stored as 0; any other value is stored as given.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Captain = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared Default, so an instance can be indexed directly, as in team(1), to reach
    ''' Assistant(1). Number must be 0 to 2, or the array access throws. The setter turns negatives
    ''' into 0.
    ''' </summary>
    Default Property intAssistant(ByVal Number As Short) As Short
        Get
            Return Assistant(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Assistant(Number) = Value
        End Set
    End Property
    Property intScheduleGameInAYear() As Short
        Get
            Return ScheduleGameInAYear
        End Get
        Set(ByVal Value As Short)
            ' Clamps to 0 to 5000. For example, 6000 is stored as 5000.
            If Value < 0 Then Value = 0
            If Value > 5000 Then Value = 5000
            ScheduleGameInAYear = Value
        End Set
    End Property

    'Property PlayOffEliminated
    Property booPlayOffEliminated() As Boolean
        Get
            Return PlayOffEliminated
        End Get
        Set(ByVal Value As Boolean)
            PlayOffEliminated = Value
        End Set
    End Property
    'Property PowerRanking
    Property intPowerRanking() As Short
        Get
            Return PowerRanking
        End Get
        Set(ByVal Value As Short)
            ' A negative ranking is stored as 0.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PowerRanking = Value
        End Set
    End Property
    'Add Update 3.0
    'Property FullFarm
    Property booFullFarm() As Boolean
        Get
            Return FullFarm
        End Get
        Set(ByVal Value As Boolean)
            FullFarm = Value
        End Set
    End Property

    'Property PlayOffWinRound
    Property intPlayOffWinRound() As Short
        Get
            Return PlayOffWinRound

        End Get
        Set(ByVal Value As Short)
            ' A negative round count is stored as 0.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PlayOffWinRound = Value
        End Set
    End Property


    'Property StandingPlayoffTitle
    Property strStandingPlayoffTitle() As String
        Get
            Return StandingPlayoffTitle
        End Get
        Set(ByVal Value As String)
            StandingPlayoffTitle = Value
        End Set
    End Property
    Property strStreak() As String
        Get
            Return Streak
        End Get
        Set(ByVal Value As String)
            Streak = Value
        End Set
    End Property
    ''' <summary>
    ''' All seven Last10 properties take a Number from 0 to 2, matching the three-entry arrays. Each
    ''' setter turns a negative value into 0.
    ''' </summary>
    Property intLast10W(ByVal Number As Short) As Short
        Get
            Return Last10W(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Last10W(Number) = Value
        End Set
    End Property
    Property intLast10L(ByVal Number As Short) As Short
        Get
            Return Last10L(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Last10L(Number) = Value
        End Set
    End Property
    Property intLast10T(ByVal Number As Short) As Short
        Get
            Return Last10T(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Last10T(Number) = Value
        End Set
    End Property
    Property intLast10OTW(ByVal Number As Short) As Short
        Get
            Return Last10OTW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Last10OTW(Number) = Value
        End Set
    End Property
    Property intLast10OTL(ByVal Number As Short) As Short
        Get
            Return Last10OTL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Last10OTL(Number) = Value
        End Set
    End Property
    Property intLast10SOW(ByVal Number As Short) As Short
        Get
            Return Last10SOW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Last10SOW(Number) = Value
        End Set
    End Property
    Property intLast10SOL(ByVal Number As Short) As Short
        Get
            Return Last10SOL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Last10SOL(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Number must be 0 to 100. Unlike its neighbours, this setter applies no clamping, so negative
    ''' values are stored as given.
    ''' </summary>
    Property intRivalty(ByVal Number As Short) As Short
        Get
            Return Rivalty(Number)
        End Get
        Set(ByVal Value As Short)
            Rivalty(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' This property and the flat ones after it share one pattern. Number indexes the 0 to 110
    ''' array, the getter returns the stored value, and the setter turns negatives into 0 before
    ''' storing.
    ''' </summary>
    Property intGP(ByVal Number As Short) As Short
        Get
            Return GP(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            GP(Number) = Value
        End Set
    End Property
    Property intW(ByVal Number As Short) As Short
        Get
            Return W(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            W(Number) = Value
        End Set
    End Property
    Property intL(ByVal Number As Short) As Short
        Get
            Return L(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            L(Number) = Value
        End Set
    End Property
    Property intT(ByVal Number As Short) As Short
        Get
            Return T(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            T(Number) = Value
        End Set
    End Property
    Property intOTW(ByVal Number As Short) As Short
        Get
            Return OTW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            OTW(Number) = Value
        End Set
    End Property
    Property intOTL(ByVal Number As Short) As Short
        Get
            Return OTL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            OTL(Number) = Value
        End Set
    End Property
    Property intSOW(ByVal Number As Short) As Short
        Get
            Return SOW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            SOW(Number) = Value
        End Set
    End Property
    Property intSOL(ByVal Number As Short) As Short
        Get
            Return SOL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            SOL(Number) = Value
        End Set
    End Property
    Property intGF(ByVal Number As Short) As Short
        Get
            Return GF(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            GF(Number) = Value
        End Set
    End Property
    Property intGA(ByVal Number As Short) As Short
        Get
            Return GA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            GA(Number) = Value
        End Set
    End Property
    Property intHomeGP(ByVal Number As Short) As Short
        Get
            Return HomeGP(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeGP(Number) = Value
        End Set
    End Property
    Property intHomeW(ByVal Number As Short) As Short
        Get
            Return HomeW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeW(Number) = Value
        End Set
    End Property
    Property intHomeL(ByVal Number As Short) As Short
        Get
            Return HomeL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeL(Number) = Value
        End Set
    End Property
    Property intHomeT(ByVal Number As Short) As Short
        Get
            Return HomeT(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeT(Number) = Value
        End Set
    End Property
    Property intHomeOTW(ByVal Number As Short) As Short
        Get
            Return HomeOTW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeOTW(Number) = Value
        End Set
    End Property
    Property intHomeOTL(ByVal Number As Short) As Short
        Get
            Return HomeOTL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeOTL(Number) = Value
        End Set
    End Property
    Property intHomeSOW(ByVal Number As Short) As Short
        Get
            Return HomeSOW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeSOW(Number) = Value
        End Set
    End Property
    Property intHomeSOL(ByVal Number As Short) As Short
        Get
            Return HomeSOL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeSOL(Number) = Value
        End Set
    End Property
    Property intHomeGF(ByVal Number As Short) As Short
        Get
            Return HomeGF(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeGF(Number) = Value
        End Set
    End Property
    Property intHomeGA(ByVal Number As Short) As Short
        Get
            Return HomeGA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            HomeGA(Number) = Value
        End Set
    End Property
    Property intPPAttemp(ByVal Number As Short) As Short
        Get
            Return PPAttemp(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPAttemp(Number) = Value
        End Set
    End Property
    Property intPPGoal(ByVal Number As Short) As Short
        Get
            Return PPGoal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPGoal(Number) = Value
        End Set
    End Property
    Property intPKAttemp(ByVal Number As Short) As Short
        Get
            Return PKAttemp(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKAttemp(Number) = Value
        End Set
    End Property
    Property intPKGoalGA(ByVal Number As Short) As Short
        Get
            Return PKGoalGA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKGoalGA(Number) = Value
        End Set
    End Property
    Property intPKGoalGF(ByVal Number As Short) As Short
        Get
            Return PKGoalGF(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKGoalGF(Number) = Value
        End Set
    End Property
    Property intShotsFor(ByVal Number As Short) As Short
        Get
            Return ShotsFor(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ShotsFor(Number) = Value
        End Set
    End Property
    Property intShotsAga(ByVal Number As Short) As Short
        Get
            Return ShotsAga(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ShotsAga(Number) = Value
        End Set
    End Property
    Property intShotsBlock(ByVal Number As Short) As Short
        Get
            Return ShotsBlock(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ShotsBlock(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Number selects the row (0 to 110) and Period14 the column (0 to 4). Either index outside its
    ''' range throws, and the setter clamps negatives to 0.
    ''' </summary>
    Property intShotsPerPeriod(ByVal Number As Short, ByVal Period14 As Short) As Short
        Get
            Return ShotsPerPeriod(Number, Period14)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ShotsPerPeriod(Number, Period14) = Value
        End Set
    End Property

    Property intGoalsPerPeriod(ByVal Number As Short, ByVal Period14 As Short) As Short
        Get
            Return GoalsPerPeriod(Number, Period14)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            GoalsPerPeriod(Number, Period14) = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is UInt32 and is capped at 2147483647. For example, 3,000,000,000 is stored as
    ''' 2147483647. Period13 must be 0 to 4 to stay within the array.
    ''' </summary>
    Property lngPuckTimeInZone(ByVal Number As Short, ByVal Period13 As Short) As UInt32
        Get
            Return PuckTimeInZone(Number, Period13)
        End Get
        Set(ByVal Value As UInt32)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            PuckTimeInZone(Number, Period13) = Value
        End Set
    End Property

    ''' <summary>
    ''' Number is an Integer here, while the other indexed properties take a Short. The array still
    ''' accepts only rows 0 to 110, and the same 2147483647 cap applies.
    ''' </summary>
    Property lngPuckTimeControlinZone(ByVal Number As Integer, ByVal Period13 As Short) As UInt32
        Get
            Return PuckTimeControlinZone(Number, Period13)
        End Get
        Set(ByVal Value As UInt32)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            PuckTimeControlinZone(Number, Period13) = Value
        End Set
    End Property
    Property intShutouts(ByVal Number As Short) As Short
        Get
            Return Shutouts(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Shutouts(Number) = Value
        End Set
    End Property
    Property intGoal(ByVal Number As Short) As Short
        Get
            Return Goal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Goal(Number) = Value
        End Set
    End Property
    Property intAssist(ByVal Number As Short) As Short
        Get
            Return Assist(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Assist(Number) = Value
        End Set
    End Property
    Property intPim(ByVal Number As Short) As Short
        Get
            Return Pim(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Pim(Number) = Value
        End Set
    End Property
    Property intHits(ByVal Number As Short) As Short
        Get
            Return Hits(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Hits(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Zone must be 0 to 2, the FaceOff arrays' second bound. The setter clamps negatives to 0, as
    ''' does intFaceOffTotal below.
    ''' </summary>
    Property intFaceOffWon(ByVal Number As Short, ByVal Zone As Short) As Short
        Get
            Return FaceOffWon(Number, Zone)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FaceOffWon(Number, Zone) = Value
        End Set
    End Property
    Property intFaceOffTotal(ByVal Number As Short, ByVal Zone As Short) As Short
        Get
            Return FaceOffTotal(Number, Zone)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FaceOffTotal(Number, Zone) = Value
        End Set
    End Property
    Property intEmptyNetGoal(ByVal Number As Short) As Short
        Get
            Return EmptyNetGoal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            EmptyNetGoal(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Payroll is capped at 2147483647. For example, 2,500,000,000 is stored as 2147483647.
    ''' </summary>
    Property lngPayroll() As UInt32
        Get
            Return Payroll
        End Get
        Set(ByVal Value As UInt32)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            Payroll = Value
        End Set
    End Property

    ''' <summary>
    ''' Number must be 0 to 2 for all three arena arrays. This setter caps capacity at 2147483647.
    ''' </summary>
    Property lngArenaCapacity(ByVal Number As Short) As UInt32
        Get
            Return ArenaCapacity(Number)
        End Get
        Set(ByVal Value As UInt32)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            ArenaCapacity(Number) = Value
        End Set
    End Property
    Property intTicketPrice(ByVal Number As Short) As Short
        Get
            Return TicketPrice(Number)
        End Get
        Set(ByVal Value As Short)
            ' A negative price is stored as 0.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            TicketPrice(Number) = Value
        End Set
    End Property
    Property lngAttendance(ByVal Number As Short) As UInt32
        Get
            Return Attendance(Number)
        End Get
        Set(ByVal Value As UInt32)
            ' Attendance per slot is capped at 2147483647, like the other UInt32 setters.
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            Attendance(Number) = Value
        End Set
    End Property
    '3.11      4-2
    Property lngTotalAttendance() As UInt32
        Get
            Return TotalAttendance
        End Get
        Set(ByVal Value As UInt32)
            ' The season totals, attendance here and income below, share the 2147483647 cap.
            ' NewStat205 zeroes both.
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            TotalAttendance = Value
        End Set
    End Property
    Property lngTotalIncome() As UInt32
        Get
            Return TotalIncome
        End Get
        Set(ByVal Value As UInt32)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            TotalIncome = Value
        End Set
    End Property
    Property sngSeasonTicket() As Single
        Get
            Return SeasonTicket
        End Get
        Set(ByVal Value As Single)
            ' Clamps to 0 to 100. For example, 120 becomes 100.
            If Value < 0 Then Value = 0
            If Value > 100 Then Value = 100
            SeasonTicket = Value
        End Set
    End Property
    Property sngTeamPopularity() As Single
        Get
            Return TeamPopularity
        End Get
        Set(ByVal Value As Single)
            ' Clamps to 0 to 999.99. For example, 1200 is stored as 999.99.
            If Value < 0 Then Value = 0
            If Value > 999.99 Then Value = 999.99
            TeamPopularity = Value
        End Set
    End Property
    '3.12 

    Property booDidNotMakePlayoff() As Boolean
        Get
            Return DidNotMakePlayoff
        End Get
        Set(ByVal value As Boolean)
            DidNotMakePlayoff = value
        End Set
    End Property

    'Update 2.0
    Property lngExpenseThisSeason() As UInt32
        Get
            Return ExpenseThisSeason
        End Get
        Set(ByVal Value As UInt32)
            ' The season expense total is capped at 2147483647, like Payroll.
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            ExpenseThisSeason = Value
        End Set
    End Property


    'Update 1.02
    Property intScheduleHomeGameInAYear() As Short
        Get
            Return ScheduleHomeGameInAYear
        End Get
        Set(ByVal Value As Short)
            ' Clamps to 0 to 5000, the same range as intScheduleGameInAYear. The constructor
            ' explicitly sets this field to zero.
            If Value < 0 Then Value = 0
            If Value > 5000 Then Value = 5000
            ScheduleHomeGameInAYear = Value
        End Set
    End Property
    Property intTeamThemeID() As Short
        Get
            Return TeamThemeID
        End Get
        Set(ByVal Value As Short)
            ' A negative theme id is stored as 0. The constructor starts this field at zero.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            TeamThemeID = Value
        End Set
    End Property
End Class
