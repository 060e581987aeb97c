Option Strict On
Option Explicit On

Imports System.IO

#Region "Structure"
''' <summary>
''' Serializable message record whose number, team and answer number are clamped by their setters;
''' its natural order and both shared comparers rank messages by dbTime alone.
''' </summary>
<System.Serializable()> Public Class TypeMessage
    Implements IComparable
    Dim Use As Boolean
    Dim Number As Short
    ' Team Number
    Dim Team As Short
    Dim Title As String
    Dim Message As String
    Dim Owner As String
    ''' <summary>
    ''' Starts as CDate(Nothing), which is Date.MinValue, so an unset message sorts before any dated
    ''' one.
    ''' </summary>
    Dim Time As Date
    ' message to a message
    Dim AnswerNumber As Short

    ''' <summary>
    ''' Sets every field to its empty value; an exception is passed to CatchError and is not raised
    ''' from here.
    ''' </summary>
    Sub New()
        Try
            Use = False
            Number = 0
            Team = 0
            Title = ""
            Message = ""
            Owner = ""
            Time = CDate(Nothing)
            AnswerNumber = 0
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

    Public Property intNumber() As Short
        Get
            Return Number
        End Get
        Set(ByVal Value As Short)
            ' Out-of-range values are clamped, not rejected: 750 is stored as 500 and -3 as 0.
            If Value > 500 Then Value = 500
            If Value < 0 Then Value = 0
            Number = Value
        End Set
    End Property

    Public Property intTeam() As Short
        Get
            Return Team
        End Get
        Set(ByVal Value As Short)
            ' Same clamping with an upper bound of 100, so 120 is stored as 100.
            If Value > 100 Then Value = 100
            If Value < 0 Then Value = 0
            Team = Value
        End Set
    End Property

    Public Property strTitle() As String
        Get
            Return Title
        End Get
        Set(ByVal Value As String)
            Title = Value
        End Set
    End Property

    Public Property strMessage() As String
        Get
            Return Message
        End Get
        Set(ByVal Value As String)
            Message = Value
        End Set
    End Property

    Public Property strOwner() As String
        Get
            Return Owner
        End Get
        Set(ByVal Value As String)
            Owner = Value
        End Set
    End Property

    Public Property dbTime() As Date
        Get
            Return Time
        End Get
        Set(ByVal Value As Date)
            Time = Value
        End Set
    End Property

    Public Property intAnswerNumber() As Short
        Get
            Return AnswerNumber
        End Get
        Set(ByVal Value As Short)
            ' Clamped to 0..500, the same range intNumber allows.
            If Value > 500 Then Value = 500
            If Value < 0 Then Value = 0
            AnswerNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Orders by dbTime only, so two messages with equal times compare as 0 whatever their titles.
    ''' A sort with no comparer uses this order. obj must be a TypeMessage, or CType raises
    ''' InvalidCastException. A Nothing argument fails on compareItem.dbTime with
    ''' NullReferenceException.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim compareItem As TypeMessage
        compareItem = CType(obj, TypeMessage)
        Return Date.Compare(dbTime, compareItem.dbTime)
    End Function

    'sorting static properties
    Public Shared Function sortAscending() As System.Collections.IComparer
        ' Returns a new comparer on each call; passing it to a sort that takes an IComparer gives
        ' oldest-first order, the same order as CompareTo.
        Return New sortAscendingHelper

    End Function

    Public Shared Function sortDescending() As System.Collections.IComparer
        ' Newest-first: the helper inverts the sign, so a message at 10:00 ranks before one at
        ' 09:00.
        Return New sortDescendingHelper
    End Function

    'then the ascending helper
    Private Class sortAscendingHelper
        Implements System.Collections.IComparer

        ''' <summary>
        ''' Maps Date.Compare onto exactly -1, 0 or 1; both arguments must be TypeMessage or the
        ''' casts throw.
        ''' </summary>
        Public Function Compare(ByVal a As Object, ByVal b As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim caseA As TypeMessage
            Dim caseB As TypeMessage

            caseA = CType(a, TypeMessage)
            caseB = CType(b, TypeMessage)

            'In this case we are only sorting on date.
            If Date.Compare(caseA.dbTime, caseB.dbTime) > 0 Then
                Return 1
            ElseIf Date.Compare(caseA.dbTime, caseB.dbTime) < 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

    'then the descending helper
    Private Class sortDescendingHelper
        Implements System.Collections.IComparer

        ''' <summary>
        ''' Mirror of the ascending helper: when a is at 09:00 and b at 10:00 it returns 1, so b is
        ''' placed first.
        ''' </summary>
        Public Function Compare(ByVal a As Object, ByVal b As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim caseA As TypeMessage
            Dim caseB As TypeMessage

            caseA = CType(a, TypeMessage)
            caseB = CType(b, TypeMessage)

            'In this case we are only sorting on date.
            If Date.Compare(caseA.dbTime, caseB.dbTime) < 0 Then
                Return 1
            ElseIf Date.Compare(caseA.dbTime, caseB.dbTime) > 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class
End Class

''' <summary>
''' Plain holder of nine public Integer figures with no logic or validation; callers fill and read
''' the fields directly.
''' </summary>
Public Class TypeFinanceData
    Public lngProExpensePerDays As Integer
    Public lngFarmExpensePerDays As Integer
    Public lngProEstimatedRevenue As Integer
    Public lngFarmEstimatedRevenue As Integer
    Public lngProEstimatedSeasonExpense As Integer
    Public lngFarmEstimatedSeasonExpense As Integer
    Public lngSalaryCap As Integer
    Public lngProSalaryCapPerDays As Integer
    Public lngFarmSalaryCapPerDays As Integer
End Class

''' <summary>
''' Serializable pair of Contract and Salary; Salary is UInteger, so it cannot hold a negative
''' amount.
''' </summary>
<System.Serializable()> Public Class TypePlayerFreeAgentRequest
    Public Contract As Short
    Public Salary As UInteger

    Sub New()
        Try
            Contract = 0
            Salary = 0
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
End Class
#End Region

''' <summary>
''' Lets the binary formatter make only this program's own types and the ArrayList that holds
''' them, so a league, lines or rating file from elsewhere cannot have it make any other class.
''' </summary>
Public Class FileTypeBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    ''' <summary>
    ''' Compares only the simple assembly name, so any version or culture of this program's assembly
    ''' is accepted and any type inside it can be made. Outside it, only ArrayList, matched by full
    ''' name, passes. Anything else raises SerializationException, which reaches the caller of
    ''' Deserialize.
    ''' </summary>
    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim typFile As Type = Nothing
        ' AssemblyName parses the full name, so a name that carries version and key details still
        ' compares by its simple name alone.
        If New System.Reflection.AssemblyName(assemblyName).Name = GetType(FileTypeBinder).Assembly.GetName.Name Then
            ' Assembly.GetType returns Nothing for a name this assembly does not define, and the
            ' check below turns that into an exception.
            typFile = GetType(FileTypeBinder).Assembly.GetType(typeName)
        ElseIf typeName = GetType(ArrayList).FullName Then
            typFile = GetType(ArrayList)
        End If
        If typFile Is Nothing Then Throw New System.Runtime.Serialization.SerializationException(typeName & " is not a type of this program's files.")
        Return typFile
    End Function
End Class

''' <summary>
''' Holds the coach, player and referee import tables plus the rating creator. It fills those tables
''' from CSV files, and saves or loads all of them as one encrypted binary rating file.
''' </summary>
Module VariableSharedMainUtility

#Region "Constant"
    ''' <summary>
    ''' Stats per player; arrays sized with it have 17 slots, 0 to 16, and the import fills slots 1
    ''' to 16.
    ''' </summary>
    Public Const ConImportPlayerStats As Short = 16
    ''' <summary>
    ''' Coach skill count; Stat(ConImportCoachStat) has slots 0 to 7 and the import fills slots 1 to
    ''' 7.
    ''' </summary>
    Public Const ConImportCoachStat As Short = 7
    ''' <summary>
    ''' Upper index of udtPlayerImport and the most player records one import pass reads.
    ''' </summary>
    Public Const ConImportMaxPlayer As Short = 20000
    ''' <summary>
    ''' Upper index of udtCoachImport and the most coach records one import pass reads.
    ''' </summary>
    Public Const ConImportMaxCoach As Short = 2000
    ''' <summary>
    ''' Upper index of udtRefereeImport and the most referee records one import pass reads.
    ''' </summary>
    Public Const ConImportReferee As Short = 250
    ''' <summary>
    ''' Written first into every saved rating file and checked first on open; changing it makes
    ''' files saved with the old text fail the integrity check.
    ''' </summary>
    Private ConStrRatingFileVersionStart As String = "File Start Version 2"
    ''' <summary>
    ''' Written last and checked last, so the pair brackets the four serialized objects.
    ''' </summary>
    Private ConStrRatingFileVersionEnd As String = "File End Version 2"
#End Region

#Region "Variable"
    ''' <summary>
    ''' SaveRatingFile and OpenUtilityFile pass this pair to EncryptFile, one to encrypt and the
    ''' other to decrypt.
    ''' </summary>
    Private strUtilityKeyPassword As String = "UtilityKey2Password"
    Private strUtilityIVPassword As String = "UtilityIV2Password"
#End Region

#Region "Structure"
    ''' <summary>
    ''' One referee slot; booUse marks the slot as taken, and the import scans slots by that flag
    ''' for both duplicates and free space.
    ''' </summary>
    <System.Serializable()> Public Class TypeRefereeImport
        Dim Use As Boolean
        Dim Name As String
        Dim Referee As Boolean
        Dim Linesman As Boolean

        Sub New()
            Try
                Use = False
                Name = ""
                Referee = False
                Linesman = False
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

        Public Property strName() As String
            Get
                Return Name
            End Get
            Set(ByVal Value As String)
                Name = Value
            End Set
        End Property

        Public Property booReferee() As Boolean
            Get
                Return Referee
            End Get
            Set(ByVal Value As Boolean)
                Referee = Value
            End Set
        End Property

        Public Property booLinesman() As Boolean
            Get
                Return Linesman
            End Get
            Set(ByVal Value As Boolean)
                Linesman = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One imported player; booUse marks a filled slot, and the default indexed property reads and
    ''' writes the stats array.
    ''' </summary>
    <System.Serializable()> Public Class TypePlayerImport
        Dim Use As Boolean
        Dim Name As String
        Dim URLLink As String
        Dim Country As String
        Dim AgeDate As Date
        Dim Weight As Short
        Dim Height As Short
        Dim Pos As Short
        Dim Contract As Short
        Dim Rookie As Boolean
        Dim Salary As UInteger
        ''' <summary>
        ''' ConImportPlayerStats is an upper bound, so this holds 17 values; the import never writes
        ''' index 0.
        ''' </summary>
        Dim Stats(ConImportPlayerStats) As Single
        ''' <summary>
        ''' Loop counter for the constructor; as a field of a serializable class it is saved with
        ''' every player.
        ''' </summary>
        Dim i As Short


        Sub New()
            Try
                Use = False
                Name = ""
                URLLink = ""
                Country = ""
                AgeDate = CDate(Nothing)
                Weight = 0
                Height = 0
                Pos = 0
                Contract = 0
                Rookie = False
                Salary = 0
                For i = 0 To ConImportPlayerStats
                    Stats(i) = 0
                    Stats(i) = 0.0!
                Next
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

        Public Property strName() As String
            Get
                Return Name
            End Get
            Set(ByVal Value As String)
                Name = Value
            End Set
        End Property

        Public Property strURLLink() As String
            Get
                Return URLLink
            End Get
            Set(ByVal Value As String)
                URLLink = Value
            End Set
        End Property

        Public Property strCountry() As String
            Get
                Return Country
            End Get
            Set(ByVal Value As String)
                Country = Value
            End Set
        End Property

        Public Property intAgeDate() As Date
            Get
                Return AgeDate
            End Get
            Set(ByVal Value As Date)
                AgeDate = Value
            End Set
        End Property

        Public Property intWeight() As Short
            Get
                Return Weight
            End Get
            Set(ByVal Value As Short)
                If Value < 0 Then Value = 0
                If Value > 32767 Then Value = 32767
                Weight = Value
            End Set
        End Property

        Public Property intHeight() As Short
            Get
                Return Height
            End Get
            Set(ByVal Value As Short)
                If Value < 0 Then Value = 0
                If Value > 32767 Then Value = 32767
                Height = Value
            End Set
        End Property

        Public Property intPos() As Short
            Get
                Return Pos
            End Get
            Set(ByVal Value As Short)
                If Value < 0 Then Value = 0
                If Value > 32767 Then Value = 32767
                Pos = Value
            End Set
        End Property

        Public Property intContract() As Short
            Get
                Return Contract
            End Get
            Set(ByVal Value As Short)
                Contract = Value
            End Set
        End Property

        Public Property booRookie() As Boolean
            Get
                Return Rookie
            End Get
            Set(ByVal Value As Boolean)
                Rookie = Value
            End Set
        End Property

        Public Property lngSalary() As UInteger
            Get
                Return Salary
            End Get
            Set(ByVal Value As UInteger)
                Salary = Value
            End Set
        End Property

        ''' <summary>
        ''' Number must be 0 to 16 or the array raises IndexOutOfRangeException. Written values are
        ''' clamped to 0..100, so 104.5 is stored as 100 and -2 as 0.
        ''' </summary>
        Default Public Property intStats(ByVal Number As Short) As Single
            Get
                Return Stats(Number)
            End Get
            Set(ByVal Value As Single)
                If Value < 0 Then Value = 0
                If Value > 100 Then Value = 100
                Stats(Number) = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One imported coach. Stat is a public field, so writing it directly skips the 1..99 clamp
    ''' that intStats applies.
    ''' </summary>
    <System.Serializable()> Public Class TypeCoachImport
        Dim Use As Boolean
        Dim Name As String
        Dim Country As String
        Dim Age As Short
        Dim Contract As Short
        Dim Salary As UInteger
        ''' <summary>
        ''' Eight slots, 0 to 7.
        ''' </summary>
        Public Stat(ConImportCoachStat) As Short
        Dim i As Short

        Sub New()
            Try
                Use = False
                Name = ""
                Country = ""
                Age = 0
                Contract = 0
                Salary = 0
                For i = 0 To ConImportCoachStat
                    Stat(i) = Nothing
                    Stat(i) = 0
                Next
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

        Public Property strName() As String
            Get
                Return Name
            End Get
            Set(ByVal Value As String)
                Name = Value
            End Set
        End Property

        Public Property strCountry() As String
            Get
                Return Country
            End Get
            Set(ByVal Value As String)
                ' Only the first three characters are kept, so "Canada" becomes "Can".
                Country = Left(Value, 3)
            End Set
        End Property

        Public Property intAge() As Short
            Get
                Return Age
            End Get
            Set(ByVal Value As Short)
                ' Age is forced into 1..99; an age of 0 is stored as 1 and 150 as 99.
                If Value > 99 Then Value = 99
                If Value < 1 Then Value = 1
                Age = Value
            End Set
        End Property

        Public Property intContract() As Short
            Get
                Return Contract
            End Get
            Set(ByVal Value As Short)
                Contract = Value
            End Set
        End Property

        Public Property lngSalary() As UInteger
            Get
                Return Salary
            End Get
            Set(ByVal Value As UInteger)
                Salary = Value
            End Set
        End Property


        ''' <summary>
        ''' Skill index 0 to 7; values are clamped to 1..99, so an imported 0 is stored as 1.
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
    End Class

    ''' <summary>
    ''' Free-text details of whoever made the rating file, serialized after the three arrays.
    ''' </summary>
    <System.Serializable()> Public Class TypeRatingCreator
        Dim CreatorName As String
        Dim Messenger As String
        Dim Email As String
        Dim NameYear As String
        Dim Comment As String

        Sub New()
            Try
                CreatorName = ""
                Messenger = ""
                Email = ""
                NameYear = ""
                Comment = ""
            Catch ex As Exception
                CatchError(ex)
            End Try
        End Sub

        Public Property strCreatorName() As String
            Get
                Return CreatorName
            End Get
            Set(ByVal Value As String)
                CreatorName = Value
            End Set
        End Property

        Public Property strMessenger() As String
            Get
                Return Messenger
            End Get
            Set(ByVal Value As String)
                Messenger = Value
            End Set
        End Property

        Public Property strEmail() As String
            Get
                Return Email
            End Get
            Set(ByVal Value As String)
                Email = Value
            End Set
        End Property

        Public Property strNameYear() As String
            Get
                Return NameYear
            End Get
            Set(ByVal Value As String)
                NameYear = Value
            End Set
        End Property

        Public Property strComment() As String
            Get
                Return Comment
            End Get
            Set(ByVal Value As String)
                Comment = Value
            End Set
        End Property
    End Class

#End Region

#Region "Variable"
    ''' <summary>
    ''' The arrays are declared with every slot Nothing. ResetUtilityArray or OpenUtilityFile must
    ''' fill them before an import, because the imports read .booUse on every slot from 1 up.
    ''' </summary>
    Public udtCoachImport(ConImportMaxCoach) As TypeCoachImport
    Public udtPlayerImport(ConImportMaxPlayer) As TypePlayerImport
    Public udtRefereeImport(ConImportReferee) As TypeRefereeImport
    ''' <summary>
    ''' Unlike the arrays, this object exists from the start, so SaveRatingFile can serialize it
    ''' without a reset.
    ''' </summary>
    Public udtRatingCreator As New TypeRatingCreator
#End Region

#Region "Function"
    ''' <summary>
    ''' Clears slots 1 to max, then puts a new unused object in every slot 0 to max, so afterwards
    ''' no slot is Nothing and every booUse is False.
    ''' </summary>
    Public Sub ResetUtilityArray()
        Try
            Dim i As Short


            Call Array.Clear(udtCoachImport, 1, ConImportMaxCoach)
            Call Array.Clear(udtPlayerImport, 1, ConImportMaxPlayer)
            Call Array.Clear(udtRefereeImport, 1, ConImportReferee)
            ' These loops also replace slot 0, which the Array.Clear calls above start past.
            For i = 0 To ConImportMaxCoach
                udtCoachImport(i) = New TypeCoachImport
            Next
            For i = 0 To ConImportMaxPlayer
                udtPlayerImport(i) = New TypePlayerImport
            Next
            For i = 0 To ConImportReferee
                udtRefereeImport(i) = New TypeRefereeImport
            Next

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Logs and shows the summary box every time, since booVerbose is fixed at True.
    ''' </summary>
    Public Sub AddPlayerToRatingV1(ByVal strRatingFile As String)
        ' The V1 layout is the V2 layout without its UrlLink column.
        AddPlayerToRating(strRatingFile, True, False)
    End Sub
    ''' <summary>
    ''' Reads the layout that includes a UrlLink column. With booVerbose False, no log is written
    ''' and no summary box is shown; the not-found message and CatchError still appear.
    ''' </summary>
    Public Sub AddPlayerToRatingV2(ByVal strRatingFile As String, Optional ByVal booVerbose As Boolean = True)
        AddPlayerToRating(strRatingFile, booVerbose, True)
    End Sub
    ''' <summary>
    ''' Reads one comma-separated record per pass from file number 1 and checks its fields in order,
    ''' stopping at the first bad one. A valid player goes into the first free slot unless its name
    ''' is already used. Each invalid or duplicate record adds to lngCount, which chooses the
    ''' summary. A failing first record is neither counted nor logged, so a header row causes no
    ''' error.
    ''' </summary>
    Private Sub AddPlayerToRating(ByVal strRatingFile As String, ByVal booVerbose As Boolean, ByVal booURLLink As Boolean)
        Try
            Dim lngCount As Integer
            Dim shtArrayNumber As Short
            Dim shtCount As Short
            ' Slots 1 to 28 hold the columns; slot 0 is not used.
            Dim strValue(ConImportPlayerStats + 12) As String
            Dim strError As String
            Dim booInsert As Boolean
            Dim udtImport As TypePlayerImport = Nothing


            ' Checked before any file is opened, so this exit has nothing to close.
            If File.Exists(strRatingFile) = False Then
                Msg("Cannot find " & strRatingFile & "!", MessageBoxIcon.Hand)
                Exit Sub
            End If

            Call Wait(100)

            ' The log is file number 2 and is opened only in verbose mode, so every PrintLine(2,
            ' ...) below is guarded by booVerbose.
            If booVerbose = True Then
                Call FileOpen(2, My.Application.Info.DirectoryPath & "\CsvInput.log", OpenMode.Append)

                Call PrintLine(2, "Players Import Done at " & Now)
            End If

            ' File number 1 is fixed; the argument-less FileClose() later closes it together with
            ' the log.
            FileOpen(1, strRatingFile, OpenMode.Input)
            lngCount = 0
            strError = ""
            ' One pass per record, and the counter is also the record number written to the log.
            ' When EOF ends the loop, the counter is one past the last record read: a header plus
            ' 3 rows exits at 5, and the summary shows 5 - 2 = 3.
            For shtArrayNumber = 1 To ConImportMaxPlayer
                Try
                    booInsert = False
                    If EOF(1) Then
                        Exit For
                    End If
                    ' Cleared on each pass so a short record cannot carry over values from the one
                    ' before, and so column 12 stays Nothing in the V1 layout.
                    Array.Clear(strValue, 0, strValue.Length)
                    ' Reset for each record; the checks below replace it with the name of the
                    ' field that failed.
                    strError = "Unknown"
                    ' Name, Position, Country, Rookie, Year, Month, Day, Weight, Height, Contract, Salary, UrlLink, Stats 1 to 16
                    For shtCount = 1 To ConImportPlayerStats + 12
                        ' The Or reads every column in V2. In V1 it skips index 12, so the stats
                        ' still land at 13 to 28.
                        If shtCount <> 12 Or booURLLink Then Call Input(1, strValue(shtCount))
                    Next
                    ' The checks stop at the first failing field, so strError names only that one.
                    If Len(strValue(1)) = 0 Or Not CheckInput(strValue(1), InputType.LetterOnly, False, True) Then
                        strError = "Name"
                    ElseIf Not CheckInput(strValue(2), InputType.NumberOnly, False, True) OrElse Val(strValue(2)) < 1 OrElse Val(strValue(2)) > 16 Then
                        strError = "Position"
                    ElseIf Not CheckInput(strValue(3), InputType.LetterOnly, True, True) Then
                        strError = "Country"
                    ElseIf Len(strValue(4)) <> 1 Then
                        strError = "Rookie"
                    ElseIf Not IsDate(strValue(5) & "-" & strValue(6) & "-" & strValue(7)) Then
                        strError = "Birth Date"
                    ElseIf Not (CheckInput(strValue(8), InputType.NumberOnly, False, True) And CheckInput(strValue(9), InputType.NumberOnly, False, True)) Then
                        strError = "Weight or Height"
                    ElseIf Not CheckInput(strValue(10), InputType.NumberOnly, False, True) Then
                        strError = "Contract"
                    ElseIf Val(strValue(2)) <> 16 And Not CheckInput(strValue(11), InputType.NumberOnly, False, True) Then
                        ' A goalie row (16) holds the skater position in the Salary column.
                        strError = "Salary"
                    Else
                        ' Reached only after every other field has passed; a single non-numeric
                        ' stat rejects the whole record.
                        strError = "Stats"
                        booInsert = True
                        ' Columns 13 to 28 hold stats 1 to 16.
                        For shtCount = 13 To ConImportPlayerStats + 12
                            If Not CheckInput(strValue(shtCount), InputType.SingleNumber, False, True) Then booInsert = False
                        Next
                        If booInsert Then
                            strError = "Unknown"
                            ' A new object for each valid record, so a stored slot is never shared
                            ' with a later record.
                            udtImport = New TypePlayerImport
                            With udtImport
                                .booUse = True
                                .strName = strValue(1)
                                .intPos = CShort(Val(strValue(2)))
                                .strCountry = strValue(3)
                                ' Tests the code of the only character (its length was checked
                                ' above), so "Y" or "y" sets rookie.
                                .booRookie = (Asc(strValue(4)) = Asc("Y") Or Asc(strValue(4)) = Asc("y"))
                                ' strError was reset to "Unknown" just above, so if building the
                                ' date throws, the record is logged with that field name.
                                .intAgeDate = New Date(CInt(Val(strValue(5))), CInt(Val(strValue(6))), CInt(Val(strValue(7))))
                                .intWeight = CShort(Val(strValue(8)))
                                .intHeight = CShort(Val(strValue(9)))
                                .intContract = CShort(Val(strValue(10)))
                                ' Goalie records leave lngSalary at the constructor's 0.
                                If .intPos <> 16 Then .lngSalary = CUInt(Val(strValue(11)))
                                If booURLLink Then .strURLLink = strValue(12)
                                For shtCount = 1 To ConImportPlayerStats
                                    ' Stat n comes from column n + 12, so stat 1 is column 13 and
                                    ' stat 16 is column 28; the setter clamps each value to
                                    ' 0..100.
                                    .intStats(shtCount) = CSng(Val(strValue(shtCount + 12)))
                                Next
                            End With
                        End If
                    End If
                Catch
                    ' Any read or conversion error drops the record, which is then counted and
                    ' logged under whatever strError held.
                    Err.Clear()
                    booInsert = False
                End Try
                If booInsert Then
                    ' verify if already one Player with the same name
                    Dim booDupPlayer As Boolean = False

                    ' Compares names without regard to case against every used slot. It catches a
                    ' name already loaded from a rating file as well as one that appeared earlier
                    ' in this CSV.
                    For shtCount = 1 To ConImportMaxPlayer
                        If udtPlayerImport(shtCount).booUse Then
                            If StrComp(UCase(udtPlayerImport(shtCount).strName), UCase(strValue(1)), CompareMethod.Text) = 0 Then
                                booDupPlayer = True
                                Exit For
                            End If
                        End If
                    Next

                    If Not booDupPlayer Then
                        ' The first unused slot from 1 up receives the player; the import never
                        ' fills slot 0.
                        For shtCount = 1 To ConImportMaxPlayer
                            If Not udtPlayerImport(shtCount).booUse Then
                                udtPlayerImport(shtCount) = udtImport
                                Exit For
                            End If
                        Next
                    Else
                        ' Duplicates add to lngCount like invalid records, so they also lead to
                        ' the warning summary.
                        lngCount += 1
                        If booVerbose Then
                            Call PrintLine(2, "You have 2 Players with the name " & strValue(1))
                        End If
                    End If
                Else
                    ' A failing first record is skipped silently, so a header line does not count
                    ' as an error.
                    If shtArrayNumber > 1 Then
                        lngCount += 1
                        If booVerbose Then
                            Call PrintLine(2, "Line # " & CStr(shtArrayNumber) & " of Players CSV file was not imported. " & strError & " field didn't pass the validation test.")
                        End If
                    End If
                End If
            Next
            ' frmWait is closed once reading ends, before any summary box.
            frmWait.Close()
            If lngCount > 0 Then

                If booVerbose Then
                    ' Subtracting 2 removes the header and the extra loop step that found EOF.
                    Call PrintLine(2, CStr(lngCount) & " Player(s) on " & CStr(shtArrayNumber - 2) & " were not imported correctly!")
                End If
                ' FileClose() with no argument closes the CSV and, if it was opened, the log
                ' before a message box waits on the user.
                FileClose()
                If booVerbose Then
                    MsgE(CStr(lngCount) & " Player(s) on " & CStr(shtArrayNumber - 2) & " were not imported correctly!" & Environment.NewLine & "Please review the log at" & Environment.NewLine & My.Application.Info.DirectoryPath & "\CsvInput.log", MessageBoxIcon.Exclamation)
                End If
            Else

                If booVerbose = True Then
                    Call PrintLine(2, "All Player(s) were imported correctly!")
                End If
                FileClose()
                If booVerbose Then
                    MsgI("All Player(s) were imported correctly!", MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Closes whatever files were opened above, so a failure does not leave file number 1
            ' or 2 open for the next import.
            FileClose()
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The same read, validate, duplicate-check and store pass as the player import, over 12
    ''' columns: name, country, age, contract, salary and seven skills.
    ''' </summary>
    Public Sub AddCoachToRating(ByVal strRatingFile As String, Optional ByVal booVerbose As Boolean = True)
        Try
            Dim lngCount As Integer
            Dim shtArrayNumber As Short
            Dim shtCount As Short
            ' Slots 1 to 12; slot 0 is not used.
            Dim strValue(ConImportCoachStat + 5) As String
            Dim strError As String
            Dim booInsert As Boolean
            Dim udtImport As TypeCoachImport = Nothing


            If File.Exists(strRatingFile) = False Then
                Msg("Cannot find " & strRatingFile & "!", MessageBoxIcon.Hand)
                Exit Sub
            End If

            Call Wait(100)

            If booVerbose = True Then
                Call FileOpen(2, My.Application.Info.DirectoryPath & "\CsvInput.log", OpenMode.Append)

                Call PrintLine(2, "Coaches Import Done at " & Now)
            End If

            FileOpen(1, strRatingFile, OpenMode.Input)
            lngCount = 0
            strError = ""
            For shtArrayNumber = 1 To ConImportMaxCoach
                Try
                    booInsert = False
                    If EOF(1) Then
                        Exit For
                    End If
                    Array.Clear(strValue, 0, strValue.Length)
                    strError = "Unknown"
                    ' Name, Country, Age, Contract, Salary, Stats 1 to 7
                    For shtCount = 1 To ConImportCoachStat + 5
                        ' There is no optional column, so all 12 are read for every record.
                        Call Input(1, strValue(shtCount))
                    Next
                    If Len(strValue(1)) = 0 Or Not CheckInput(strValue(1), InputType.LetterOnly, False, True) Then
                        strError = "Name"
                    ElseIf Not CheckInput(strValue(2), InputType.LetterOnly, True, True) Then
                        strError = "Country"
                    ElseIf Not CheckInput(strValue(3), InputType.NumberOnly, False, True) Then
                        strError = "Age"
                    ElseIf Not CheckInput(strValue(4), InputType.NumberOnly, False, True) Then
                        strError = "Contract"
                    ElseIf Not CheckInput(strValue(5), InputType.NumberOnly, False, True) Then
                        strError = "Salary"
                    Else
                        strError = "Stats"
                        booInsert = True
                        ' Columns 6 to 12 hold skills 1 to 7 and must be whole numbers.
                        For shtCount = 6 To ConImportCoachStat + 5
                            If Not CheckInput(strValue(shtCount), InputType.NumberOnly, False, True) Then booInsert = False
                        Next
                        If booInsert Then
                            strError = "Unknown"
                            udtImport = New TypeCoachImport
                            With udtImport
                                .booUse = True
                                .strName = strValue(1)
                                .strCountry = strValue(2)
                                .intAge = CShort(Val(strValue(3)))
                                .intContract = CShort(Val(strValue(4)))
                                .lngSalary = CUInt(Val(strValue(5)))
                                For shtCount = 1 To ConImportCoachStat
                                    ' Skill n comes from column n + 5; the setter clamps values to
                                    ' 1..99.
                                    .intStats(shtCount) = CShort(Val(strValue(shtCount + 5)))
                                Next
                            End With
                        End If
                    End If
                Catch
                    Err.Clear()
                    booInsert = False
                End Try
                If booInsert Then
                    ' verify if already one Coach with the same name
                    Dim booDupCoach As Boolean = False

                    ' Names match without regard to case, as in the player import.
                    For shtCount = 1 To ConImportMaxCoach
                        If udtCoachImport(shtCount).booUse Then
                            If StrComp(UCase(udtCoachImport(shtCount).strName), UCase(strValue(1)), CompareMethod.Text) = 0 Then
                                booDupCoach = True
                                Exit For
                            End If
                        End If
                    Next

                    If Not booDupCoach Then
                        ' Stores the coach in the first unused slot from 1 up.
                        For shtCount = 1 To ConImportMaxCoach
                            If Not udtCoachImport(shtCount).booUse Then
                                udtCoachImport(shtCount) = udtImport
                                Exit For
                            End If
                        Next
                    Else
                        lngCount += 1
                        If booVerbose Then
                            Call PrintLine(2, "You have 2 Coaches with the name " & strValue(1))
                        End If
                    End If
                Else
                    ' A failing first record is treated as a header and not counted.
                    If shtArrayNumber > 1 Then
                        lngCount += 1
                        If booVerbose Then
                            Call PrintLine(2, "Line # " & CStr(shtArrayNumber) & " of Coaches CSV file was not imported. " & strError & " field didn't pass the validation test.")
                        End If
                    End If
                End If
            Next
            frmWait.Close()
            If lngCount > 0 Then

                If booVerbose Then
                    ' A header plus 10 coaches ends the loop at 12, which is reported as 10.
                    Call PrintLine(2, CStr(lngCount) & " Coach(es) on " & CStr(shtArrayNumber - 2) & " were not imported correctly!")
                End If
                FileClose()
                If booVerbose Then
                    MsgE(CStr(lngCount) & " Coach(es) on " & CStr(shtArrayNumber - 2) & " were not imported correctly!" & Environment.NewLine & "Please review the log at" & Environment.NewLine & My.Application.Info.DirectoryPath & "\CsvInput.log", MessageBoxIcon.Exclamation)
                End If
            Else

                If booVerbose = True Then
                    Call PrintLine(2, "All Coach(es) were imported correctly!")
                End If
                FileClose()
                If booVerbose Then
                    MsgI("All Coach(es) were imported correctly!", MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Closes whatever files were opened before the failure.
            FileClose()
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads three columns per record: name, referee flag and linesman flag. Unlike the other
    ''' imports, it writes directly into the free slot's existing object rather than building a new
    ''' one.
    ''' </summary>
    Public Sub AddRefereeToRating(ByVal strRatingFile As String, Optional ByVal booVerbose As Boolean = True)
        Try
            Dim lngCount As Integer
            Dim shtArrayNumber As Short
            Dim shtCount As Short
            ' Slots 1 to 3; slot 0 is not used.
            Dim strValue(3) As String
            Dim strError As String
            Dim booInsert As Boolean


            If File.Exists(strRatingFile) = False Then
                Msg("Cannot find " & strRatingFile & "!", MessageBoxIcon.Hand)
                Exit Sub
            End If

            Call Wait(100)

            If booVerbose = True Then
                Call FileOpen(2, My.Application.Info.DirectoryPath & "\CsvInput.log", OpenMode.Append)

                Call PrintLine(2, "Referees Import Done at " & Now)
            End If

            FileOpen(1, strRatingFile, OpenMode.Input)
            lngCount = 0
            strError = ""
            For shtArrayNumber = 1 To ConImportReferee
                Try
                    booInsert = False
                    If EOF(1) Then
                        Exit For
                    End If
                    Array.Clear(strValue, 0, strValue.Length)
                    strError = "Unknown"
                    For shtCount = 1 To 3
                        Call Input(1, strValue(shtCount))
                        ' An empty field becomes "0", so a missing flag passes the one-character
                        ' check and reads as no: "Smith,Y," gives a referee who is not a linesman.
                        If strValue(shtCount) = "" Then strValue(shtCount) = CStr(0)
                    Next
                    ' The nested checks test the name, then the referee flag, then the linesman
                    ' flag, and strError records the first that fails.
                    If CheckInput(strValue(1), InputType.LetterOnly, False, True) Then
                        If Len(strValue(2)) = 1 Then
                            If Len(strValue(3)) = 1 Then
                                booInsert = True
                            Else
                                strError = "Linesmen"
                            End If
                        Else
                            strError = "Referee"
                        End If
                    Else
                        strError = "Name"
                    End If
                Catch
                    Err.Clear()
                    booInsert = False
                End Try
                If booInsert Then
                    ' verify if already one Referee with the same name
                    Dim booDupRef As Boolean = False

                    ' Names match without regard to case against every used slot.
                    For shtCount = 1 To ConImportReferee
                        If udtRefereeImport(shtCount).booUse Then
                            If StrComp(UCase(udtRefereeImport(shtCount).strName), UCase(strValue(1)), CompareMethod.Text) = 0 Then
                                booDupRef = True
                                Exit For
                            End If
                        End If
                    Next

                    If Not booDupRef Then
                        For shtCount = 1 To ConImportReferee
                            If Not udtRefereeImport(shtCount).booUse Then
                                With udtRefereeImport(shtCount)
                                    .booUse = True
                                    .strName = strValue(1)
                                    ' Only Y or y means yes; any other single character, including
                                    ' the "0" filled in for a blank, means no.
                                    If Asc(strValue(2)) = Asc("Y") Or Asc(strValue(2)) = Asc("y") Then
                                        .booReferee = True
                                    Else
                                        .booReferee = False
                                    End If
                                    If Asc(strValue(3)) = Asc("Y") Or Asc(strValue(3)) = Asc("y") Then
                                        .booLinesman = True
                                    Else
                                        .booLinesman = False
                                    End If
                                End With
                                Exit For
                            End If
                        Next
                    Else
                        lngCount += 1
                        If booVerbose Then
                            Call PrintLine(2, "You have 2 Referees with the name " & strValue(1))
                        End If
                    End If
                Else
                    ' A failing first record is treated as a header and not counted.
                    If shtArrayNumber > 1 Then
                        lngCount += 1
                        If booVerbose Then
                            Call PrintLine(2, "Line # " & CStr(shtArrayNumber) & " of Referees CSV file was not imported. " & strError & " field didn't pass the validation test.")
                        End If
                    End If
                End If
            Next
            frmWait.Close()
            If lngCount > 0 Then

                If booVerbose Then
                    Call PrintLine(2, CStr(lngCount) & " Referee(s) on " & CStr(shtArrayNumber - 2) & " were not imported correctly!")
                End If
                FileClose()
                If booVerbose Then
                    MsgE(CStr(lngCount) & " Referee(s) on " & CStr(shtArrayNumber - 2) & " were not imported correctly!" & Environment.NewLine & "Please review the log at" & Environment.NewLine & My.Application.Info.DirectoryPath & "\CsvInput.log", MessageBoxIcon.Exclamation)
                End If
            Else

                If booVerbose = True Then
                    Call PrintLine(2, "All Referee(s) were imported correctly!")
                End If
                FileClose()
                If booVerbose Then
                    MsgI("All Referee(s) were imported correctly!", MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Closes whatever files were opened before the failure.
            FileClose()
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Serializes six objects in a fixed order to a temporary file, then has EncryptFile write the
    ''' encrypted, zipped result to strFile. OpenUtilityFile must read the objects back in the same
    ''' order.
    ''' </summary>
    Public Sub SaveRatingFile(ByVal strFile As String)
        Try
            Dim strWork As String
            Dim FileOpenNew As FileStream

            ' The plain serialized data goes to a temp file first; only EncryptFile's output is
            ' written to strFile.
            strWork = My.Computer.FileSystem.GetTempFileName
            FileOpenNew = New FileStream(strWork, FileMode.Create)
            Dim BinaryFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' The order is start marker, three arrays, creator, end marker, which is what
            ' OpenUtilityFile expects.
            BinaryFormatter.Serialize(FileOpenNew, ConStrRatingFileVersionStart)
            BinaryFormatter.Serialize(FileOpenNew, udtCoachImport)
            BinaryFormatter.Serialize(FileOpenNew, udtPlayerImport)
            BinaryFormatter.Serialize(FileOpenNew, udtRefereeImport)
            BinaryFormatter.Serialize(FileOpenNew, udtRatingCreator)
            BinaryFormatter.Serialize(FileOpenNew, ConStrRatingFileVersionEnd)
            ' Closed before EncryptFile so the temp file is complete and no longer held open.
            FileOpenNew.Close()

            ' The success or error message follows EncryptFile's Boolean result.
            If EncryptFile(strWork, strFile, strUtilityKeyPassword, strUtilityIVPassword, CryptoAction.ActionEncrypt, ZipAction.ActionZip, True) Then
                MsgI("File successfully saved at" & Environment.NewLine & strFile, MessageBoxIcon.Information)
            Else
                Msg("Error in saving " & strFile & ".", MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses SaveRatingFile. It decrypts and unzips into a temp file, reads the markers and four
    ''' objects through FileTypeBinder, and replaces the module's arrays and creator with what it
    ''' reads.
    ''' </summary>
    Public Sub OpenUtilityFile(ByVal strFile As String)
        ' Declared outside the Try so the Catch can close the stream and delete the temp file; the
        ' empty and Nothing starting values tell it nothing was created yet.
        Dim strWork As String = ""
        Dim FileOpenNew As FileStream = Nothing
        Try
            Dim Data As String

            If File.Exists(strFile) = False Then
                Msg(strFile & " does not exist", MessageBoxIcon.Hand)
                Exit Sub
            End If
            Call Wait(100)

            strWork = My.Computer.FileSystem.GetTempFileName
            If EncryptFile(strFile, strWork, strUtilityKeyPassword, strUtilityIVPassword, CryptoAction.ActionDecrypt, ZipAction.ActionUnzip, False) Then
                FileOpenNew = New FileStream(strWork, FileMode.Open)
                Dim BinaryFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                ' The binder limits the types the file can create to this program's own types and
                ' ArrayList; anything else throws and lands in the Catch.
                BinaryFormatter.Binder = New FileTypeBinder
                Data = CType(BinaryFormatter.Deserialize(FileOpenNew), String)
                ' A wrong start marker stops before any array is replaced, so the current data
                ' stays as it was.
                If Data <> ConStrRatingFileVersionStart Then
                    frmWait.Close()
                    MsgE("File Integrity is incorrect!", MessageBoxIcon.Exclamation)
                    FileOpenNew.Close()
                    Call File.Delete(strWork)
                    Exit Sub
                End If
                ' Each cast must match what SaveRatingFile wrote. A mismatch raises
                ' InvalidCastException and goes to the Catch, while arrays read before it stay
                ' replaced.
                udtCoachImport = CType(BinaryFormatter.Deserialize(FileOpenNew), TypeCoachImport())
                udtPlayerImport = CType(BinaryFormatter.Deserialize(FileOpenNew), TypePlayerImport())
                udtRefereeImport = CType(BinaryFormatter.Deserialize(FileOpenNew), TypeRefereeImport())
                udtRatingCreator = CType(BinaryFormatter.Deserialize(FileOpenNew), TypeRatingCreator)
                ' The end marker is read after the four objects, so by the time it is checked the
                ' module already holds the file's data.
                Data = CType(BinaryFormatter.Deserialize(FileOpenNew), String)
                FileOpenNew.Close()
                ' On the normal path, the temp file is deleted as soon as reading ends.
                Call File.Delete(strWork)
                If Data <> ConStrRatingFileVersionEnd Then
                    frmWait.Close()
                    MsgE("File Integrity is incorrect!", MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                frmWait.Close()
                Msg("Error in opening " & strFile & ".", MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            ' Closes the stream first so the temp file can be deleted.
            If FileOpenNew IsNot Nothing Then FileOpenNew.Close()
            If strWork <> "" Then File.Delete(strWork)
            frmWait.Close()
            CatchError(ex)
        End Try
    End Sub
#End Region

End Module
