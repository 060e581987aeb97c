' Holds one team's full state as a single serializable object. It keeps identity strings, arena,
' ticket and attendance figures, finances, schedule counts and playoff flags. It also has
' statistic arrays indexed 0 to 110 (some with a second dimension), draft, waiver and rivalry
' lists, and child collections of line, farm, draft, free-agent and message objects. The
' constructor fills each field and creates each child object. New229 and New314 are separate calls
' that rebuild or resize particular arrays on an existing instance. Every numeric property except
' intRivalty runs its value through bound checks before storing it. Because the class is
' Serializable, every instance field belongs to its serialized form, including the loop counters
' and the spare arrays.
Option Strict Off
Option Explicit On

''' <summary>
''' Binary serialization of a Serializable class writes every instance field, private ones included.
''' Renaming, retyping, resizing or removing a field therefore changes the shape of the stored data
''' that instances are written to and read back from.
''' </summary>
<Serializable()> Public Class TypeTeam
    ''' <summary>
    ''' Loop counter kept as a class-level field rather than a local. The constructor and New229
    ''' both reuse it, and as an instance field it is serialized along with the team data.
    ''' </summary>
    Dim i As Short
    ''' <summary>
    ''' Inner loop counter for the second dimension of the two-dimensional statistic arrays. Only
    ''' the constructor uses it.
    ''' </summary>
    Dim x As Short

    ''' <summary>
    ''' Writes the backing fields directly rather than through the properties, so the setters'
    ''' bounds do not apply here. For example, Division starts at 0 even though intDivision never
    ''' stores less than 1. The array fields are already allocated by their own declarations, so the
    ''' loops below only write elements and create child objects.
    ''' </summary>
    Sub New()
        ' One Try wraps the whole body. If any step throws, the exception is passed to CatchError
        ' instead of reaching the caller. Every field after the failing step keeps its language
        ' default: zero, False, or Nothing for strings and object slots.
        Try
            Use = False
            ' Assigns the field to itself, so Number keeps the Short default of 0 that it already
            ' has.
            Number = Number
            Name = ""
            Abbre = ""
            GM = ""
            Messenger = ""
            Email = ""
            City = ""
            Arena = ""
            Password = ""
            Division = 0
            Captain = 0

            ' Assistant is declared with upper bound 2, so this clears its three slots.
            For i = 0 To 2
                Assistant(i) = 0
            Next i

            ' ArenaCapacity, TicketPrice and Attendance share the index range 0 to 5, so one loop
            ' clears all three.
            For i = 0 To 5
                ArenaCapacity(i) = 0
                TicketPrice(i) = 0
                Attendance(i) = 0
            Next i

            SeasonTicket = 0
            Finance = 0
            Payroll = 0
            TotalAttendance = 0
            TotalIncome = 0
            CoachID = 0
            ScheduleGameInAYear = 0
            Morale = 0
            PlayOffEliminated = False
            PowerRanking = 0
            ExpansionNumberProtect = 0
            BonusSalary = 0
            LinesLoad = 0
            ExpansionNumberProtect = 0
            PlayOffWinRound = 0
            LuxuryTaxeTotal = 0
            StandingPlayoffTitle = ""
            Streak = ""

            ' Each of the seven Last10 arrays has three slots, 0 to 2, cleared together here.
            For i = 0 To 2
                Last10W(i) = 0
                Last10L(i) = 0
                Last10T(i) = 0
                Last10OTW(i) = 0
                Last10OTL(i) = 0
                Last10SOW(i) = 0
                Last10SOL(i) = 0
            Next i

            ' Rivalty has 101 slots, 0 to 100.
            For i = 0 To 100
                Rivalty(i) = 0
            Next i

            ' One pass over rows 0 to 110 clears the matching entry of all 34 one-dimensional
            ' statistic arrays. The same pass clears that row of each two-dimensional array
            ' through the inner loops. New314 resizes the same 34 arrays.
            For i = 0 To 110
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

                ' FaceOffWon and FaceOffTotal have three columns, 0 to 2, per row.
                For x = 0 To 2
                    FaceOffWon(i, x) = 0
                    FaceOffTotal(i, x) = 0
                Next x

                ' ShotsPerPeriod and GoalsPerPeriod have five columns, 0 to 4, per row.
                For x = 0 To 4
                    ShotsPerPeriod(i, x) = 0
                    GoalsPerPeriod(i, x) = 0
                Next x

                ' Both puck-time arrays are declared with columns 0 to 4, but this loop stops at
                ' 3. Column 4 keeps the zero that a newly allocated UInteger array already holds.
                For x = 0 To 3
                    PuckTimeInZone(i, x) = 0
                    PuckTimeControlinZone(i, x) = 0
                Next x
            Next i

            ' Each of the 11 udtLine slots gets its own TypeLine, so no two slots refer to the
            ' same object.
            For i = 0 To 10
                udtLine(i) = New TypeLine
            Next i

            ' Replaces the TypeFarmTeam that the field's own New initializer already created with
            ' a second fresh instance.
            udtFarm = New TypeFarmTeam

            ' Creates 101 separate TypeFreeAgentClient objects, one per slot 0 to 100.
            For i = 0 To 100
                udtFreeAgents(i) = New TypeFreeAgentClient
            Next i

            ' Creates 151 separate TypeDraft objects, one per slot 0 to 150.
            For i = 0 To 150
                udtDraft(i) = New TypeDraft
            Next i

            ' DraftOrder has 251 slots, 0 to 250, all set to 0.
            For i = 0 To 250
                DraftOrder(i) = 0
            Next i

            ProGMResetStat = False
            FarmGMResetStat = False

            ' WaiverPick and WaiverSend share the index range 0 to 10, so one loop clears both.
            For i = 0 To 10
                WaiverPick(i) = 0
                WaiverSend(i) = 0
            Next i

            ClientVersion = ""
            DidNotMakePlayoff = False
            TeamPopularity = 0
            ExpenseThisSeason = 0
            LastLoadFileDate = ""
            FailAutoRoster = 0
            FailProAutoLine = 0
            FailFarmAutoLine = 0
            FailSimulation = 0
            UniqueID = 0
            ScheduleHomeGameInAYear = 0
            WebPassword = ""

            ' Fills all 21 message slots so none is Nothing after construction. New229 repeats
            ' this on an existing instance.
            For i = 0 To 20
                udtMessage(i) = New TypeMessage
            Next i

            ' SpecialSalaryCap has 11 slots, 0 to 10.
            For i = 0 To 10
                SpecialSalaryCap(i) = 0
            Next i

            TeamThemeID = 0
        Catch ex As Exception
            ' Any exception from the steps above ends up here. The object is still returned,
            ' possibly only partly initialized.
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the message list and the special salary cap array on an existing instance. ReDim
    ''' without Preserve allocates new arrays, so messages and cap values stored before the call are
    ''' discarded. Afterwards udtMessage holds 21 fresh TypeMessage objects and SpecialSalaryCap
    ''' holds 11 zeros. Failures go to CatchError, leaving whatever was reallocated before the
    ''' failing step.
    ''' </summary>
    Public Sub New229()
        Try
            ReDim udtMessage(20)

            ' ReDim leaves object elements as Nothing, so each slot needs a new TypeMessage before
            ' callers read its members.
            For i = 0 To 20
                udtMessage(i) = New TypeMessage
            Next i

            ReDim SpecialSalaryCap(10)

            For i = 0 To 10
                SpecialSalaryCap(i) = 0
            Next i
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resizes each of the 34 one-dimensional statistic arrays to indices 0 to 110 while keeping
    ''' existing values. ReDim Preserve copies as many elements as fit into the new array. An array
    ''' of 81 elements keeps entries 0 to 80 and gains entries 81 to 110 as zeros, while a longer
    ''' array loses everything past 110. The two-dimensional arrays such as ShotsPerPeriod are not
    ''' touched, and ReDim Preserve could only change their last dimension.
    ''' </summary>
    Public Sub New314()
        Try
            ' Each line is independent. If one throws, the arrays already handled keep their new
            ' length and the rest keep their old one.
            ReDim Preserve GP(110)
            ReDim Preserve W(110)
            ReDim Preserve L(110)
            ReDim Preserve T(110)
            ReDim Preserve OTW(110)
            ReDim Preserve OTL(110)
            ReDim Preserve SOW(110)
            ReDim Preserve SOL(110)
            ReDim Preserve GF(110)
            ReDim Preserve GA(110)
            ReDim Preserve HomeGP(110)
            ReDim Preserve HomeW(110)
            ReDim Preserve HomeL(110)
            ReDim Preserve HomeT(110)
            ReDim Preserve HomeOTW(110)
            ReDim Preserve HomeOTL(110)
            ReDim Preserve HomeSOW(110)
            ReDim Preserve HomeSOL(110)
            ReDim Preserve HomeGF(110)
            ReDim Preserve HomeGA(110)
            ReDim Preserve PPAttemp(110)
            ReDim Preserve PPGoal(110)
            ReDim Preserve PKAttemp(110)
            ReDim Preserve PKGoalGA(110)
            ReDim Preserve PKGoalGF(110)
            ReDim Preserve ShotsFor(110)
            ReDim Preserve ShotsAga(110)
            ReDim Preserve ShotsBlock(110)
            ReDim Preserve Shutouts(110)
            ReDim Preserve Goal(110)
            ReDim Preserve Assist(110)
            ReDim Preserve Pim(110)
            ReDim Preserve Hits(110)
            ' Last of the 34 arrays. The list matches the one-dimensional arrays cleared in the
            ' constructor's 0-to-110 loop.
            ReDim Preserve EmptyNetGoal(110)
        Catch ex As Exception
            ' Exceptions from any resize are passed to CatchError and do not reach the caller.
            CatchError(ex)
        End Try
    End Sub

    '--------------------------------------------------
    Private Use As Boolean
    ''' <summary>
    ''' Properties in this class carry no access modifier, which makes them Public in a Visual Basic
    ''' class.
    ''' </summary>
    Property booUse() As Boolean
        Get
            Return Use
        End Get
        Set(ByVal value As Boolean)
            Use = value
        End Set
    End Property
    '--------------------------------------------------
    Private Number As Short
    ''' <summary>
    ''' Negative values are stored as 0, so setting -3 leaves Number at 0.
    ''' </summary>
    Property intNumber() As Short
        Get
            Return Number
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Number = value
        End Set
    End Property
    '--------------------------------------------------
    Private Name As String
    ''' <summary>
    ''' The string properties in this class store whatever they are given, including Nothing or an
    ''' empty string, with no length or content check.
    ''' </summary>
    Property strName() As String
        Get
            Return Name
        End Get
        Set(ByVal value As String)
            Name = value
        End Set
    End Property
    '--------------------------------------------------
    Private Abbre As String
    Property strAbbre() As String
        Get
            Return Abbre
        End Get
        Set(ByVal value As String)
            Abbre = value
        End Set
    End Property
    '--------------------------------------------------
    Private GM As String
    Property strGM() As String
        Get
            Return GM
        End Get
        Set(ByVal value As String)
            GM = value
        End Set
    End Property
    '--------------------------------------------------
    Private Messenger As String
    Property strMessenger() As String
        Get
            Return Messenger
        End Get
        Set(ByVal value As String)
            Messenger = value
        End Set
    End Property
    '--------------------------------------------------
    Private Email As String
    Property strEmail() As String
        Get
            Return Email
        End Get
        Set(ByVal value As String)
            Email = value
        End Set
    End Property
    '--------------------------------------------------
    Private City As String
    Property strCity() As String
        Get
            Return City
        End Get
        Set(ByVal value As String)
            City = value
        End Set
    End Property
    '--------------------------------------------------
    Private Arena As String
    Property strArena() As String
        Get
            Return Arena
        End Get
        Set(ByVal value As String)
            Arena = value
        End Set
    End Property
    '--------------------------------------------------
    Private Password As String
    ''' <summary>
    ''' Stored and returned exactly as set. The property applies no transformation to the value.
    ''' </summary>
    Property strPassword() As String
        Get
            Return Password
        End Get
        Set(ByVal value As String)
            Password = value
        End Set
    End Property
    '--------------------------------------------------
    Private Division As Short
    ''' <summary>
    ''' Bounded to 1 through 6: setting 0 stores 1 and setting 9 stores 6. Only writes through this
    ''' property are bounded, so the field stays at the constructor's 0 until the property is first
    ''' set.
    ''' </summary>
    Property intDivision() As Short
        Get
            Return Division
        End Get
        Set(ByVal value As Short)
            If value < 1 Then value = 1
            If value > 6 Then value = 6
            Division = value
        End Set
    End Property
    '--------------------------------------------------
    Private Captain As Short
    ''' <summary>
    ''' Negative values become 0; no check ties this value to any other field.
    ''' </summary>
    Property intCaptain() As Short
        Get
            Return Captain
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Captain = value
        End Set
    End Property
    '--------------------------------------------------
    Private Assistant(2) As Short
    ''' <summary>
    ''' Declared Default, so an instance can be indexed directly: team(1) = 5 does the same as
    ''' team.intAssistant(1) = 5 and writes Assistant(1). The index must be 0, 1 or 2, since any
    ''' other value throws IndexOutOfRangeException at the array access. Inside this property the
    ''' parameter Number shadows the field Number, so it means the slot index, not the team number.
    ''' </summary>
    Default Property intAssistant(ByVal Number As Short) As Short
        Get
            Return Assistant(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Assistant(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private ArenaCapacity(5) As UInteger
    ''' <summary>
    ''' Values above 2147483647 are lowered to it, so the stored UInteger stays within the signed
    ''' 32-bit maximum; 3000000000 is stored as 2147483647. The index picks one of six slots, 0 to
    ''' 5, the same range as intTicketPrice and lngAttendance.
    ''' </summary>
    Property lngArenaCapacity(ByVal Number As Short) As UInteger
        Get
            Return ArenaCapacity(Number)
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            ArenaCapacity(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private TicketPrice(5) As Short
    ''' <summary>
    ''' Negative prices are stored as 0; the index range is 0 to 5.
    ''' </summary>
    Property intTicketPrice(ByVal Number As Short) As Short
        Get
            Return TicketPrice(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            TicketPrice(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Attendance(5) As UInteger
    ''' <summary>
    ''' Same bounds as lngArenaCapacity. The class does not relate attendance to capacity, so any
    ''' comparison between them is up to the caller.
    ''' </summary>
    Property lngAttendance(ByVal Number As Short) As UInteger
        Get
            Return Attendance(Number)
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            Attendance(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private SeasonTicket As Single
    ''' <summary>
    ''' Kept within 0 to 100 as a Single, so 62.5 is stored unchanged while 140 becomes 100 and -2
    ''' becomes 0.
    ''' </summary>
    Property sngSeasonTicket() As Single
        Get
            Return SeasonTicket
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 100 Then value = 100
            SeasonTicket = value
        End Set
    End Property
    '--------------------------------------------------
    Private Finance As Integer
    ''' <summary>
    ''' Signed, so it can hold a negative balance. The lower bound is Integer.MinValue + 1: setting
    ''' -2147483648 stores -2147483647, and every other Integer is stored as given.
    ''' </summary>
    Property lngFinance() As Integer
        Get
            Return Finance
        End Get
        Set(ByVal value As Integer)
            If value < Integer.MinValue + 1 Then value = Integer.MinValue + 1
            If value > Integer.MaxValue Then value = Integer.MaxValue
            Finance = value
        End Set
    End Property
    '--------------------------------------------------
    Private Payroll As UInteger
    ''' <summary>
    ''' Payroll follows the UInteger pattern also used by TotalAttendance, TotalIncome, BonusSalary,
    ''' LuxuryTaxeTotal and ExpenseThisSeason. Anything above 2147483647 is stored as 2147483647.
    ''' </summary>
    Property lngPayroll() As UInteger
        Get
            Return Payroll
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            Payroll = value
        End Set
    End Property
    '--------------------------------------------------
    Private TotalAttendance As UInteger
    Property lngTotalAttendance() As UInteger
        Get
            Return TotalAttendance
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            TotalAttendance = value
        End Set
    End Property
    '--------------------------------------------------
    Private TotalIncome As UInteger
    Property lngTotalIncome() As UInteger
        Get
            Return TotalIncome
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            TotalIncome = value
        End Set
    End Property
    '--------------------------------------------------
    Private CoachID As Short
    ''' <summary>
    ''' Bounded to 0 through 500, so setting 750 stores 500.
    ''' </summary>
    Property intCoachID() As Short
        Get
            Return CoachID
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 500 Then value = 500
            CoachID = value
        End Set
    End Property
    '--------------------------------------------------
    Private ScheduleGameInAYear As Short
    ''' <summary>
    ''' Bounded to 0 through 5000; 6000 is stored as 5000.
    ''' </summary>
    Property intScheduleGameInAYear() As Short
        Get
            Return ScheduleGameInAYear
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 5000 Then value = 5000
            ScheduleGameInAYear = value
        End Set
    End Property
    '--------------------------------------------------
    Private ScheduleHomeGameInAYear As Short
    ''' <summary>
    ''' Same 0-to-5000 bounds as intScheduleGameInAYear. The class does not keep the two related, so
    ''' a home count above the total is accepted.
    ''' </summary>
    Property intScheduleHomeGameInAYear() As Short
        Get
            Return ScheduleHomeGameInAYear
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 5000 Then value = 5000
            ScheduleHomeGameInAYear = value
        End Set
    End Property
    '--------------------------------------------------
    Private Morale As Single
    ''' <summary>
    ''' The property type is Single despite the int prefix, so fractional values such as 47.5 are
    ''' kept. The range is 0 to 100.
    ''' </summary>
    Property intMorale() As Single
        Get
            Return Morale
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 100 Then value = 100
            Morale = value
        End Set
    End Property
    '--------------------------------------------------
    Private PlayOffEliminated As Boolean
    Property booPlayOffEliminated() As Boolean
        Get
            Return PlayOffEliminated
        End Get
        Set(ByVal value As Boolean)
            PlayOffEliminated = value
        End Set
    End Property
    '--------------------------------------------------
    Private BonusSalary As UInteger
    Property lngBonusSalary() As UInteger
        Get
            Return BonusSalary
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            BonusSalary = value
        End Set
    End Property
    '--------------------------------------------------
    Private LinesLoad As Short
    Property intLinesLoad() As Short
        Get
            Return LinesLoad
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            LinesLoad = value
        End Set
    End Property
    '--------------------------------------------------
    Private UnassignedPlayerSignInSeason As Short
    ''' <summary>
    ''' The constructor does not assign this field, so a new instance holds the Short default of 0
    ''' until the property is set.
    ''' </summary>
    Property intUnassignedPlayerSignInSeason() As Short
        Get
            Return UnassignedPlayerSignInSeason
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            UnassignedPlayerSignInSeason = value
        End Set
    End Property
    '--------------------------------------------------
    Private PowerRanking As Short
    ''' <summary>
    ''' Negative values are stored as 0. The class keeps no ordering or uniqueness between teams'
    ''' values.
    ''' </summary>
    Property intPowerRanking() As Short
        Get
            Return PowerRanking
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            PowerRanking = value
        End Set
    End Property
    '--------------------------------------------------
    Private ExpansionNumberProtect As Short
    Property intExpansionNumberProtect() As Short
        Get
            Return ExpansionNumberProtect
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ExpansionNumberProtect = value
        End Set
    End Property
    '--------------------------------------------------
    Private PlayOffWinRound As Short
    Property intPlayOffWinRound() As Short
        Get
            Return PlayOffWinRound
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            PlayOffWinRound = value
        End Set
    End Property
    '--------------------------------------------------
    Private LuxuryTaxeTotal As UInteger
    Property lngLuxuryTaxeTotal() As UInteger
        Get
            Return LuxuryTaxeTotal
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            LuxuryTaxeTotal = value
        End Set
    End Property
    '--------------------------------------------------
    Private StandingPlayoffTitle As String
    ''' <summary>
    ''' The constructor sets this and strStreak to an empty string, so they are not Nothing on a new
    ''' instance.
    ''' </summary>
    Property strStandingPlayoffTitle() As String
        Get
            Return StandingPlayoffTitle
        End Get
        Set(ByVal value As String)
            StandingPlayoffTitle = value
        End Set
    End Property
    '--------------------------------------------------
    Private Streak As String
    Property strStreak() As String
        Get
            Return Streak
        End Get
        Set(ByVal value As String)
            Streak = value
        End Set
    End Property
    '--------------------------------------------------
    Private Last10W(2) As Short
    ''' <summary>
    ''' All seven Last10 arrays have three slots, 0 to 2, and the same bounds. A given index
    ''' addresses the matching slot in each, and an index of 3 or more throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Property intLast10W(ByVal Number As Short) As Short
        Get
            Return Last10W(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Last10W(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Last10L(2) As Short
    Property intLast10L(ByVal Number As Short) As Short
        Get
            Return Last10L(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Last10L(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Last10T(2) As Short
    Property intLast10T(ByVal Number As Short) As Short
        Get
            Return Last10T(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Last10T(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Last10OTW(2) As Short
    Property intLast10OTW(ByVal Number As Short) As Short
        Get
            Return Last10OTW(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Last10OTW(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Last10OTL(2) As Short
    Property intLast10OTL(ByVal Number As Short) As Short
        Get
            Return Last10OTL(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Last10OTL(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Last10SOW(2) As Short
    Property intLast10SOW(ByVal Number As Short) As Short
        Get
            Return Last10SOW(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Last10SOW(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Last10SOL(2) As Short
    Property intLast10SOL(ByVal Number As Short) As Short
        Get
            Return Last10SOL(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Last10SOL(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Rivalty(100) As Short
    ''' <summary>
    ''' The only numeric array property here with no bounds in its setter, so negative values are
    ''' stored as given. The index range is 0 to 100.
    ''' </summary>
    Property intRivalty(ByVal Number As Short) As Short
        Get
            Return Rivalty(Number)
        End Get
        Set(ByVal value As Short)
            Rivalty(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private GP(110) As Short
    ''' <summary>
    ''' The row index runs 0 to 110 for this and the other one-dimensional statistic arrays, and
    ''' New314 restores that length on an existing instance. Any other index throws
    ''' IndexOutOfRangeException. Negative values are stored as 0.
    ''' </summary>
    Property intGP(ByVal Number As Short) As Short
        Get
            Return GP(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GP(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private W(110) As Short
    Property intW(ByVal Number As Short) As Short
        Get
            Return W(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            W(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private L(110) As Short
    Property intL(ByVal Number As Short) As Short
        Get
            Return L(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            L(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private T(110) As Short
    Property intT(ByVal Number As Short) As Short
        Get
            Return T(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            T(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private OTW(110) As Short
    Property intOTW(ByVal Number As Short) As Short
        Get
            Return OTW(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            OTW(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private OTL(110) As Short
    Property intOTL(ByVal Number As Short) As Short
        Get
            Return OTL(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            OTL(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private SOW(110) As Short
    Property intSOW(ByVal Number As Short) As Short
        Get
            Return SOW(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            SOW(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private SOL(110) As Short
    Property intSOL(ByVal Number As Short) As Short
        Get
            Return SOL(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            SOL(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private GF(110) As Short
    Property intGF(ByVal Number As Short) As Short
        Get
            Return GF(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GF(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private GA(110) As Short
    Property intGA(ByVal Number As Short) As Short
        Get
            Return GA(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GA(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeGP(110) As Short
    ''' <summary>
    ''' The Home arrays share the 0-to-110 row range with their counterparts without the Home
    ''' prefix. Each is stored independently, and nothing here keeps one within the other.
    ''' </summary>
    Property intHomeGP(ByVal Number As Short) As Short
        Get
            Return HomeGP(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeGP(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeW(110) As Short
    Property intHomeW(ByVal Number As Short) As Short
        Get
            Return HomeW(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeW(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeL(110) As Short
    Property intHomeL(ByVal Number As Short) As Short
        Get
            Return HomeL(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeL(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeT(110) As Short
    Property intHomeT(ByVal Number As Short) As Short
        Get
            Return HomeT(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeT(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeOTW(110) As Short
    Property intHomeOTW(ByVal Number As Short) As Short
        Get
            Return HomeOTW(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeOTW(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeOTL(110) As Short
    Property intHomeOTL(ByVal Number As Short) As Short
        Get
            Return HomeOTL(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeOTL(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeSOW(110) As Short
    Property intHomeSOW(ByVal Number As Short) As Short
        Get
            Return HomeSOW(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeSOW(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeSOL(110) As Short
    Property intHomeSOL(ByVal Number As Short) As Short
        Get
            Return HomeSOL(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeSOL(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeGF(110) As Short
    Property intHomeGF(ByVal Number As Short) As Short
        Get
            Return HomeGF(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeGF(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private HomeGA(110) As Short
    Property intHomeGA(ByVal Number As Short) As Short
        Get
            Return HomeGA(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            HomeGA(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private PPAttemp(110) As Short
    ''' <summary>
    ''' PPAttemp, PPGoal, PKAttemp, PKGoalGA and PKGoalGF are separate arrays over the same 0-to-110
    ''' rows. Any ratio between them is computed by callers, not stored.
    ''' </summary>
    Property intPPAttemp(ByVal Number As Short) As Short
        Get
            Return PPAttemp(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            PPAttemp(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private PPGoal(110) As Short
    Property intPPGoal(ByVal Number As Short) As Short
        Get
            Return PPGoal(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            PPGoal(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private PKAttemp(110) As Short
    Property intPKAttemp(ByVal Number As Short) As Short
        Get
            Return PKAttemp(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            PKAttemp(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private PKGoalGA(110) As Short
    Property intPKGoalGA(ByVal Number As Short) As Short
        Get
            Return PKGoalGA(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            PKGoalGA(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private PKGoalGF(110) As Short
    Property intPKGoalGF(ByVal Number As Short) As Short
        Get
            Return PKGoalGF(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            PKGoalGF(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private ShotsFor(110) As Short
    Property intShotsFor(ByVal Number As Short) As Short
        Get
            Return ShotsFor(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ShotsFor(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private ShotsAga(110) As Short
    Property intShotsAga(ByVal Number As Short) As Short
        Get
            Return ShotsAga(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ShotsAga(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private ShotsBlock(110) As Short
    Property intShotsBlock(ByVal Number As Short) As Short
        Get
            Return ShotsBlock(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ShotsBlock(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private ShotsPerPeriod(110, 4) As Short
    ''' <summary>
    ''' The first index is the same 0-to-110 row as the one-dimensional statistic arrays. The
    ''' second, Period14, picks one of five columns, 0 to 4. New314 does not resize this array.
    ''' </summary>
    Property intShotsPerPeriod(ByVal Number As Short, ByVal Period14 As Short) As Short
        Get
            Return ShotsPerPeriod(Number, Period14)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ShotsPerPeriod(Number, Period14) = value
        End Set
    End Property
    '--------------------------------------------------
    Private GoalsPerPeriod(110, 4) As Short
    ''' <summary>
    ''' Same two-index layout and bounds as intShotsPerPeriod, so the same row and column address
    ''' matching entries in both arrays.
    ''' </summary>
    Property intGoalsPerPeriod(ByVal Number As Short, ByVal Period14 As Short) As Short
        Get
            Return GoalsPerPeriod(Number, Period14)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GoalsPerPeriod(Number, Period14) = value
        End Set
    End Property
    '--------------------------------------------------
    Private PuckTimeInZone(110, 4) As UInteger
    ''' <summary>
    ''' Stored as UInteger and capped at 2147483647. Period13 may be 0 to 4 by the array's
    ''' declaration, although the constructor clears only columns 0 to 3.
    ''' </summary>
    Property lngPuckTimeInZone(ByVal Number As Short, ByVal Period13 As Short) As UInteger
        Get
            Return PuckTimeInZone(Number, Period13)
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            PuckTimeInZone(Number, Period13) = value
        End Set
    End Property
    '--------------------------------------------------
    Private PuckTimeControlinZone(110, 4) As UInteger
    ''' <summary>
    ''' The row parameter here is Integer rather than Short. It still addresses the same 0-to-110
    ''' rows, and an out-of-range row throws.
    ''' </summary>
    Property lngPuckTimeControlinZone(ByVal Number As Integer, ByVal Period13 As Short) As UInteger
        Get
            Return PuckTimeControlinZone(Number, Period13)
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            PuckTimeControlinZone(Number, Period13) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Shutouts(110) As Short
    Property intShutouts(ByVal Number As Short) As Short
        Get
            Return Shutouts(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Shutouts(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Goal(110) As Short
    Property intGoal(ByVal Number As Short) As Short
        Get
            Return Goal(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Goal(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Assist(110) As Short
    Property intAssist(ByVal Number As Short) As Short
        Get
            Return Assist(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Assist(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Pim(110) As Short
    Property intPim(ByVal Number As Short) As Short
        Get
            Return Pim(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Pim(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private Hits(110) As Short
    Property intHits(ByVal Number As Short) As Short
        Get
            Return Hits(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Hits(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private FaceOffWon(110, 2) As Short
    ''' <summary>
    ''' The Zone index has three values, 0 to 2. The won and total counts live in separate arrays
    ''' and are set independently, so keeping won at or below total is up to the caller.
    ''' </summary>
    Property intFaceOffWon(ByVal Number As Short, ByVal Zone As Short) As Short
        Get
            Return FaceOffWon(Number, Zone)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FaceOffWon(Number, Zone) = value
        End Set
    End Property
    '--------------------------------------------------
    Private FaceOffTotal(110, 2) As Short
    Property intFaceOffTotal(ByVal Number As Short, ByVal Zone As Short) As Short
        Get
            Return FaceOffTotal(Number, Zone)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FaceOffTotal(Number, Zone) = value
        End Set
    End Property
    '--------------------------------------------------
    Private EmptyNetGoal(110) As Short
    ''' <summary>
    ''' Last of the one-dimensional statistic arrays that the constructor clears and New314 resizes.
    ''' </summary>
    Property intEmptyNetGoal(ByVal Number As Short) As Short
        Get
            Return EmptyNetGoal(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            EmptyNetGoal(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Public udtLine(10) As TypeLine
    ''' <summary>
    ''' The New initializer creates a TypeFarmTeam when the field is initialized, and the
    ''' constructor then replaces it with another.
    ''' </summary>
    Public udtFarm As New TypeFarmTeam
    Public udtDraft(150) As TypeDraft
    Public udtFreeAgents(100) As TypeFreeAgentClient
    ''' <summary>
    ''' New229 reallocates this array with 21 new TypeMessage objects, dropping the previous
    ''' contents.
    ''' </summary>
    Public udtMessage(20) As TypeMessage

    '--------------------------------------------------
    Private DraftOrder(250) As Short
    ''' <summary>
    ''' 251 slots, 0 to 250, with negative values stored as 0.
    ''' </summary>
    Property intDraftOrder(ByVal Number As Short) As Short
        Get
            Return DraftOrder(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            DraftOrder(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private ProGMResetStat As Boolean
    ''' <summary>
    ''' The constructor sets this and booFarmGMResetStat to False. They are plain flags with no side
    ''' effects when set.
    ''' </summary>
    Property booProGMResetStat() As Boolean
        Get
            Return ProGMResetStat
        End Get
        Set(ByVal value As Boolean)
            ProGMResetStat = value
        End Set
    End Property
    '--------------------------------------------------
    Private FarmGMResetStat As Boolean
    Property booFarmGMResetStat() As Boolean
        Get
            Return FarmGMResetStat
        End Get
        Set(ByVal value As Boolean)
            FarmGMResetStat = value
        End Set
    End Property
    '--------------------------------------------------
    Private WaiverPick(10) As Short
    ''' <summary>
    ''' Shares the 0-to-10 range with intWaiverSend; the two arrays are written independently.
    ''' </summary>
    Property intWaiverPick(ByVal Number As Short) As Short
        Get
            Return WaiverPick(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            WaiverPick(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private WaiverSend(10) As Short
    Property intWaiverSend(ByVal Number As Short) As Short
        Get
            Return WaiverSend(Number)
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            WaiverSend(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private ClientVersion As String
    Property strClientVersion() As String
        Get
            Return ClientVersion
        End Get
        Set(ByVal value As String)
            ClientVersion = value
        End Set
    End Property
    '--------------------------------------------------
    Private LastLoadFileDate As String
    Property strLastLoadFileDate() As String
        Get
            Return LastLoadFileDate
        End Get
        Set(ByVal value As String)
            LastLoadFileDate = value
        End Set
    End Property
    '--------------------------------------------------
    Private DidNotMakePlayoff As Boolean
    Property booDidNotMakePlayoff() As Boolean
        Get
            Return DidNotMakePlayoff
        End Get
        Set(ByVal value As Boolean)
            DidNotMakePlayoff = value
        End Set
    End Property
    '--------------------------------------------------
    Private TeamPopularity As Single
    ''' <summary>
    ''' Capped at 999.99. Because Single cannot hold that decimal exactly, the stored maximum is the
    ''' nearest Single value to it.
    ''' </summary>
    Property sngTeamPopularity() As Single
        Get
            Return TeamPopularity
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 999.99 Then value = 999.99
            TeamPopularity = value
        End Set
    End Property
    '--------------------------------------------------
    Private ExpenseThisSeason As UInteger
    ''' <summary>
    ''' Shares the UInteger bounds of lngPayroll, with anything above 2147483647 stored as
    ''' 2147483647.
    ''' </summary>
    Property lngExpenseThisSeason() As UInteger
        Get
            Return ExpenseThisSeason
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            ExpenseThisSeason = value
        End Set
    End Property
    '--------------------------------------------------
    Private booSpare(24) As Boolean
    '--------------------------------------------------
    Private FailAutoRoster As Short
    ''' <summary>
    ''' This and the three following Fail counters are plain Shorts that start at 0 and store
    ''' negative values as 0. The class never increments them itself.
    ''' </summary>
    Property intFailAutoRoster() As Short
        Get
            Return FailAutoRoster
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FailAutoRoster = value
        End Set
    End Property
    '--------------------------------------------------
    Private FailProAutoLine As Short
    Property intFailProAutoLine() As Short
        Get
            Return FailProAutoLine
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FailProAutoLine = value
        End Set
    End Property
    '--------------------------------------------------
    Private FailFarmAutoLine As Short
    Property intFailFarmAutoLine() As Short
        Get
            Return FailFarmAutoLine
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FailFarmAutoLine = value
        End Set
    End Property
    '--------------------------------------------------
    Private FailSimulation As Short
    Property intFailSimulation() As Short
        Get
            Return FailSimulation
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FailSimulation = value
        End Set
    End Property
    '--------------------------------------------------
    Private SpecialSalaryCap(10) As Integer
    ''' <summary>
    ''' Same lower bound as lngFinance, so Integer.MinValue is stored as Integer.MinValue + 1. The
    ''' index range is 0 to 10, and New229 resets every slot to 0.
    ''' </summary>
    Property lngSpecialSalaryCap(ByVal Number As Short) As Integer
        Get
            Return SpecialSalaryCap(Number)
        End Get
        Set(ByVal value As Integer)
            If value < Integer.MinValue + 1 Then value = Integer.MinValue + 1
            If value > Integer.MaxValue Then value = Integer.MaxValue
            SpecialSalaryCap(Number) = value
        End Set
    End Property
    '--------------------------------------------------
    Private UniqueID As Short
    ''' <summary>
    ''' Negative values are stored as 0. The setter does not compare the value against other teams.
    ''' </summary>
    Property intUniqueID() As Short
        Get
            Return UniqueID
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            UniqueID = value
        End Set
    End Property

    '--------------------------------------------------
    Private TeamThemeID As Short
    ''' <summary>
    ''' Negative values are stored as 0; the constructor starts it at 0.
    ''' </summary>
    Property intTeamThemeID() As Short
        Get
            Return TeamThemeID
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            TeamThemeID = value
        End Set
    End Property
    ''' <summary>
    ''' Declared with 94 elements, 0 to 93. As an instance field of a Serializable class it is
    ''' included whenever the object is serialized.
    ''' </summary>
    Private intSpare(93) As Short

    ''' <summary>
    ''' Eight string elements, 0 to 7. The constructor leaves them as Nothing, and they are
    ''' serialized with the rest of the fields.
    ''' </summary>
    Private strSpare(7) As String

    ''' <summary>
    ''' The constructor sets this to an empty string. It is stored separately from Password, and
    ''' this class does not keep the two in step.
    ''' </summary>
    Private WebPassword As String
    Property strWebPassword() As String
        Get
            Return WebPassword
        End Get
        Set(ByVal value As String)
            WebPassword = value
        End Set
    End Property
    ''' <summary>
    ''' Declared with 99 UInteger elements, 0 to 98. It is serialized with the object like every
    ''' other instance field.
    ''' </summary>
    Private lngSpare(98) As UInteger
End Class
