' Stores lineup settings as fixed-size Short arrays grouped by situation, each group with a roster
' array, a Plan array and a Time array, plus single values and short lists for goalers, extras,
' overtime, penalty shots and coaching. Every field is reached through a property whose getter
' returns the raw element and whose setter stores negatives as 0. Indexes pass straight to the
' arrays with no check, so one past a field's declared bound raises IndexOutOfRangeException in
' the caller. New resets the arrays, and New232 can later replace the two overtime arrays on an
' existing instance.
Option Explicit On

<Serializable()> _
Public Class TypeLine
    ''' <summary>
    ''' VB bounds are inclusive, so (4, 3) gives rows 0 to 4 and columns 0 to 3; the constructor
    ''' resets these rows starting at 1.
    ''' </summary>
    Private NormalTrio(4, 3) As Short
    Private NormalTrioPlan(4, 3) As Short
    Private NormalTrioTime(4) As Short
    ''' <summary>
    ''' NormalDuo has column bound 2 while NormalDuoPlan has 3, so intNormalDuoPlan(1, 3) is valid
    ''' but intNormalDuo(1, 3) throws.
    ''' </summary>
    Private NormalDuo(4, 2) As Short
    Private NormalDuoPlan(4, 3) As Short
    Private NormalDuoTime(4) As Short
    Private PPTrio(2, 3) As Short
    Private PPTrioPlan(2, 3) As Short
    Private PPTrioTime(2) As Short
    Private PPDuo(2, 2) As Short
    Private PPDuoPlan(2, 3) As Short
    Private PPDuoTime(2) As Short
    ''' <summary>
    ''' PKTrio has column bound 2 where PPTrio has 3, so intPPTrio(1, 3) succeeds but intPKTrio(1,
    ''' 3) throws; V44Trio has the same shape as PKTrio.
    ''' </summary>
    Private PKTrio(2, 2) As Short
    Private PKTrioPlan(2, 3) As Short
    Private PKTrioTime(2) As Short
    Private PKDuo(2, 2) As Short
    Private PKDuoPlan(2, 3) As Short
    Private PKDuoTime(2) As Short
    Private V44Trio(2, 2) As Short
    Private V44TrioPlan(2, 3) As Short
    Private V44TrioTime(2) As Short
    Private V44Duo(2, 2) As Short
    Private V44DuoPlan(2, 3) As Short
    Private V44DuoTime(2) As Short
    ''' <summary>
    ''' PK3Trio is the narrowest roster array, with columns 0 and 1 only.
    ''' </summary>
    Private PK3Trio(2, 1) As Short
    Private PK3TrioPlan(2, 3) As Short
    Private PK3TrioTime(2) As Short
    Private PK3Duo(2, 2) As Short
    Private PK3DuoPlan(2, 3) As Short
    Private PK3DuoTime(2) As Short
    ''' <summary>
    ''' The last-minute arrays are one-dimensional and take a Position alone: the trio lists hold
    ''' indexes 0 to 3, the duo lists 0 to 2.
    ''' </summary>
    Private LastMinOffTrio(3) As Short
    Private LastMinOffDuo(2) As Short
    Private LastMinDefTrio(3) As Short
    Private LastMinDefDuo(2) As Short
    Private StartGoaler As Short
    Private BackUpGoaler As Short
    Private ThirdGoaler As Short
    ''' <summary>
    ''' ExtraForward, ExtraDefense, OTDefense and PenaltyShot hold indexes 0 to 5, while OTForward
    ''' holds 0 to 10.
    ''' </summary>
    Private ExtraForward(5) As Short
    Private ExtraDefense(5) As Short
    Private OTForward(10) As Short
    Private OTDefense(5) As Short
    Private PenaltyShot(5) As Short
    ''' <summary>
    ''' Coach is indexed by Number 0 to 4 and Type 0 to 2, and CoachGoal keeps one value per Number
    ''' over the same 0 to 4 range.
    ''' </summary>
    Private Coach(4, 2) As Short
    Private CoachGoal(4) As Short
    Private PullGoalerMinGoal As Short
    Private PullGoalerMinPct As Short
    Private RemoveGoaliesSecond As Short
    ''' <summary>
    ''' These loop counters are instance fields shared by New and New232. Because the class is
    ''' Serializable and they are not excluded, they are serialized along with the lineup data.
    ''' </summary>
    Private i, x As Short
    ''' <summary>
    ''' Writes zero into the arrays block by block, mixing loops that start at 1 with loops that
    ''' start at 0 as each block shows. Any exception is handed to CatchError, so a caller gets an
    ''' object even if a reset fails partway.
    ''' </summary>
    Public Sub New()
        Try
            For i = 1 To 4
                For x = 1 To 3
                    NormalTrio(i, x) = 0
                    NormalTrioPlan(i, x) = 0
                Next x
                For x = 1 To 2
                    NormalTrio(i, x) = 0
                    NormalTrioPlan(i, x) = 0
                Next x
            Next i
            For i = 1 To 2
                For x = 1 To 3
                    PPTrio(i, x) = 0
                    PPTrioPlan(i, x) = 0
                    PPDuoPlan(i, x) = 0
                    PKTrioPlan(i, x) = 0
                    PKDuoPlan(i, x) = 0
                    V44TrioPlan(i, x) = 0
                    V44DuoPlan(i, x) = 0
                    PK3TrioPlan(i, x) = 0
                    PK3DuoPlan(i, x) = 0
                Next x
                For x = 1 To 2
                    PPDuo(i, x) = 0
                    PKTrio(i, x) = 0
                    PKDuo(i, x) = 0
                    V44Trio(i, x) = 0
                    V44Duo(i, x) = 0
                    PK3Duo(i, x) = 0
                Next x
                ' Only column 1 is reset here because PK3Trio's column bound is 1; either x loop
                ' above would index past it.
                PK3Trio(i, 1) = 0
                LastMinOffDuo(i) = 0
                LastMinDefDuo(i) = 0
                PPTrioTime(i) = 0
                PPDuoTime(i) = 0
                PKTrioTime(i) = 0
                PKDuoTime(i) = 0
                V44TrioTime(i) = 0
                V44DuoTime(i) = 0
                PK3TrioTime(i) = 0
                PK3DuoTime(i) = 0
            Next i
            ' These two time arrays are cleared from index 0, unlike the time arrays in the block
            ' above, which are cleared from 1.
            For i = 0 To 3
                NormalTrioTime(i) = 0
                NormalDuoTime(i) = 0
            Next i
            ' The trio last-minute lists are cleared from 0 to 2 here, while the duo lists were
            ' cleared at 1 and 2 in the loop above.
            For i = 0 To 2
                LastMinOffTrio(i) = 0
                LastMinDefTrio(i) = 0
            Next i
            ' Clears all three Type columns of each Coach row, along with the matching CoachGoal
            ' entry, starting at row 0.
            For i = 0 To 4
                Coach(i, 0) = 0
                Coach(i, 1) = 0
                Coach(i, 2) = 0
                CoachGoal(i) = 0
            Next i
            For i = 1 To 5
                ExtraForward(i) = 0
                ExtraDefense(i) = 0
                PenaltyShot(i) = 0
                OTDefense(i) = 0
                OTForward(i) = 0
            Next i
            ' OTForward's bound is 10, so indexes 6 to 10 need this second loop after the shared
            ' 1-to-5 loop.
            For i = 6 To 10
                OTForward(i) = 0
            Next i
            StartGoaler = 0
            BackUpGoaler = 0
            ThirdGoaler = 0
            PullGoalerMinGoal = 0
            PullGoalerMinPct = 0
            RemoveGoaliesSecond = 0
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reallocates both overtime arrays with ReDim, which without Preserve discards their previous
    ''' contents, then writes zero to indexes 1 to 10 and 1 to 5. It is an ordinary method, so it
    ''' can run on an instance already in use, or on one restored from serialization, to give it
    ''' overtime arrays of exactly these sizes.
    ''' </summary>
    Public Sub New232()
        ReDim OTForward(10)
        ReDim OTDefense(5)
        For i = 1 To 10
            OTForward(i) = 0
        Next i
        For i = 1 To 5
            OTDefense(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Default property: for a TypeLine t, t(2, 1) reads or writes NormalTrio row 2, column 1
    ''' without naming the property. Lines and Position go straight to the array, so t(5, 1) throws.
    ''' </summary>
    Default Public Property intNormalTrio(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return NormalTrio(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            ' Negative input is stored as 0: -1 becomes 0 and 7 stays 7. Every setter in this
            ' class applies the same rule.
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            NormalTrio(Lines, Position) = Value
        End Set
    End Property
    ''' <summary>
    ''' NormalTrioPlan has the same shape as NormalTrio, so any Lines and Position pair valid for
    ''' the default property is valid here.
    ''' </summary>
    Public Property intNormalTrioPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return NormalTrioPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            NormalTrioPlan(Lines, Position) = Value
        End Set
    End Property
    ''' <summary>
    ''' Time arrays keep one value per line and take no Position; here Lines may run from 0 to 4.
    ''' </summary>
    Public Property intNormalTrioTime(ByVal Lines As Short) As Short
        Get
            Return NormalTrioTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            NormalTrioTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' Position may run only from 0 to 2 here, one less than the matching Plan property accepts.
    ''' </summary>
    Public Property intNormalDuo(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return NormalDuo(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            NormalDuo(Lines, Position) = Value
        End Set
    End Property
    ''' <summary>
    ''' This Plan array allows Position up to 3 even though its roster array stops at 2.
    ''' </summary>
    Public Property intNormalDuoPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return NormalDuoPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            NormalDuoPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property intNormalDuoTime(ByVal Lines As Short) As Short
        Get
            Return NormalDuoTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            NormalDuoTime(Lines) = Value
        End Set
    End Property
    Public Property intPPTrio(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PPTrio(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPTrio(Lines, Position) = Value
        End Set
    End Property
    Public Property intPPTrioPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PPTrioPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPTrioPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property intPPTrioTime(ByVal Lines As Short) As Short
        Get
            Return PPTrioTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPTrioTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' PPDuo accepts Position 0 to 2, while PPDuoPlan accepts up to 3.
    ''' </summary>
    Public Property intPPDuo(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PPDuo(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPDuo(Lines, Position) = Value
        End Set
    End Property
    Public Property intPPDuoPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PPDuoPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPDuoPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property intPPDuoTime(ByVal Lines As Short) As Short
        Get
            Return PPDuoTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PPDuoTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' PKTrio accepts Position 0 to 2 only, one column fewer than PPTrio.
    ''' </summary>
    Public Property intPKTrio(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PKTrio(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKTrio(Lines, Position) = Value
        End Set
    End Property
    Public Property intPKTrioPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PKTrioPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKTrioPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property intPKTrioTime(ByVal Lines As Short) As Short
        Get
            Return PKTrioTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKTrioTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' PKDuo has the same 0 to 2 by 0 to 2 shape as PKTrio.
    ''' </summary>
    Public Property intPKDuo(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PKDuo(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKDuo(Lines, Position) = Value
        End Set
    End Property
    Public Property intPKDuoPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PKDuoPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKDuoPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property intPKDuoTime(ByVal Lines As Short) As Short
        Get
            Return PKDuoTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PKDuoTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' The int44 properties map to the V44 fields; this one reads V44Trio, which accepts Lines and
    ''' Position 0 to 2.
    ''' </summary>
    Public Property int44Trio(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return V44Trio(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            V44Trio(Lines, Position) = Value
        End Set
    End Property
    Public Property int44TrioPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return V44TrioPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            V44TrioPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property int44TrioTime(ByVal Lines As Short) As Short
        Get
            Return V44TrioTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            V44TrioTime(Lines) = Value
        End Set
    End Property
    Public Property int44Duo(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return V44Duo(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            V44Duo(Lines, Position) = Value
        End Set
    End Property
    Public Property int44DuoPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return V44DuoPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            V44DuoPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property int44DuoTime(ByVal Lines As Short) As Short
        Get
            Return V44DuoTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            V44DuoTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' Position may be only 0 or 1, so intPK3Trio(1, 2) throws.
    ''' </summary>
    Public Property intPK3Trio(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PK3Trio(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PK3Trio(Lines, Position) = Value
        End Set
    End Property
    Public Property intPK3TrioPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PK3TrioPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PK3TrioPlan(Lines, Position) = Value
        End Set
    End Property

    Public Property intPK3TrioTime(ByVal Lines As Short) As Short
        Get
            Return PK3TrioTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PK3TrioTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' PK3Duo is wider than PK3Trio and accepts Position 0 to 2.
    ''' </summary>
    Public Property intPK3Duo(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PK3Duo(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PK3Duo(Lines, Position) = Value
        End Set
    End Property
    Public Property intPK3DuoPlan(ByVal Lines As Short, ByVal Position As Short) As Short
        Get
            Return PK3DuoPlan(Lines, Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PK3DuoPlan(Lines, Position) = Value
        End Set
    End Property
    Public Property intPK3DuoTime(ByVal Lines As Short) As Short
        Get
            Return PK3DuoTime(Lines)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PK3DuoTime(Lines) = Value
        End Set
    End Property
    ''' <summary>
    ''' Accepts Position 0 to 3; other values raise IndexOutOfRangeException.
    ''' </summary>
    Public Property intLastMinOffTrio(ByVal Position As Short) As Short
        Get
            Return LastMinOffTrio(Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            LastMinOffTrio(Position) = Value
        End Set
    End Property
    ''' <summary>
    ''' The duo last-minute lists accept Position 0 to 2 only.
    ''' </summary>
    Public Property intLastMinOffDuo(ByVal Position As Short) As Short
        Get
            Return LastMinOffDuo(Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            LastMinOffDuo(Position) = Value
        End Set
    End Property
    Public Property intLastMinDefTrio(ByVal Position As Short) As Short
        Get
            Return LastMinDefTrio(Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            LastMinDefTrio(Position) = Value
        End Set
    End Property
    Public Property intLastMinDefDuo(ByVal Position As Short) As Short
        Get
            Return LastMinDefDuo(Position)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            LastMinDefDuo(Position) = Value
        End Set
    End Property
    ''' <summary>
    ''' The three goaler settings are single Shorts with no index, clamped like every other setter.
    ''' </summary>
    Public Property intStartGoaler() As Short
        Get
            Return StartGoaler
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            StartGoaler = Value
        End Set
    End Property
    Public Property intBackUpGoaler() As Short
        Get
            Return BackUpGoaler
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            BackUpGoaler = Value
        End Set
    End Property
    Public Property intThirdGoaler() As Short
        Get
            Return ThirdGoaler
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ThirdGoaler = Value
        End Set
    End Property
    ''' <summary>
    ''' Number runs from 0 to 5; the constructor resets 1 to 5.
    ''' </summary>
    Public Property intExtraForward(ByVal Number As Short) As Short
        Get
            Return ExtraForward(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ExtraForward(Number) = Value
        End Set
    End Property
    Public Property intExtraDefense(ByVal Number As Short) As Short
        Get
            Return ExtraDefense(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            ExtraDefense(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Number may run from 0 to 10; after New232 the bound is again 10 and the previous values are
    ''' gone.
    ''' </summary>
    Public Property intOTForward(ByVal Number As Short) As Short
        Get
            Return OTForward(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            OTForward(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Number runs from 0 to 5, and New232 reallocates this array at that size.
    ''' </summary>
    Public Property intOTDefense(ByVal Number As Short) As Short
        Get
            Return OTDefense(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            OTDefense(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' PenaltyShot accepts Number 0 to 5.
    ''' </summary>
    Public Property intPenaltyShot(ByVal Number As Short) As Short
        Get
            Return PenaltyShot(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PenaltyShot(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' Number selects a row from 0 to 4 and Type a column from 0 to 2, so intCoach(4, 2) is the
    ''' last valid cell.
    ''' </summary>
    Public Property intCoach(ByVal Number As Short, ByVal Type As Short) As Short
        Get
            Return Coach(Number, Type)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            Coach(Number, Type) = Value
        End Set
    End Property
    ''' <summary>
    ''' One value per Coach row, so Number runs from 0 to 4.
    ''' </summary>
    Public Property intCoachGoal(ByVal Number As Short) As Short
        Get
            Return CoachGoal(Number)
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            CoachGoal(Number) = Value
        End Set
    End Property
    ''' <summary>
    ''' A single Short, so it takes no index; a negative input is stored as 0.
    ''' </summary>
    Public Property intPullGoalerMinGoal() As Short
        Get
            Return PullGoalerMinGoal
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PullGoalerMinGoal = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds one Short value; a negative input becomes 0 like everywhere else.
    ''' </summary>
    Public Property intPullGoalerMinPct() As Short
        Get
            Return PullGoalerMinPct
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            PullGoalerMinPct = Value
        End Set
    End Property
    ''' <summary>
    ''' A single setting that a negative input turns into 0.
    ''' </summary>
    Public Property intRemoveGoaliesSecond() As Short
        Get
            Return RemoveGoaliesSecond
        End Get
        Set(ByVal Value As Short)
            If Value < 0 Then Value = 0
            If Value > 32767 Then Value = 32767
            RemoveGoaliesSecond = Value
        End Set
    End Property
End Class
