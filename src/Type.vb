''' <summary>
''' Holds one scheduled game as serializable state. Each Short setter stores a negative value as 0,
''' and team setters also cap at 100. The Boolean flags are stored unchanged.
''' </summary>
<Serializable()> Public Class TypeSchedule
  Private Use As Boolean
  Private Number As Short
  Private Day As Short
  Private Play As Boolean
  Private HomeTeam As Short
  Private VisitorTeam As Short
  Private HomeScore As Short
  Private VisitorScore As Short
  Private OverTime As Boolean
  Private ShootOut As Boolean
  Private i As Short

  Public Sub New()
    ' Starts every field at 0 or False. Any exception raised here is passed to CatchError instead
    ' of escaping the Try block.
    Try
      Use = False
      Number = 0
      Day = 0
      Play = False
      HomeTeam = 0
      VisitorTeam = 0
      HomeScore = 0
      VisitorScore = 0
      OverTime = False
      ShootOut = False
    Catch ex As Exception 
      Call CatchError(ex)
    End Try
  End Sub

  Public Property booUse() As Boolean
    Get
      Return (Use)
    End Get
    Set(value As Boolean)
      Use = value
    End Set
  End Property

  Public Property intNumber() As Short
    Get
      Return (Number)
    End Get
    Set(value As Short)
      ' Short cannot hold more than 32767, so the upper test never changes a value. In effect only
      ' negatives are clamped, for example -3 is stored as 0.
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Number = value
    End Set
  End Property

  Public Property intDay() As Short
    Get
      Return (Day)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Day = value
    End Set
  End Property

  Public Property booPlay() As Boolean
    Get
      Return (Play)
    End Get
    Set(value As Boolean)
      Play = value
    End Set
  End Property

  Public Property intHomeTeam() As Short
    Get
      Return (HomeTeam)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      ' Team numbers are kept within 0 to 100. For example, 150 is stored as 100 and -1 as 0.
      If value > 100 Then value = 100
      HomeTeam = value
    End Set
  End Property

  Public Property intVisitorTeam() As Short
    Get
      Return (VisitorTeam)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      ' Applies the same 0 to 100 range as the home team, so both sides of a game accept identical
      ' team numbers.
      If value > 100 Then value = 100
      VisitorTeam = value
    End Set
  End Property

  Public Property intHomeScore() As Short
    Get
      Return (HomeScore)
    End Get
    Set(value As Short)
      ' Scores can only be zero or positive. A negative score such as -2 is stored as 0.
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      HomeScore = value
    End Set
  End Property

  Public Property intVisitorScore() As Short
    Get
      Return (VisitorScore)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      VisitorScore = value
    End Set
  End Property

  Public Property booOverTime() As Boolean
    Get
      Return (OverTime)
    End Get
    Set(value As Boolean)
      OverTime = value
    End Set
  End Property

  Public Property booShootOut() As Boolean
    Get
      Return (ShootOut)
    End Get
    Set(value As Boolean)
      ShootOut = value
    End Set
  End Property

End Class
''' <summary>
''' Keeps draft state as four parallel arrays with bounds 0 to 750, which gives 751 slots each. The
''' same index in Name, Pick, OriginalTeam and Team describes one entry. The scalar fields track
''' progress (Start, bEnd, iNext, Max) and lottery settings.
''' </summary>
<Serializable()> Public Class TypeEntryDraft
  Private Name(750) As String
  Private Pick(750) As String
  Private OriginalTeam(750) As Short
  Private Team(750) As Short
  Private Start As Boolean
  Private bEnd As Boolean
  Private iNext As Short
  Private Max As Short
  Private MaxNumberOfTeaminLottery As Short
  Private MaxUpRank As Short
  Private DraftLottery As Boolean
  ''' <summary>
  ''' The three lottery winner fields are not set in the constructor. They keep the Short default of
  ''' 0 until their setters are called.
  ''' </summary>
  Private LotteryWinner As Short
  Private LotteryWinner2 As Short
  Private LotteryWinner3 As Short
  ''' <summary>
  ''' The loop counter is a field rather than a local variable. Because the class is Serializable,
  ''' it is part of the serialized state.
  ''' </summary>
  Private i As Short

  Public Sub New()
    Try
      ' Fills every slot so the string getters return "" instead of Nothing for an entry that was
      ' never assigned.
      For i = 0 To 750
        Name(i) = New String("")
        ' The second assignment overwrites the first, so each Name slot ends as an empty string.
        Name(i) = ""
        Pick(i) = New String("")
        Pick(i) = ""
        OriginalTeam(i) = 0
        OriginalTeam(i) = 0
        Team(i) = 0
        Team(i) = 0
      Next i
      Start = False
      bEnd = False
      iNext = 0
      Max = 0
      MaxNumberOfTeaminLottery = 0
      MaxUpRank = 0
      DraftLottery = False
    Catch ex As Exception 
      Call CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' This is the default property, so obj(n) reads or writes Name(n). Any index outside 0 to 750
  ''' raises IndexOutOfRangeException from the array access. The same applies to every indexed
  ''' property below.
  ''' </summary>
  Default Public Property strName(number As Short) As String
    Get
      Return (Name(number))
    End Get
    Set(value As String)
      Name(number) = value
    End Set
  End Property

  ''' <summary>
  ''' Unlike the Short properties, the string setters do no checking. Nothing is stored unchanged.
  ''' </summary>
  Public Property strPick(number As Short) As String
    Get
      Return (Pick(number))
    End Get
    Set(value As String)
      Pick(number) = value
    End Set
  End Property

  Public Property intOriginalTeam(number As Short) As Short
    Get
      Return (OriginalTeam(number))
    End Get
    Set(value As Short)
      ' Team numbers here are only kept non-negative. There is no 100 cap as in TypeSchedule, so
      ' 150 is stored as is.
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      OriginalTeam(number) = value
    End Set
  End Property

  Public Property intTeam(number As Short) As Short
    Get
      Return (Team(number))
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Team(number) = value
    End Set
  End Property

  Public Property booStart() As Boolean
    Get
      Return (Start)
    End Get
    Set(value As Boolean)
      Start = value
    End Set
  End Property

  Public Property booEnd() As Boolean
    Get
      Return (bEnd)
    End Get
    Set(value As Boolean)
      bEnd = value
    End Set
  End Property

  Public Property intNext() As Short
    Get
      Return (iNext)
    End Get
    Set(value As Short)
      ' A negative next-pick value is stored as 0, which keeps any later array lookups using this
      ' value from going below the lower bound.
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      iNext = value
    End Set
  End Property

  Public Property intMax() As Short
    Get
      Return (Max)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Max = value
    End Set
  End Property

  ''' <summary>
  ''' Lottery limits share the same rule: negatives become 0 and every other Short passes through
  ''' unchanged.
  ''' </summary>
  Public Property intMaxNumberOfTeaminLottery() As Short
    Get
      Return (MaxNumberOfTeaminLottery)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      MaxNumberOfTeaminLottery = value
    End Set
  End Property

  Public Property intMaxUpRank() As Short
    Get
      Return (MaxUpRank)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      MaxUpRank = value
    End Set
  End Property

  ''' <summary>
  ''' The lottery switch is a plain flag. Setting it has no effect on the winner or limit fields.
  ''' </summary>
  Public Property booDraftLottery() As Boolean
    Get
      Return (DraftLottery)
    End Get
    Set(value As Boolean)
      DraftLottery = value
    End Set
  End Property

  Public Property intLotteryWinner() As Short
    Get
      Return (LotteryWinner)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      LotteryWinner = value
    End Set
  End Property

  Public Property intLotteryWinner2() As Short
    Get
      Return (LotteryWinner2)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      LotteryWinner2 = value
    End Set
  End Property

  Public Property intLotteryWinner3() As Short
    Get
      Return (LotteryWinner3)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      LotteryWinner3 = value
    End Set
  End Property

End Class
''' <summary>
''' Holds fantasy draft progress. Order has bounds 0 to 100, giving 101 slots, and is filled with
''' zeros by the constructor. iNext and Overall start at 0, and the Start and Reverse flags start at
''' False.
''' </summary>
<Serializable()> Public Class TypeFantasyDraft
  Private Start As Boolean
  Private Reverse As Boolean
  Private iNext As Short
  Private Order(100) As Short
  Private Overall As Short
  Private i As Short

  Public Sub New()
    Try
      Start = False
      Reverse = False
      iNext = 0
      ' Sets every Order slot explicitly. A newly built draft therefore reads 0 at each index from
      ' 0 to 100.
      For i = 0 To 100
        Order(i) = 0
      Next i
      Overall = 0
    Catch ex As Exception 
      Call CatchError(ex)
    End Try
  End Sub

  Public Property booStart() As Boolean
    Get
      Return (Start)
    End Get
    Set(value As Boolean)
      Start = value
    End Set
  End Property

  Public Property booReverse() As Boolean
    Get
      Return (Reverse)
    End Get
    Set(value As Boolean)
      Reverse = value
    End Set
  End Property

  Public Property intNext() As Short
    Get
      Return (iNext)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      iNext = value
    End Set
  End Property

  ''' <summary>
  ''' This is the default property, so obj(n) reads or writes Order(n). Indexes above 100 or below 0
  ''' throw. A stored value such as -4 becomes 0.
  ''' </summary>
  Default public Property intOrder(Number As short) As Short
    Get
      Return (Order(Number))
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Order(Number) = value
    End Set
  End Property

  ''' <summary>
  ''' Overall is kept non-negative the same way as iNext.
  ''' </summary>
  Public Property intOverall() As Short
    Get
      Return (Overall)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Overall = value
    End Set
  End Property

End Class
''' <summary>
''' Holds a division name and its team count. The name starts as "" and the count starts at 0.
''' </summary>
<Serializable()> Public Class TypeDivision
  Private Name As String
  Private NumberOfTeamInDivision As Short
  Private i As Short

  Public Sub New()
    Try
      Name = ""
      NumberOfTeamInDivision = 0
    Catch ex As Exception 
      Call CatchError(ex)
    End Try
  End Sub

  Public Property strName() As String
    Get
      Return (Name)
    End Get
    Set(value As String)
      Name = value
    End Set
  End Property
 
  ''' <summary>
  ''' A negative team count is stored as 0. For example, setting -1 reads back as 0.
  ''' </summary>
  Public Property intNumberOfTeamInDivision() As Short
    Get
      Return (NumberOfTeamInDivision)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      NumberOfTeamInDivision = value
    End Set
  End Property

End Class
''' <summary>
''' Holds one playoff pairing: round, conference, division, the two team numbers and each side's win
''' count.
''' </summary>
<Serializable()> Public Class TypePlayOff
  Private Use As Boolean
  Private Round As Short
  Private Conference As Short
  Private Division As Short
  Private HomeTeam As Short
  Private HomeWin As Short
  Private VisitorTeam As Short
  Private VisitorWin As Short
  Private i As Short

  Public Sub New()
    Try
      ' Division is not assigned here. It keeps the Short default of 0, which matches the values
      ' given to the other fields.
      Use = False
      Round = 0
      Conference = 0
      HomeTeam = 0
      HomeWin = 0
      VisitorTeam = 0
      VisitorWin = 0
    Catch ex As Exception 
      Call CatchError(ex)
    End Try
  End Sub

  Public Property booUse() As Boolean
    Get
      Return (Use)
    End Get
    Set(value As Boolean)
      Use = value
    End Set
  End Property

  ''' <summary>
  ''' Round, conference and division numbers share the same rule: negatives become 0.
  ''' </summary>
  Public Property intRound() As Short
    Get
      Return (Round)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Round = value
    End Set
  End Property

  Public Property intConference() As Short
    Get
      Return (Conference)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Conference = value
    End Set
  End Property

  Public Property intDivision() As Short
    Get
      Return (Division)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      Division = value
    End Set
  End Property

  Public Property intHomeTeam() As Short
    Get
      Return (HomeTeam)
    End Get
    Set(value As Short)
      ' Playoff team numbers are only kept non-negative. This differs from TypeSchedule, which
      ' caps team numbers at 100.
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      HomeTeam = value
    End Set
  End Property

  Public Property intHomeWin() As Short
    Get
      Return (HomeWin)
    End Get
    Set(value As Short)
      ' Win counts below zero are stored as 0. For example, subtracting from a side with 0 wins
      ' and setting -1 leaves 0.
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      HomeWin = value
    End Set
  End Property

  Public Property intVisitorTeam() As Short
    Get
      Return (VisitorTeam)
    End Get
    Set(value As Short)
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      VisitorTeam = value
    End Set
  End Property

  Public Property intVisitorWin() As Short
    Get
      Return (VisitorWin)
    End Get
    Set(value As Short)
      ' The visitor win count follows the home win count's rule, so both sides of a series are
      ' clamped the same way.
      If value < 0 Then value = 0
      If value > 32767 Then value = 32767
      VisitorWin = value
    End Set
  End Property

End Class
