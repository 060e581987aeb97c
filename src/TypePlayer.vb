Imports System.String
Imports System.DateTime

''' <summary>
''' Because the class is marked Serializable, its private fields (names and types) are the stored
''' form of a player. Renaming, removing or retyping a field changes what saved data can be read
''' back. The public properties are not part of that form.
''' </summary>
<Serializable()> _
Public Class TypePlayer

    Private Use As Boolean
    ''' <summary>
    ''' A public field rather than a property, so callers change the four TypeSimulationStats flags
    ''' directly, with no setter in between. The New initializer gives every player its own instance
    ''' before the constructor body runs. Because TypeSimulationStats is also marked Serializable,
    ''' its flags are stored together with the player.
    ''' </summary>
    Public udtSimulationStats As New TypeSimulationStats
    ''' <summary>
    ''' Player number. Inside booPos, lngSalary, intStatus, intStats and the other indexed
    ''' properties, a parameter also named Number hides this field. Those properties therefore use
    ''' the index they are given and never read or change the player number.
    ''' </summary>
    Private Number As Short
    Private Name As String
    Private URLLink As String
    Private Team As Short
    Private Country As String

    Private AgeDate As DateTime
    ''' <summary>
    ''' Weight and Height start at 0, and their setters keep them at 0 or above. No unit or upper
    ''' limit is enforced by anything in this class.
    ''' </summary>
    Private Weight As Short
    Private Height As Short
    ''' <summary>
    ''' Indexed 0 to 4 in the order C, LW, RW, LD, RD. Any other index throws
    ''' IndexOutOfRangeException through booPos.
    ''' </summary>
    Private Pos(0 To 4) As Boolean 'C, LW, RW, LD, RD

    Private Contract As Short
    ''' <summary>
    ''' Each of these five flags has a plain pass-through property and no rule links them. For
    ''' example, setting NoTrade to True leaves AvailableforTrade as it was, so both can be True at
    ''' once.
    ''' </summary>
    Private Rookie As Boolean
    Private PProtected As Boolean
    Private NoApplyRerate As Boolean
    Private AvailableforTrade As Boolean
    Private NoTrade As Boolean

    ''' <summary>
    ''' CanPlayPro and CanPlayFarm are separate fields from the two AutoRoster flags further down.
    ''' None of the four is derived from another, so changing one leaves the other three as they
    ''' were.
    ''' </summary>
    Private CanPlayPro As Boolean
    Private CanPlayFarm As Boolean
    ''' <summary>
    ''' Plain flag set through booForceWaiver. The constructor starts it False and no other member
    ''' here reads it.
    ''' </summary>
    Private ForceWaiver As Boolean
    ''' <summary>
    ''' A Short with no bounds in its setter. It is a separate field from the Single star-power
    ''' values and from the goal and assist counts further down, and nothing here computes one from
    ''' another.
    ''' </summary>
    Private StarPower As Short

    ''' <summary>
    ''' One salary per contract year, indexed 0 to 25. intContract is held to the same 0 to 25
    ''' range, so a contract length can always be used as an index here.
    ''' </summary>
    Private Salary(0 To 25) As UInteger 'Contract Year

    ''' <summary>
    ''' Free text set through strInjury. The constructor does not assign it, so on a new player it
    ''' is Nothing rather than an empty string. No member here links it to InjuryDuration.
    ''' </summary>
    Private Injury As String
    ''' <summary>
    ''' Kept at 0 or above by its setter. Clearing Injury does not reset it, and setting it to 0
    ''' does not clear Injury.
    ''' </summary>
    Private InjuryDuration As Short
    ''' <summary>
    ''' A Single between 0 and 100 when written through sngCondition. A new player starts at 0, the
    ''' bottom of that range.
    ''' </summary>
    Private Condition As Single

    ''' <summary>
    ''' Kept at 0 or above by intSuspension. Nothing in this class counts it down from game to game.
    ''' </summary>
    Private Suspension As Short


    ''' <summary>
    ''' Indexed 0 to 10. intStatus stores only 0 to 3 in each slot.
    ''' </summary>
    Private Status(0 To 10) As Short 'NotPlaying-Pro-Farm-Gulty-Heavy-Mild-Team President-General Manageer-Assistant General Manager-Assistant Coach-Head Coach
    ''' <summary>
    ''' Ratings indexed 0 to 17. intStats keeps each one between 0 and 100.
    ''' </summary>
    Private Stats(0 To 17) As Single

    ''' <summary>
    ''' Same indexes as Stats. These two arrays take any Single value, because their setters do not
    ''' clamp.
    ''' </summary>
    Private StatsSeasonRerate(0 To 17) As Single
    Private StatsSeasonStart(0 To 17) As Single

    ''' <summary>
    ''' Held to 0 to 5 by its setter, which matches the highest index of ProTeam.
    ''' </summary>
    Private TeamInYear As Short

    ''' <summary>
    ''' Indexed 0 to 5. Each entry is held to 0 to 100 by intProTeam.
    ''' </summary>
    Private ProTeam(0 To 5) As Short
    ''' <summary>
    ''' Every Pro and Farm stat array below has slots 0 to 6. The same index is used across all of
    ''' them, so a given slot means the same thing in every array.
    ''' </summary>
    Private ProGP(0 To 6) As Short
    ''' <summary>
    ''' Like ProGP, each Pro array below is read and written one slot at a time through its own
    ''' property. No member here adds the slots together or copies one array into another.
    ''' </summary>
    Private ProShots(0 To 6) As Short
    Private ProG(0 To 6) As Short
    Private ProA(0 To 6) As Short
    ''' <summary>
    ''' This is the only Pro per-slot array whose setter accepts negative values. See
    ''' intProPlusMinus for the lower limit.
    ''' </summary>
    Private ProPlusMinus(0 To 6) As Short
    Private ProPim(0 To 6) As Short
    Private Pro5Pim(0 To 6) As Short
    Private ProShotsBlock(0 To 6) As Short
    Private ProHits(0 To 6) As Short
    Private ProHitsTook(0 To 6) As Short
    Private ProGW(0 To 6) As Short
    Private ProGT(0 To 6) As Short

    ''' <summary>
    ''' Won and total counts are kept in separate arrays, and neither setter reads the other array.
    ''' </summary>
    Private ProFaceOffWon(0 To 6) As Short
    Private ProFaceOffTotal(0 To 6) As Short
    ''' <summary>
    ''' Scored and total penalty shots follow the same rule as the face-off pair: each is checked
    ''' only against its own bounds.
    ''' </summary>
    Private ProPenalityShotsScore(0 To 6) As Short
    Private ProPenalityShotsTotal(0 To 6) As Short
    Private ProEmptyNetGoal(0 To 6) As Short
    ''' <summary>
    ''' UInteger, like the other minute and possession-time arrays. Their setters cap them at the
    ''' Int32 maximum rather than the UInteger maximum.
    ''' </summary>
    Private ProMinutePlay(0 To 6) As UInteger
    Private ProHatTrick(0 To 6) As Short

    ''' <summary>
    ''' These four arrays share the slot index used by the main arrays above. A value written to one
    ''' of them changes no other array.
    ''' </summary>
    Private ProPPG(0 To 6) As Short
    Private ProPPA(0 To 6) As Short
    Private ProPPShots(0 To 6) As Short
    Private ProPPMinutePlay(0 To 6) As UInteger

    Private ProPKG(0 To 6) As Short
    Private ProPKA(0 To 6) As Short
    Private ProPKShots(0 To 6) As Short
    Private ProPKMinutePlay(0 To 6) As UInteger
    Private ProGiveAway(0 To 6) As Short
    Private ProTakeAway(0 To 6) As Short
    Private ProPuckPossesionTime(0 To 6) As UInteger

    ''' <summary>
    ''' Wins, losses and ties are three independent counters. Recording one does not change the
    ''' others.
    ''' </summary>
    Private ProFightW(0 To 6) As Short
    Private ProFightL(0 To 6) As Short
    Private ProFightT(0 To 6) As Short

    ''' <summary>
    ''' Indexed 0 to 3, for both ProStar and FarmStar.
    ''' </summary>
    Private ProStar(0 To 3) As UShort

    ''' <summary>
    ''' The Farm arrays below repeat the Pro arrays field for field, with the same element types,
    ''' the same 0 to 6 slots and the same setter rules.
    ''' </summary>
    Private FarmGp(0 To 6) As Short
    Private FarmShots(0 To 6) As Short
    Private FarmG(0 To 6) As Short
    Private FarmA(0 To 6) As Short
    Private FarmPlusMinus(0 To 6) As Short
    Private FarmPim(0 To 6) As Short
    Private Farm5Pim(0 To 6) As Short
    Private FarmShotsBlock(0 To 6) As Short
    Private FarmHits(0 To 6) As Short
    Private FarmHitsTook(0 To 6) As Short
    Private FarmGW(0 To 6) As Short
    Private FarmGT(0 To 6) As Short

    Private FarmFaceOffWon(0 To 6) As Short
    Private FarmFaceOffTotal(0 To 6) As Short
    Private FarmPenalityShotsScore(0 To 6) As Short
    Private FarmPenalityShotsTotal(0 To 6) As Short
    Private FarmEmptyNetGoal(0 To 6) As Short
    Private FarmMinutePlay(0 To 6) As UInteger
    Private FarmHatTrick(0 To 6) As Short

    Private FarmPPG(0 To 6) As Short
    Private FarmPPA(0 To 6) As Short
    Private FarmPPShots(0 To 6) As Short
    Private FarmPPMinutePlay(0 To 6) As UInteger

    Private FarmPKG(0 To 6) As Short
    Private FarmPKA(0 To 6) As Short
    Private FarmPKShots(0 To 6) As Short
    Private FarmPKMinutePlay(0 To 6) As UInteger
    Private FarmGiveAway(0 To 6) As Short
    Private FarmTakeAway(0 To 6) As Short
    Private FarmPuckPossesionTime(0 To 6) As UInteger

    Private FarmFightW(0 To 6) As Short
    Private FarmFightL(0 To 6) As Short
    Private FarmFightT(0 To 6) As Short

    ''' <summary>
    ''' Slots 0 to 3, like ProStar. Its valid index range is therefore smaller than that of the stat
    ''' arrays around it.
    ''' </summary>
    Private FarmStar(0 To 3) As UShort

    ''' <summary>
    ''' Four separate streak counters. Nothing here resets the with-goal streak when the
    ''' without-goal streak grows, or the other way round, so callers must keep them in step.
    ''' </summary>
    Private GameInRowWithAGoal As Short
    Private GameInRowWithAPoint As Short
    Private GameInRowWithOutAGoal As Short
    Private GameInRowWithOutAPoint As Short

    ''' <summary>
    ''' Plain flags with pass-through properties. ExcludeFromPayroll and ProSalaryinFarm start
    ''' False, while the two AutoRoster flags start True.
    ''' </summary>
    Private ExcludeFromPayroll As Boolean
    Private ProSalaryinFarm As Boolean
    Private AutoRosterCanPlayPro As Boolean
    Private AutoRosterCanPlayFarm As Boolean
    Private Retire As Boolean
    ''' <summary>
    ''' The spare arrays are serialized with every other field. Changing their size or type changes
    ''' the stored form as much as any named field would.
    ''' </summary>
    Private booSpare(0 To 20) As Boolean
    ''' <summary>
    ''' Short goal and assist counts for the 7-day and 30-day periods. Each is clamped to 0 or above
    ''' by its own setter, and nothing here computes the Single star-power values further down from
    ''' them.
    ''' </summary>
    Private ProStarPowerGoal7Days As Short
    Private ProStarPowerAssist7Days As Short
    Private ProStarPowerGoal30Days As Short
    Private ProStarPowerAssist30Days As Short
    Private FarmStarPowerGoal7Days As Short
    Private FarmStarPowerAssist7Days As Short
    Private FarmStarPowerGoal30Days As Short
    Private FarmStarPowerAssist30Days As Short

    ''' <summary>
    ''' Kept between 0 and 99 by intJersey. A new player starts at 0.
    ''' </summary>
    Private Jersey As Short

    ''' <summary>
    ''' The three draft fields start at 0, and their setters turn negative values into 0. No check
    ''' ties the pick to the year or to the team.
    ''' </summary>
    Private DraftYear As Short
    Private DraftOverallPick As Short
    Private DraftOriginalTeam As Short

    Private intSpare(0 To 87) As Short
    ''' <summary>
    ''' Starts at 0 for every new player. Nothing in this class assigns IDs or compares them between
    ''' players, so keeping them distinct is left to the callers.
    ''' </summary>
    Private UniqueID As UInteger
    ''' <summary>
    ''' These four own-shot arrays use the same 0 to 6 slots as the other stat arrays. They are the
    ''' arrays that NewStat097 replaces.
    ''' </summary>
    Private ProOwnShotsBlock(0 To 6) As Short
    Private ProOwnShotsMissGoal(0 To 6) As Short

    Private FarmOwnShotsBlock(0 To 6) As Short
    Private FarmOwnShotsMissGoal(0 To 6) As Short

    Private NHLID As String
    ''' <summary>
    ''' Free text written through strNote. It starts as an empty string.
    ''' </summary>
    Private Note As String
    Private strSpare(0 To 8) As String

    Private LastYearSalary As UInteger
    Private LastYearSalaryAverage As UInteger

    Private lngSpare(0 To 98) As UInteger

    ''' <summary>
    ''' Single star-power values for three periods. Their setters keep them between 0 and 32767, and
    ''' each is stored separately, so updating the 7-day value leaves the 30-day and year values
    ''' untouched.
    ''' </summary>
    Private ProStarPower7Days As Single
    Private ProStarPower30Days As Single
    Private ProStarPowerYear As Single

    ''' <summary>
    ''' Same limits and the same independence as the Pro values above.
    ''' </summary>
    Private FarmStarPower7Days As Single
    Private FarmStarPower30Days As Single
    Private FarmStarPowerYear As Single

    ''' <summary>
    ''' Shared loop counter for the constructor and NewStat097. As a field it is also serialized
    ''' with the player.
    ''' </summary>
    Private i As Short

    ''' <summary>
    ''' Builds an empty player. Only the four CanPlay and AutoRoster flags start True; every other
    ''' flag starts False and every number starts at zero.
    ''' </summary>
    Public Sub New()

        ' Apart from the loop counter, no assignment below reads another field, so changing their
        ' order does not change the result.
        Try
            Use = False
            ' Fields are written directly rather than through their properties. For the zeros and
            ' empty values used here, the property rules would store the same values.
            Number = 0
            ' Name, URLLink, Country, NHLID and Note start as empty strings. They can be compared
            ' or measured on a new player without a Nothing check.
            Name = ""
            URLLink = ""
            Team = 0
            Country = ""
            ' Assigning Nothing to a DateTime gives DateTime.MinValue, not a null.
            AgeDate = Nothing
            Weight = 0
            Height = 0
            ' The reset loops here start at 1. Slot 0 of each array keeps the default that .NET
            ' gives a new array (0 or False), which is the same value.
            For i = 1 To 4
                Pos(i) = False
            Next i
            Contract = 0
            Rookie = False
            PProtected = False
            NoApplyRerate = False
            AvailableforTrade = False
            NoTrade = False
            ' New players are allowed on both the pro and the farm roster, both for manual and for
            ' automatic roster moves.
            CanPlayPro = True
            CanPlayFarm = True
            AutoRosterCanPlayPro = True
            AutoRosterCanPlayFarm = True
            Retire = False
            ForceWaiver = False
            StarPower = 0
            ' Writes the array directly, so the league minimum-salary rule in lngSalary is not
            ' applied to these zeros.
            For i = 1 To 25
                Salary(i) = 0
            Next i
            InjuryDuration = 0
            Condition = 0
            Suspension = 0

            ' ProStar and FarmStar have only slots 0 to 3, so they are set one line at a time.
            ' Putting them in the 1 to 6 loop below would index past their bounds and end the Try
            ' early.
            ProStar(1) = 0
            ProStar(2) = 0
            ProStar(3) = 0

            FarmStar(1) = 0
            FarmStar(2) = 0
            FarmStar(3) = 0

            For i = 1 To 10
                Status(1) = 0
            Next i

            ' The three rating arrays share indexes 1 to 17, so they are cleared together in one
            ' loop.
            For i = 1 To 17
                Stats(i) = 0
                StatsSeasonRerate(i) = 0
                StatsSeasonStart(i) = 0
            Next i

            ' A TeamInYear of 0 selects ProTeam slot 0, which a new player leaves at 0.
            TeamInYear = 0
            For i = 1 To 5
                ProTeam(i) = 0
            Next i
            ' One loop clears slots 1 to 6 of every Pro and Farm per-slot array, because they all
            ' share the 0 to 6 bounds. An array of that kind missing from this loop still starts
            ' at zero, since field arrays are newly allocated with the object.
            For i = 1 To 6
                ProGP(i) = 0
                ProShots(i) = 0
                ProG(i) = 0
                ProA(i) = 0
                ProPlusMinus(i) = 0
                ProPim(i) = 0
                Pro5Pim(i) = 0
                ProShotsBlock(i) = 0
                ProHits(i) = 0
                ProHitsTook(i) = 0
                ProGW(i) = 0
                ProGT(i) = 0
                ProFaceOffWon(i) = 0
                ProFaceOffTotal(i) = 0
                ProPenalityShotsScore(i) = 0
                ProPenalityShotsTotal(i) = 0
                ProEmptyNetGoal(i) = 0
                ProMinutePlay(i) = 0
                ProHatTrick(i) = 0

                ProPPG(i) = 0
                ProPPA(i) = 0
                ProPPShots(i) = 0
                ProPPMinutePlay(i) = 0

                ProPKG(i) = 0
                ProPKA(i) = 0
                ProPKShots(i) = 0
                ProPKMinutePlay(i) = 0
                ProGiveAway(i) = 0
                ProTakeAway(i) = 0
                ProPuckPossesionTime(i) = 0

                ProFightW(i) = 0
                ProFightL(i) = 0
                ProFightT(i) = 0

                FarmGp(i) = 0
                FarmShots(i) = 0
                FarmG(i) = 0
                FarmA(i) = 0
                FarmPlusMinus(i) = 0
                FarmPim(i) = 0
                Farm5Pim(i) = 0
                FarmShotsBlock(i) = 0
                FarmHits(i) = 0
                FarmHitsTook(i) = 0
                FarmGW(i) = 0
                FarmGT(i) = 0
                FarmFaceOffWon(i) = 0
                FarmFaceOffTotal(i) = 0
                FarmPenalityShotsScore(i) = 0
                FarmPenalityShotsTotal(i) = 0
                FarmEmptyNetGoal(i) = 0
                FarmMinutePlay(i) = 0
                FarmHatTrick(i) = 0

                FarmPPG(i) = 0
                FarmPPA(i) = 0
                FarmPPShots(i) = 0
                FarmPPMinutePlay(i) = 0

                FarmPKG(i) = 0
                FarmPKA(i) = 0
                FarmPKShots(i) = 0
                FarmPKMinutePlay(i) = 0
                FarmGiveAway(i) = 0
                FarmTakeAway(i) = 0
                FarmPuckPossesionTime(i) = 0

                FarmFightW(i) = 0
                FarmFightL(i) = 0
                FarmFightT(i) = 0
                ProOwnShotsBlock(i) = 0
                ProOwnShotsMissGoal(i) = 0

                FarmOwnShotsBlock(i) = 0
                FarmOwnShotsMissGoal(i) = 0
            Next i

            ' Streak counters, the payroll flag and the star-power values all start at zero or
            ' False, so a new player has no streaks.
            GameInRowWithAGoal = 0
            GameInRowWithAPoint = 0
            GameInRowWithOutAGoal = 0
            GameInRowWithOutAPoint = 0
            ExcludeFromPayroll = False

            ProStarPower7Days = 0
            ProStarPower30Days = 0
            ProStarPowerYear = 0

            FarmStarPower7Days = 0
            FarmStarPower30Days = 0
            FarmStarPowerYear = 0
            ' Every new player gets ID 0. The constructor does not generate a distinct ID.
            UniqueID = 0
            ProSalaryinFarm = False
            ProStarPowerGoal7Days = 0
            ProStarPowerAssist7Days = 0
            ProStarPowerGoal30Days = 0
            ProStarPowerAssist30Days = 0
            FarmStarPowerGoal7Days = 0
            FarmStarPowerAssist7Days = 0
            FarmStarPowerGoal30Days = 0
            FarmStarPowerAssist30Days = 0
            ' Last-year salary and its average start at 0. They are not linked to the Salary array
            ' anywhere in this class.
            LastYearSalary = 0
            LastYearSalaryAverage = 0
            ' Goes through the strNHLID property rather than the NHLID field. The property stores
            ' the value without changing it.
            strNHLID = ""
            Note = ""
            DraftYear = 0
            DraftOverallPick = 0
            DraftOriginalTeam = 0

            Retire = False

        Catch ex As Exception
            ' Exceptions are handed to CatchError instead of leaving through New. Fields assigned
            ' before the failure keep their new values.
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the four own-shot arrays with new 0 to 6 arrays. Any counts already held in them
    ''' are discarded, and arrays that were Nothing get storage.
    ''' </summary>
    Public Sub NewStat097()

        ' Errors in the ReDims or in the loop go to CatchError, as in the constructor. A failure
        ' part-way through can leave some of the four arrays replaced and others not.
        Try
            ' ReDim without Preserve allocates a new zero-filled array; the old contents are not
            ' copied.
            ReDim ProOwnShotsBlock(0 To 6)
            ReDim ProOwnShotsMissGoal(0 To 6)

            ReDim FarmOwnShotsBlock(0 To 6)
            ReDim FarmOwnShotsMissGoal(0 To 6)

            ' Uses the shared field i as its counter. When the loop ends, i holds 7, the same
            ' value a completed constructor leaves.
            For i = 1 To 6
                ProOwnShotsBlock(i) = 0
                ProOwnShotsMissGoal(i) = 0

                FarmOwnShotsBlock(i) = 0
                FarmOwnShotsMissGoal(i) = 0
            Next i

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Plain pass-through. Setting Use changes no other field.
    ''' </summary>
    Public Property booUse() As Boolean
        Get
            Return Use
        End Get
        Set(ByVal value As Boolean)
            Use = value
        End Set
    End Property

    ''' <summary>
    ''' Negative values are stored as 0.
    ''' </summary>
    Public Property intNumber() As Short
        Get
            Return Number
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Number = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the value as given. An empty string, Nothing, or a name another player already has
    ''' are all accepted.
    ''' </summary>
    Public Property strName() As String
        Get
            Return Name
        End Get
        Set(ByVal value As String)
            Name = value
        End Set
    End Property
    ''' <summary>
    ''' No format check is made. Any string, Nothing included, is kept as given.
    ''' </summary>
    Public Property strURLLink() As String
        Get
            Return URLLink
        End Get
        Set(ByVal value As String)
            URLLink = value
        End Set
    End Property

    ''' <summary>
    ''' Example: -2 is stored as 0, and 14 is stored as given. There is no upper limit tied to a
    ''' number of teams.
    ''' </summary>
    Public Property intTeam() As Short
        Get
            Return Team
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Team = value
        End Set
    End Property


    ''' <summary>
    ''' Stored as given, with no check against any list of countries.
    ''' </summary>
    Public Property strCountry() As String
        Get
            Return Country
        End Get
        Set(ByVal value As String)
            Country = value
        End Set
    End Property

    ''' <summary>
    ''' Stores any DateTime as given, including DateTime.MinValue. No age is computed from it
    ''' anywhere in this class.
    ''' </summary>
    Public Property intAgeDate() As DateTime
        Get
            Return AgeDate
        End Get
        Set(ByVal value As DateTime)
            AgeDate = value
        End Set
    End Property

    ''' <summary>
    ''' Example: -70 is stored as 0. Any other Short is kept as given.
    ''' </summary>
    Public Property intWeight() As Short
        Get
            Return Weight
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Weight = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as intWeight: only negative values are changed, and they become 0.
    ''' </summary>
    Public Property intHeight() As Short
        Get
            Return Height
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Height = value
        End Set
    End Property

    ''' <summary>
    ''' This is the class's default property, so player(n) reads or writes position flag n without
    ''' naming booPos. Valid values of n are 0 to 4.
    ''' </summary>
    Default Public Property booPos(ByVal Number As Short) As Boolean 'C, LW, RW, LD, RD
        Get
            ' This getter and its setter have no Try. An index outside 0 to 4 therefore reaches
            ' the caller instead of CatchError.
            Return Pos(Number)
        End Get
        Set(ByVal value As Boolean)
            ' Position flags are independent. Setting one True does not clear the others, so a
            ' player can be marked for several positions at once, or for none.
            Pos(Number) = value
        End Set
    End Property

    Public Property intContract() As Short
        Get
            Return Contract
        End Get
        Set(ByVal value As Short)
            ' Contract length is kept between 0 and 25, the same range as the Salary indexes.
            If value < 0 Then value = 0
            ' Example: a contract of 30 is stored as 25, and -1 is stored as 0.
            If value > 25 Then value = 25
            Contract = value
        End Set
    End Property

    ''' <summary>
    ''' Plain pass-through with no side effect. Nothing here sets Rookie from contract or draft
    ''' data.
    ''' </summary>
    Public Property booRookie() As Boolean
        Get
            Return Rookie
        End Get
        Set(ByVal value As Boolean)
            Rookie = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by the field PProtected. It is a pass-through like the other flags.
    ''' </summary>
    Public Property booProtected() As Boolean
        Get
            Return PProtected
        End Get
        Set(ByVal value As Boolean)
            PProtected = value
        End Set
    End Property

    ''' <summary>
    ''' Plain flag. No member in this class reads NoApplyRerate, so it has no effect on the rating
    ''' arrays here.
    ''' </summary>
    Public Property booNoApplyRerate() As Boolean
        Get
            Return NoApplyRerate
        End Get
        Set(ByVal value As Boolean)
            NoApplyRerate = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of booNoTrade. Both can be True at the same time.
    ''' </summary>
    Public Property booAvailableforTrade() As Boolean
        Get
            Return AvailableforTrade
        End Get
        Set(ByVal value As Boolean)
            AvailableforTrade = value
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


    ''' <summary>
    ''' Starts True from the constructor. Setting it leaves booAutoRosterCanPlayPro unchanged, since
    ''' that property uses a separate field.
    ''' </summary>
    Public Property booCanPlayPro() As Boolean
        Get
            Return CanPlayPro
        End Get
        Set(ByVal value As Boolean)
            CanPlayPro = value
        End Set
    End Property

    ''' <summary>
    ''' Likewise separate from booAutoRosterCanPlayFarm. Changing one does not change the other.
    ''' </summary>
    Public Property booCanPlayFarm() As Boolean
        Get
            Return CanPlayFarm
        End Get
        Set(ByVal value As Boolean)
            CanPlayFarm = value
        End Set
    End Property

    Public Property booAutoRosterCanPlayPro() As Boolean
        Get
            Return AutoRosterCanPlayPro
        End Get
        Set(ByVal value As Boolean)
            AutoRosterCanPlayPro = value
        End Set
    End Property

    Public Property booAutoRosterCanPlayFarm() As Boolean
        Get
            Return AutoRosterCanPlayFarm
        End Get
        Set(ByVal value As Boolean)
            AutoRosterCanPlayFarm = value
        End Set
    End Property

    ''' <summary>
    ''' Plain flag. Nothing in this class acts on it.
    ''' </summary>
    Public Property booForceWaiver() As Boolean
        Get
            Return ForceWaiver
        End Get
        Set(ByVal value As Boolean)
            ForceWaiver = value
        End Set
    End Property

    Public Property intStarPower() As Short
        Get
            Return StarPower
        End Get
        Set(ByVal value As Short)
            ' No range check: any Short value is stored, including negative ones.
            StarPower = value
        End Set
    End Property

    ''' <summary>
    ''' Number indexes Salary directly and must be 0 to 25. Each value is fitted into the league's
    ''' salary range before it is stored.
    ''' </summary>
    Public Property lngSalary(ByVal Number As Short) As UInteger
        Get
            ' Reads the slot as stored. The league limits apply only when a value is written, so a
            ' salary stored before the limits changed comes back unchanged.
            Return Salary(Number)
        End Get
        Set(ByVal Value As UInteger)
            ' Zero is allowed through unchanged, so a year can carry no salary. Any other amount
            ' below the minimum is raised to it. Example: with a minimum of 500000, 200000 is
            ' stored as 500000, while 0 stays 0.
            If Value < udtLeague.lngMinimumSalary And Value <> 0 Then Value = udtLeague.lngMinimumSalary
            ' The maximum is applied after the minimum. If the league maximum were below its
            ' minimum, the maximum would win.
            If Value > udtLeague.lngMaxSalary Then Value = udtLeague.lngMaxSalary
            ' The index is used only here, after the limits. An index outside 0 to 25 throws
            ' IndexOutOfRangeException at this store, and no slot changes.
            Salary(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' The text and the duration are set separately, and neither setter reads the other field.
    ''' </summary>
    Public Property strInjury() As String
        Get
            Return Injury
        End Get
        Set(ByVal value As String)
            Injury = value
        End Set
    End Property

    ''' <summary>
    ''' A negative duration is stored as 0.
    ''' </summary>
    Public Property intInjuryDuration() As Short
        Get
            Return InjuryDuration
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            InjuryDuration = value
        End Set
    End Property

    Public Property sngCondition() As Single
        Get
            Return Condition
        End Get
        Set(ByVal value As Single)
            ' Condition is kept between 0 and 100. Example: 112.5 is stored as 100 and -3 is
            ' stored as 0.
            If value < 0 Then value = 0
            ' A NaN value fails both comparisons and is stored unchanged.
            If value > 100 Then value = 100
            Condition = value
        End Set
    End Property

    ''' <summary>
    ''' Example: -1 is stored as 0. Other non-negative values are kept as given.
    ''' </summary>
    Public Property intSuspension() As Short
        Get
            Return Suspension
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            Suspension = value
        End Set
    End Property

    ''' <summary>
    ''' Number indexes Status and must be 0 to 10. The stored value, not the index, is limited to 0
    ''' to 3.
    ''' </summary>
    Public Property intStatus(ByVal Number As Short) As Short 'NotPlaying-Pro-Farm-NationalTeam-Guilty-HeavyInjured-MildInjured-SuspendedByMajor-SuspendedByPromoter-SuspendedByTheLeague
        Get
            ' Returns the slot as stored. A Number outside 0 to 10 throws
            ' IndexOutOfRangeException.
            Return Status(Number)
        End Get
        Set(ByVal Value As Short)
            ' Example: 7 is stored as 3, and -1 is stored as 0.
            If Value < 0 Then Value = 0
            If Value > 3 Then Value = 3
            Status(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Number must be 0 to 17. The rating value itself is kept between 0 and 100.
    ''' </summary>
    Public Property intStats(ByVal Number As Short) As Single 'Current, Probability, Stability, Durability, Intelligence, Passing, Offense, Shooting, Defense
        Get
            ' Returns the rating stored in slot Number, with no further rounding or scaling.
            Return Stats(Number)
        End Get
        Set(ByVal Value As Single)
            If Value < 0 Then Value = 0
            ' Example: 104.5 is stored as 100, and -7 is stored as 0. Values inside the range keep
            ' their fractions.
            If Value > 100 Then Value = 100
            Stats(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike intStats, values are stored without a 0 to 100 limit.
    ''' </summary>
    Public Property intStatsSeasonRerate(ByVal Number As Short) As Single 'look on intStats
        Get
            Return StatsSeasonRerate(Number)
        End Get
        Set(ByVal Value As Single)
            ' Example: -12.5 and 140 are both stored as given, whereas intStats would store 0 and
            ' 100.
            StatsSeasonRerate(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Values are stored without a 0 to 100 limit, the same as for intStatsSeasonRerate.
    ''' </summary>
    Public Property intStatsSeasonStart(ByVal Number As Short) As Single 'look on intStats
        Get
            Return StatsSeasonStart(Number)
        End Get
        Set(ByVal Value As Single)
            StatsSeasonStart(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept between 0 and 5, the index range of ProTeam.
    ''' </summary>
    Public Property intTeamInYear() As Short
        Get
            Return TeamInYear
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 5 Then value = 5
            TeamInYear = value
        End Set
    End Property

    ''' <summary>
    ''' Number selects one of the ProTeam slots (0 to 5). The stored value is kept between 0 and
    ''' 100.
    ''' </summary>
    Public Property intProTeam(ByVal Number As Short) As Short
        Get
            Return ProTeam(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            ' Example: 150 is stored as 100, and -4 is stored as 0.
            If Value > 100 Then Value = 100
            ProTeam(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Number must be 0 to 6, as for every Pro and Farm stat property below. Counts below zero are
    ''' stored as 0.
    ''' </summary>
    Public Property intProGP(ByVal Number As Short) As Short
        Get
            Return ProGP(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProGP(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as intProGP: only negative counts change, and they become 0.
    ''' </summary>
    Public Property intProShots(ByVal Number As Short) As Short
        Get
            Return ProShots(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProShots(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Goals and assists sit in separate arrays. No member here adds them into a points total.
    ''' </summary>
    Public Property intProG(ByVal Number As Short) As Short
        Get
            Return ProG(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProG(Number) = Value
        End Set
    End Property

    Public Property intProA(ByVal Number As Short) As Short
        Get
            Return ProA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProA(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Plus/minus is the only per-slot game count here that may be negative. The lowest value
    ''' stored is -32767, not Short's minimum of -32768.
    ''' </summary>
    Public Property intProPlusMinus(ByVal Number As Short) As Short
        Get
            Return ProPlusMinus(Number)
        End Get
        Set(ByVal Value As Short)
            ' Example: -32768 is raised to -32767, while 15 and -15 are stored as given.
            If Value < -32767 Then Value = -32767
            If Value > 32767 Then Value = 32767
            ProPlusMinus(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Example: -2 is stored as 0. The value is kept apart from intPro5Pim.
    ''' </summary>
    Public Property intProPim(ByVal Number As Short) As Short
        Get
            Return ProPim(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPim(Number) = Value
        End Set
    End Property

    Public Property intPro5Pim(ByVal Number As Short) As Short
        Get
            Return Pro5Pim(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Pro5Pim(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Not linked to intProOwnShotsBlock, which uses a separate array.
    ''' </summary>
    Public Property intProShotsBlock(ByVal Number As Short) As Short
        Get
            Return ProShotsBlock(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProShotsBlock(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Hits given and hits taken are separate arrays with the same rule.
    ''' </summary>
    Public Property intProHits(ByVal Number As Short) As Short
        Get
            Return ProHits(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProHits(Number) = Value
        End Set
    End Property

    Public Property intProHitsTook(ByVal Number As Short) As Short
        Get
            Return ProHitsTook(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProHitsTook(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Same clamp as the other counts. Nothing here compares this value with intProG.
    ''' </summary>
    Public Property intProGW(ByVal Number As Short) As Short
        Get
            Return ProGW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProGW(Number) = Value
        End Set
    End Property

    Public Property intProGT(ByVal Number As Short) As Short
        Get
            Return ProGT(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProGT(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Not checked against intProFaceOffTotal. Example: 12 won with a total of 10 is stored as
    ''' given.
    ''' </summary>
    Public Property intProFaceOffWon(ByVal Number As Short) As Short
        Get
            Return ProFaceOffWon(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProFaceOffWon(Number) = Value
        End Set
    End Property

    Public Property intProFaceOffTotal(ByVal Number As Short) As Short
        Get
            Return ProFaceOffTotal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProFaceOffTotal(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' As with the face-off pair, score and total are not compared with each other.
    ''' </summary>
    Public Property intProPenalityShotsScore(ByVal Number As Short) As Short
        Get
            Return ProPenalityShotsScore(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPenalityShotsScore(Number) = Value
        End Set
    End Property

    Public Property intProPenalityShotsTotal(ByVal Number As Short) As Short
        Get
            Return ProPenalityShotsTotal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPenalityShotsTotal(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Only negative values change, and they become 0.
    ''' </summary>
    Public Property intProEmptyNetGoal(ByVal Number As Short) As Short
        Get
            Return ProEmptyNetGoal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProEmptyNetGoal(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Minute totals are UInteger, yet they are capped at 2147483647, the Int32 maximum. Example:
    ''' 3000000000 is stored as 2147483647.
    ''' </summary>
    Public Property lngProMinutePlay(ByVal Number As Short) As UInteger
        Get
            Return ProMinutePlay(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            ' Example: 2147483648 is stored as 2147483647, and 90 is stored as given.
            If Value > 2147483647 Then Value = 2147483647
            ProMinutePlay(Number) = Value
        End Set
    End Property

    Public Property intProHatTrick(ByVal Number As Short) As Short
        Get
            Return ProHatTrick(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProHatTrick(Number) = Value
        End Set
    End Property


    ''' <summary>
    ''' Same rule as intProG, applied to its own array.
    ''' </summary>
    Public Property intProPPG(ByVal Number As Short) As Short
        Get
            Return ProPPG(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPPG(Number) = Value
        End Set
    End Property

    Public Property intProPPA(ByVal Number As Short) As Short
        Get
            Return ProPPA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPPA(Number) = Value
        End Set
    End Property

    Public Property intProPPShots(ByVal Number As Short) As Short
        Get
            Return ProPPShots(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPPShots(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Capped at the Int32 maximum, the same as lngProMinutePlay.
    ''' </summary>
    Public Property intProPPMinutePlay(ByVal Number As Short) As UInteger
        Get
            Return ProPPMinutePlay(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            ProPPMinutePlay(Number) = Value
        End Set
    End Property

    Public Property intProPKG(ByVal Number As Short) As Short
        Get
            Return ProPKG(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPKG(Number) = Value
        End Set
    End Property

    Public Property intProPKA(ByVal Number As Short) As Short
        Get
            Return ProPKA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPKA(Number) = Value
        End Set
    End Property

    Public Property intProPKShots(ByVal Number As Short) As Short
        Get
            Return ProPKShots(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProPKShots(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Capped at the Int32 maximum, the same as lngProMinutePlay.
    ''' </summary>
    Public Property intProPKMinutePlay(ByVal Number As Short) As UInteger
        Get
            Return ProPKMinutePlay(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            ProPKMinutePlay(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Give-aways and take-aways are separate arrays. Neither setter touches the other array.
    ''' </summary>
    Public Property intProGiveAway(ByVal Number As Short) As Short
        Get
            Return ProGiveAway(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProGiveAway(Number) = Value
        End Set
    End Property

    Public Property intProTakeAway(ByVal Number As Short) As Short
        Get
            Return ProTakeAway(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProTakeAway(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Capped at the Int32 maximum, the same as lngProMinutePlay.
    ''' </summary>
    Public Property intProPuckPossesionTime(ByVal Number As Short) As UInteger
        Get
            Return ProPuckPossesionTime(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            ProPuckPossesionTime(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Example: -1 is stored as 0. Losses and ties are not changed.
    ''' </summary>
    Public Property intProFightW(ByVal Number As Short) As Short
        Get
            Return ProFightW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProFightW(Number) = Value
        End Set
    End Property

    Public Property intProFightL(ByVal Number As Short) As Short
        Get
            Return ProFightL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProFightL(Number) = Value
        End Set
    End Property

    Public Property intProFightT(ByVal Number As Short) As Short
        Get
            Return ProFightT(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProFightT(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Number must be 0 to 3 here, not 0 to 6 as for the stat arrays beside it. An index of 4
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Public Property intProStar(ByVal Number As Short) As UShort
        Get
            Return ProStar(Number)
        End Get
        Set(ByVal Value As UShort)
            If Value < 0 Then Value = 0
            If Value > 65535 Then Value = 65535
            ProStar(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' The Farm properties below apply the same rules as their Pro partners. Negative values become
    ''' 0, plus/minus goes down to -32767, and UInteger values are capped at the Int32 maximum.
    ''' </summary>
    Public Property intFarmGp(ByVal Number As Short) As Short
        Get
            Return FarmGp(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmGp(Number) = Value
        End Set
    End Property

    Public Property intFarmShots(ByVal Number As Short) As Short
        Get
            Return FarmShots(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmShots(Number) = Value
        End Set
    End Property
    Public Property intFarmG(ByVal Number As Short) As Short
        Get
            Return FarmG(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmG(Number) = Value
        End Set
    End Property
    Public Property intFarmA(ByVal Number As Short) As Short
        Get
            Return FarmA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmA(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Allows negative values down to -32767, the same as intProPlusMinus.
    ''' </summary>
    Public Property intFarmPlusMinus(ByVal Number As Short) As Short
        Get
            Return FarmPlusMinus(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < -32767 Then Value = -32767
            If Value > 32767 Then Value = 32767
            FarmPlusMinus(Number) = Value
        End Set
    End Property
    Public Property intFarmPim(ByVal Number As Short) As Short
        Get
            Return FarmPim(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPim(Number) = Value
        End Set
    End Property
    Public Property intFarm5Pim(ByVal Number As Short) As Short
        Get
            Return Farm5Pim(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Farm5Pim(Number) = Value
        End Set
    End Property
    Public Property intFarmShotsBlock(ByVal Number As Short) As Short
        Get
            Return FarmShotsBlock(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmShotsBlock(Number) = Value
        End Set
    End Property
    Public Property intFarmHits(ByVal Number As Short) As Short
        Get
            Return FarmHits(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmHits(Number) = Value
        End Set
    End Property
    Public Property intFarmHitsTook(ByVal Number As Short) As Short
        Get
            Return FarmHitsTook(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmHitsTook(Number) = Value
        End Set
    End Property

    Public Property intFarmGW(ByVal Number As Short) As Short
        Get
            Return FarmGW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmGW(Number) = Value
        End Set
    End Property

    Public Property intFarmGT(ByVal Number As Short) As Short
        Get
            Return FarmGT(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmGT(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Not compared with intFarmFaceOffTotal, the same as for the Pro pair.
    ''' </summary>
    Public Property intFarmFaceOffWon(ByVal Number As Short) As Short
        Get
            Return FarmFaceOffWon(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmFaceOffWon(Number) = Value
        End Set
    End Property

    Public Property intFarmFaceOffTotal(ByVal Number As Short) As Short
        Get
            Return FarmFaceOffTotal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmFaceOffTotal(Number) = Value
        End Set
    End Property

    Public Property intFarmPenalityShotsScore(ByVal Number As Short) As Short
        Get
            Return FarmPenalityShotsScore(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPenalityShotsScore(Number) = Value
        End Set
    End Property

    Public Property intFarmPenalityShotsTotal(ByVal Number As Short) As Short
        Get
            Return FarmPenalityShotsTotal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPenalityShotsTotal(Number) = Value
        End Set
    End Property

    Public Property intFarmEmptyNetGoal(ByVal Number As Short) As Short
        Get
            Return FarmEmptyNetGoal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmEmptyNetGoal(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Capped at the Int32 maximum, the same as lngProMinutePlay.
    ''' </summary>
    Public Property lngFarmMinutePlay(ByVal Number As Short) As UInteger
        Get
            Return FarmMinutePlay(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            FarmMinutePlay(Number) = Value
        End Set
    End Property

    Public Property intFarmHatTrick(ByVal Number As Short) As Short
        Get
            Return FarmHatTrick(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmHatTrick(Number) = Value
        End Set
    End Property

    Public Property intFarmPPG(ByVal Number As Short) As Short
        Get
            Return FarmPPG(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPPG(Number) = Value
        End Set
    End Property
    Public Property intFarmPPA(ByVal Number As Short) As Short
        Get
            Return FarmPPA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPPA(Number) = Value
        End Set
    End Property

    Public Property intFarmPPShots(ByVal Number As Short) As Short
        Get
            Return FarmPPShots(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPPShots(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Capped at the Int32 maximum like intProPPMinutePlay. Example: 4000000000 is stored as
    ''' 2147483647.
    ''' </summary>
    Public Property intFarmPPMinutePlay(ByVal Number As Short) As UInteger
        Get
            Return FarmPPMinutePlay(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            FarmPPMinutePlay(Number) = Value
        End Set
    End Property

    Public Property intFarmPKG(ByVal Number As Short) As Short
        Get
            Return FarmPKG(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPKG(Number) = Value
        End Set
    End Property
    Public Property intFarmPKA(ByVal Number As Short) As Short
        Get
            Return FarmPKA(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPKA(Number) = Value
        End Set
    End Property

    Public Property intFarmPKShots(ByVal Number As Short) As Short
        Get
            Return FarmPKShots(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmPKShots(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Same Int32 maximum cap as intFarmPPMinutePlay.
    ''' </summary>
    Public Property intFarmPKMinutePlay(ByVal Number As Short) As UInteger
        Get
            Return FarmPKMinutePlay(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            FarmPKMinutePlay(Number) = Value
        End Set
    End Property

    Public Property intFarmGiveAway(ByVal Number As Short) As Short
        Get
            Return FarmGiveAway(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmGiveAway(Number) = Value
        End Set
    End Property

    Public Property intFarmTakeAway(ByVal Number As Short) As Short
        Get
            Return FarmTakeAway(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmTakeAway(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Same Int32 maximum cap as the other Farm time totals.
    ''' </summary>
    Public Property intFarmPuckPossesionTime(ByVal Number As Short) As UInteger
        Get
            Return FarmPuckPossesionTime(Number)
        End Get
        Set(ByVal Value As UInteger)
            If Value < 0 Then Value = 0
            If Value > 2147483647 Then Value = 2147483647
            FarmPuckPossesionTime(Number) = Value
        End Set
    End Property

    Public Property intFarmFightW(ByVal Number As Short) As Short
        Get
            Return FarmFightW(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmFightW(Number) = Value
        End Set
    End Property

    Public Property intFarmFightL(ByVal Number As Short) As Short
        Get
            Return FarmFightL(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmFightL(Number) = Value
        End Set
    End Property

    Public Property intFarmFightT(ByVal Number As Short) As Short
        Get
            Return FarmFightT(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmFightT(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Number must be 0 to 3, the same as for intProStar.
    ''' </summary>
    Public Property intFarmStar(ByVal Number As Short) As UShort
        Get
            Return FarmStar(Number)
        End Get
        Set(ByVal Value As UShort)
            If Value < 0 Then Value = 0
            If Value > 65535 Then Value = 65535
            FarmStar(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Streak counters never go below 0. Callers reset a streak by assigning 0.
    ''' </summary>
    Public Property intGameInRowWithAGoal() As Short
        Get
            Return GameInRowWithAGoal
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GameInRowWithAGoal = value
        End Set
    End Property
    ''' <summary>
    ''' Same rule as intGameInRowWithAGoal. Setting it does not reset intGameInRowWithOutAPoint.
    ''' </summary>
    Public Property intGameInRowWithAPoint() As Short
        Get
            Return GameInRowWithAPoint
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GameInRowWithAPoint = value
        End Set
    End Property

    ''' <summary>
    ''' Not cleared when intGameInRowWithAGoal is raised. The two values are set independently.
    ''' </summary>
    Public Property intGameInRowWithOutAGoal() As Short
        Get
            Return GameInRowWithOutAGoal
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GameInRowWithOutAGoal = value
        End Set
    End Property

    Public Property intGameInRowWithOutAPoint() As Short
        Get
            Return GameInRowWithOutAPoint
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            GameInRowWithOutAPoint = value
        End Set
    End Property


    ''' <summary>
    ''' No member here reads this flag. It is stored and returned as given.
    ''' </summary>
    Public Property booExcludeFromPayroll() As Boolean
        Get
            Return ExcludeFromPayroll
        End Get
        Set(ByVal value As Boolean)
            ExcludeFromPayroll = value
        End Set
    End Property

    ''' <summary>
    ''' Number must be 0 to 6. These four own-shot arrays are the ones rebuilt by NewStat097.
    ''' </summary>
    Public Property intProOwnShotsBlock(ByVal Number As Short) As Short
        Get
            ' Indexing throws NullReferenceException if the array is Nothing. NewStat097 gives the
            ' array storage.
            Return ProOwnShotsBlock(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProOwnShotsBlock(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Same rules as intProOwnShotsBlock, applied to its own array.
    ''' </summary>
    Public Property intProOwnShotsMissGoal(ByVal Number As Short) As Short
        Get
            Return ProOwnShotsMissGoal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ProOwnShotsMissGoal(Number) = Value
        End Set
    End Property

    Public Property intFarmOwnShotsBlock(ByVal Number As Short) As Short
        Get
            Return FarmOwnShotsBlock(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmOwnShotsBlock(Number) = Value
        End Set
    End Property

    Public Property intFarmOwnShotsMissGoal(ByVal Number As Short) As Short
        Get
            Return FarmOwnShotsMissGoal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            FarmOwnShotsMissGoal(Number) = Value
        End Set
    End Property

    ''' <summary>
    ''' A Single here is kept between 0 and 32767. Example: 40000.5 is stored as 32767, and -0.2 is
    ''' stored as 0.
    ''' </summary>
    Public Property sngProStarPower7Days() As Single
        Get
            Return ProStarPower7Days
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPower7Days = value
        End Set
    End Property

    ''' <summary>
    ''' Same 0 to 32767 limit as the 7-day value. Each period is stored separately, and none is
    ''' computed from another here.
    ''' </summary>
    Public Property sngProStarPower30Days() As Single
        Get
            Return ProStarPower30Days
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767

            ProStarPower30Days = value
        End Set
    End Property

    ''' <summary>
    ''' Example: 33000 is stored as 32767.
    ''' </summary>
    Public Property sngProStarPowerYear() As Single
        Get
            Return ProStarPowerYear
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerYear = value
        End Set
    End Property

    ''' <summary>
    ''' Same limit as sngProStarPower7Days, applied to the Farm value.
    ''' </summary>
    Public Property sngFarmStarPower7Days() As Single
        Get
            Return FarmStarPower7Days
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPower7Days = value
        End Set
    End Property

    Public Property sngFarmStarPower30Days() As Single
        Get
            Return FarmStarPower30Days
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPower30Days = value
        End Set
    End Property

    Public Property sngFarmStarPowerYear() As Single
        Get
            Return FarmStarPowerYear
        End Get
        Set(ByVal value As Single)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerYear = value
        End Set
    End Property


    ''' <summary>
    ''' The ID is capped at 2147483647 even though UInteger could hold more. Two larger IDs would
    ''' both be stored as that same value.
    ''' </summary>
    Public Property intUniqueID() As UInteger
        Get
            ' Returns the stored ID, which is 0 on a new player unless a caller has set it.
            Return UniqueID
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647

            UniqueID = value
        End Set
    End Property

    ''' <summary>
    ''' Plain flag. No member in this class reads it, so it does not affect Salary here.
    ''' </summary>
    Public Property booProSalaryinFarm() As Boolean
        Get
            Return ProSalaryinFarm
        End Get
        Set(ByVal value As Boolean)
            ProSalaryinFarm = value
        End Set
    End Property

    ''' <summary>
    ''' Only negative values change, and they become 0. Nothing in this class feeds this count into
    ''' sngProStarPower7Days.
    ''' </summary>
    Public Property intProStarPowerGoal7Days() As Short
        Get
            Return ProStarPowerGoal7Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767

            ProStarPowerGoal7Days = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as the 7-day goal count.
    ''' </summary>
    Public Property intProStarPowerGoal30Days() As Short
        Get
            Return ProStarPowerGoal30Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerGoal30Days = value
        End Set
    End Property
    ''' <summary>
    ''' Farm counterpart, with the same rule.
    ''' </summary>
    Public Property intFarmStarPowerGoal7Days() As Short
        Get
            Return FarmStarPowerGoal7Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767

            FarmStarPowerGoal7Days = value
        End Set
    End Property

    Public Property intFarmStarPowerGoal30Days() As Short
        Get
            Return FarmStarPowerGoal30Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerGoal30Days = value
        End Set
    End Property

    ''' <summary>
    ''' Assist counts use the same rule as the goal counts above.
    ''' </summary>
    Public Property intProStarPowerAssist7Days() As Short
        Get
            Return ProStarPowerAssist7Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767

            ProStarPowerAssist7Days = value
        End Set
    End Property

    Public Property intProStarPowerAssist30Days() As Short
        Get
            Return ProStarPowerAssist30Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            ProStarPowerAssist30Days = value
        End Set
    End Property

    Public Property intFarmStarPowerAssist7Days() As Short
        Get
            Return FarmStarPowerAssist7Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767

            FarmStarPowerAssist7Days = value
        End Set
    End Property

    Public Property intFarmStarPowerAssist30Days() As Short
        Get
            Return FarmStarPowerAssist30Days
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            FarmStarPowerAssist30Days = value
        End Set
    End Property


    ''' <summary>
    ''' Only capped at the Int32 maximum. The league minimum and maximum used by lngSalary are not
    ''' applied here.
    ''' </summary>
    Public Property lngLastYearSalary() As UInteger
        Get
            Return LastYearSalary
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647

            LastYearSalary = value
        End Set
    End Property


    ''' <summary>
    ''' Only capped at the Int32 maximum, the same as lngLastYearSalary.
    ''' </summary>
    Public Property lngLastYearSalaryAverage() As UInteger
        Get
            Return LastYearSalaryAverage
        End Get
        Set(ByVal value As UInteger)
            If value < 0 Then value = 0
            If value > 2147483647 Then value = 2147483647
            LastYearSalaryAverage = value
        End Set
    End Property

    ''' <summary>
    ''' Jersey numbers are kept between 0 and 99. Example: 120 is stored as 99.
    ''' </summary>
    Public Property intJersey() As Short
        Get
            ' Returns the stored number. Nothing here checks it against teammates for duplicates.
            Return Jersey
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            ' Example: -3 is stored as 0.
            If value > 99 Then value = 99
            Jersey = value
        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as given, with no format check. The constructor sets it to an empty string.
    ''' </summary>
    Public Property strNHLID() As String
        Get
            Return NHLID
        End Get
        Set(ByVal value As String)
            NHLID = value
        End Set
    End Property

    ''' <summary>
    ''' Free text, stored as given, Nothing included.
    ''' </summary>
    Public Property strNote() As String
        Get
            Return Note
        End Get
        Set(ByVal value As String)
            Note = value
        End Set
    End Property

    ''' <summary>
    ''' Only negative values change, and they become 0. Any non-negative Short is accepted as a
    ''' year.
    ''' </summary>
    Public Property intDraftYear() As Short
        Get
            Return DraftYear
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            DraftYear = value
        End Set
    End Property
    ''' <summary>
    ''' Same rule as intDraftYear. A pick of 0 is accepted.
    ''' </summary>
    Public Property intDraftOverallPick() As Short
        Get
            Return DraftOverallPick
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            DraftOverallPick = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as intDraftYear. No check is made that the team number exists.
    ''' </summary>
    Public Property intDraftOriginalTeam() As Short
        Get
            Return DraftOriginalTeam
        End Get
        Set(ByVal value As Short)
            If value < 0 Then value = 0
            If value > 32767 Then value = 32767
            DraftOriginalTeam = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor sets Retire to False. No other member here reads it, so retiring a player
    ''' changes no other field.
    ''' </summary>
    Public Property booRetire() As Boolean
        Get
            ' Returns the flag as stored.
            Return Retire
        End Get
        Set(ByVal value As Boolean)
            Retire = value
        End Set
    End Property


End Class

''' <summary>
''' Holds four Boolean flags with no logic. Being marked Serializable lets the udtSimulationStats
''' field of TypePlayer be stored with each player.
''' </summary>
<Serializable()> Public Class TypeSimulationStats
    ''' <summary>
    ''' Public fields rather than properties, so each flag is set directly. Nothing keeps the four
    ''' flags consistent with each other.
    ''' </summary>
    Public booNHL As Boolean
    Public booAHL As Boolean
    Public booECHL As Boolean
    Public booFarm As Boolean
End Class
