' LeagueWriter: a stand-in for the league's simulator, which writes the client file (.stc).
' It is not part of the program. It reads a plain text league description (format documented at
' the top of stubs/sample-league.txt), fills the program's own types and writes the file the way
' OpenClientFile (src/Variable.vb) reads it.
' Usage: mono LeagueWriter.exe DESCRIPTION.txt OUTPUT.stc
Option Strict Off
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text.RegularExpressions
Imports LorneDor

Module Program
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly strPositions() As String = {"C", "LW", "RW", "D"}
    Private intSeed As Long = 12345
    Private strFirst() As String = {"Alex"}
    Private strLast() As String = {"Carter"}
    Private strCountries() As String = {"CAN"}
    Private intNameCount, intSkaters, intGoalies, intProspects, intWaivers, intProGames, intFarmGames, intDraft, intNews As Integer
    Private intJersey(100) As Short

    Function Main(args() As String) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("Usage: LeagueWriter.exe DESCRIPTION.txt OUTPUT.stc")
            Return 2
        End If
        ' No message box may block a run without a user.
        booWarnMessage = False
        StartArray()
        StartVarClient()
        Dim lstLines As New List(Of String())
        For Each strLine As String In File.ReadAllLines(args(0))
            strLine = strLine.Trim()
            If strLine = "" OrElse strLine.StartsWith("#") Then Continue For
            lstLines.Add(strLine.Split("|"c).Select(Function(s) s.Trim()).ToArray())
        Next
        ' League settings first, since salaries are clamped to the league minimum and maximum.
        Dim strFirstPass() As String = {"set", "seed", "names", "conference", "division", "overall"}
        For intPass As Integer = 1 To 2
            For Each f As String() In lstLines
                If strFirstPass.Contains(f(0).ToLower()) <> (intPass = 1) Then Continue For
                Try
                    ReadLine(f)
                Catch ex As Exception
                    Console.Error.WriteLine("Error in line """ & String.Join("|", f) & """: " & ex.Message)
                    Return 1
                End Try
            Next
        Next
        Finish()
        If Not WriteClientFile(args(1)) Then
            Console.Error.WriteLine("Error: could not write " & args(1))
            Return 1
        End If
        Console.WriteLine("Wrote " & args(1) & ": " & udtLeague.intNumbersOfTeam & " teams, " & intSkaters & " skaters, " &
                          intGoalies & " goalies, " & intProspects & " prospects, " & intWaivers & " waiver entries.")
        Return 0
    End Function

    Private Sub ReadLine(f() As String)
        Select Case f(0).ToLower()
            Case "set" : SetLeague(f(1), f(2))
            Case "seed" : intSeed = CLng(f(1))
            Case "names"
                Dim strList() As String = f(2).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Select Case f(1).ToLower()
                    Case "first" : strFirst = strList
                    Case "last" : strLast = strList
                    Case "country" : strCountries = strList
                    Case Else : Throw New Exception("names must be first, last or country")
                End Select
            Case "conference"
                udtLeague.strConferenceName(0, CInt(f(1))) = f(2)
                udtLeague.strConferenceName(1, CInt(f(1))) = f(2)
            Case "division"
                udtLeague.udtProDivision(CInt(f(1))).strName = f(2)
                udtLeague.udtFarmDivision(CInt(f(1))).strName = f(2)
            Case "overall"
                Dim w() As String = Words(f(2))
                For k As Integer = 1 To w.Length
                    udtLeague.intOverall(CInt(f(1)), k) = CShort(w(k - 1))
                Next
            Case "team" : AddTeam(f)
            Case "coach" : AddCoach(f)
            Case "squad"
                ' squad|team|status|C LW RW D G|rating
                Dim n() As String = Words(f(3))
                For p As Integer = 0 To 4
                    For k As Integer = 1 To CInt(n(p))
                        Dim intRating As Integer = CInt(f(4)) - 4 + NextRandom(9)
                        AddPlayer(NewName(), If(p = 4, "G", strPositions(p)), CInt(f(1)), CInt(f(2)), intRating,
                                  20 + NextRandom(14), 1 + NextRandom(4), 400000 + Math.Max(0, intRating - 40) * 60000,
                                  strCountries(NextRandom(strCountries.Length)))
                    Next
                Next
            Case "player"
                ' player|name|position|team|status|age|rating|contract|salary|country
                AddPlayer(f(1), f(2), CInt(f(3)), CInt(f(4)), CInt(f(6)), CInt(f(5)), CInt(f(7)), CLng(f(8)), f(9))
            Case "prospect"
                ' prospect|team|name|year|overall pick|information
                intProspects += 1
                With udtProspect(intProspects)
                    .booUse = True : .intNumber = intProspects : .intTeam = CShort(f(1)) : .intOriginalTeam = CShort(f(1))
                    .strName = f(2) : .intYear = CShort(f(3)) : .intOverallPick = CShort(f(4)) : .strInformation = f(5)
                End With
            Case "waiver"
                ' waiver|player name|day put on waivers|day removed from waivers
                Dim intPlayer As Integer = FindPlayer(f(1))
                intWaivers += 1
                With udtLeague.udtWaiver(intWaivers)
                    .booUse = True : .intNumber = intWaivers : .intPlayer = intPlayer : .intToTeam = 0
                    .intFromTeam = If(intPlayer > 10000, udtGoaler(intPlayer - 10000).intTeam, udtPlayer(intPlayer).intTeam)
                    .intDayPutOnWaiver = CShort(f(2)) : .intDayRemoveFromWaiver = CShort(f(3))
                End With
            Case "waiverorder"
                Dim w() As String = Words(f(1))
                For k As Integer = 1 To w.Length
                    udtLeague.intWaiverOrder(k) = CShort(w(k - 1))
                Next
            Case "game"
                ' game|pro, farm or both|day|home team|visitor team
                If f(1).ToLower() <> "farm" Then intProGames += 1 : AddGame(udtProSchedule(intProGames), intProGames, f)
                If f(1).ToLower() <> "pro" Then intFarmGames += 1 : AddGame(udtFarmSchedule(intFarmGames), intFarmGames, f)
            Case "news"
                ' news|team (0 = league news)|title|text
                intNews += 1
                Dim intTeam As Integer = CInt(f(1))
                Dim m As TypeMessage
                If intTeam = 0 Then m = udtLeague.udtMessage(FreeMessage(udtLeague.udtMessage)) Else m = udtTeam(intTeam).udtMessage(FreeMessage(udtTeam(intTeam).udtMessage))
                m.booUse = True : m.intTeam = intTeam : m.strTitle = f(2) : m.strMessage = f(3)
                m.strOwner = If(intTeam = 0, "League Management", udtTeam(intTeam).strGM)
                m.dbTime = Date.UtcNow.AddHours(-intNews)
            Case "draft"
                intDraft += 1
                udtLeague.udtEntryDraft.strName(intDraft) = f(1)
            Case Else
                Throw New Exception("unknown keyword " & f(0))
        End Select
    End Sub

    ' set|FIELD|VALUE or set|FIELD(i)|VALUE or set|FIELD(i,j)|VALUE: any public field of TypeLeague.
    Private Sub SetLeague(strField As String, strValue As String)
        Dim m As Match = Regex.Match(strField, "^(\w+)(?:\((\d+)(?:,(\d+))?\))?$")
        Dim fi As FieldInfo = Nothing
        If m.Success Then fi = GetType(TypeLeague).GetField(m.Groups(1).Value, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        If fi Is Nothing Then Throw New Exception("unknown league field " & strField)
        If m.Groups(2).Success Then
            Dim arr As Array = fi.GetValue(udtLeague)
            Dim v As Object = Convert.ChangeType(strValue, arr.GetType().GetElementType(), Inv)
            If m.Groups(3).Success Then arr.SetValue(v, CInt(m.Groups(2).Value), CInt(m.Groups(3).Value)) Else arr.SetValue(v, CInt(m.Groups(2).Value))
        Else
            fi.SetValue(udtLeague, Convert.ChangeType(strValue, fi.FieldType, Inv))
        End If
    End Sub

    ' team|number|name|abbreviation|city|arena|GM|division|farm name|farm abbreviation|farm city|finance|password
    Private Sub AddTeam(f() As String)
        Dim n As Integer = CInt(f(1))
        With udtTeam(n)
            .booUse = True : .intNumber = n : .intUniqueID = n
            .strName = f(2) : .strAbbre = f(3) : .strCity = f(4) : .strArena = f(5) : .strGM = f(6)
            .intDivision = CShort(f(7)) : .lngFinance = CInt(f(11)) : .intMorale = 50
            If f(12) <> "" Then .strPassword = HashString(f(12), HashType.SHA1)
            .udtFarm.strName = f(8) : .udtFarm.strAbbre = f(9) : .udtFarm.strCity = f(10)
            .udtFarm.intDivision = CShort(f(7)) : .udtFarm.intMorale = 50
            ' Arena and tickets start from the league defaults, as for a new team.
            For k As Short = 1 To 5
                .lngArenaCapacity(k) = CUInt(udtLeague.intDefaultArenaCapacity(k))
            Next
            .intTicketPrice(1) = udtLeague.intDefaultTicketPrice1 : .intTicketPrice(2) = udtLeague.intDefaultTicketPrice2
            .intTicketPrice(3) = udtLeague.intDefaultTicketPrice3 : .intTicketPrice(4) = udtLeague.intDefaultTicketPrice4
            .intTicketPrice(5) = udtLeague.intDefaultTicketPrice5 : .sngSeasonTicket = udtLeague.sngDefaultSeasonTicketPCT
            .udtFarm.lngArenaCapacity(1) = CUInt(udtLeague.intFarmDefaultArenaCapacity1)
            .udtFarm.lngArenaCapacity(2) = CUInt(udtLeague.intFarmDefaultArenaCapacity2)
            .udtFarm.intTicketPrice(1) = udtLeague.intFarmDefaultTicketPrice1
            .udtFarm.intTicketPrice(2) = udtLeague.intFarmDefaultTicketPrice2
            .udtFarm.sngSeasonTicket = udtLeague.sngFarmDefaultSeasonTicketPCT
            .sngTeamPopularity = 50 : .udtFarm.sngTeamPopularity = 50
        End With
    End Sub

    ' coach|number|name|country|age|team (0 = free)|pro, farm or -|PH DF OF PD EX LD PO|salary|contract
    Private Sub AddCoach(f() As String)
        Dim n As Short = CShort(f(1))
        Dim s() As String = Words(f(7))
        With udtCoach(n)
            .booUse = True : .intNumber = n : .strName = f(2) : .strCountry = f(3) : .intAge = CShort(f(4))
            .intTeam = CShort(f(5)) : .lngSalary = CUInt(f(8)) : .intContract = CShort(f(9)) : .intMorale = 50
            For k As Short = 1 To 7
                .intStats(k) = CShort(s(k - 1))
            Next
        End With
        Select Case f(6).ToLower()
            Case "pro" : udtTeam(CInt(f(5))).intCoachID = n
            Case "farm" : udtTeam(CInt(f(5))).udtFarm.intCoachID = n
        End Select
    End Sub

    ' Adds a skater (position C, LW, RW, D or several joined by /) or a goalie (G). Status is the
    ' same for today and days 1 to 10: 3 pro dressed, 2 pro scratch, 1 farm dressed, 0 farm scratch.
    Private Sub AddPlayer(strName As String, strPos As String, intTeam As Integer, intStatus As Integer, intRating As Integer,
                          intAge As Integer, intContract As Integer, lngSalary As Long, strCountry As String)
        Dim booGoalie As Boolean = strPos.ToUpper() = "G"
        Dim p As Object
        If booGoalie Then
            intGoalies += 1 : p = udtGoaler(intGoalies) : p.intNumber = intGoalies : p.intUniqueID = intGoalies
        Else
            intSkaters += 1 : p = udtPlayer(intSkaters) : p.intNumber = intSkaters : p.intUniqueID = intSkaters
        End If
        p.booUse = True : p.strName = strName : p.intTeam = intTeam : p.strCountry = strCountry
        p.intAgeDate = Date.Today.AddYears(-intAge).AddDays(-NextRandom(360))
        p.intWeight = 175 + NextRandom(50) : p.intHeight = 69 + NextRandom(8)
        p.intContract = intContract : p.sngCondition = 100
        For y As Short = 0 To intContract
            p.lngSalary(y) = CUInt(lngSalary)
        Next
        For d As Short = 0 To 10
            p.intStatus(d) = intStatus
        Next
        If intTeam > 0 Then intJersey(intTeam) += 1S : p.intJersey = intJersey(intTeam)
        If booGoalie Then
            For s As Short = 1 To 15
                p.intStats(s) = intRating - 5 + NextRandom(11)
            Next
        Else
            Dim strParts() As String = strPos.ToUpper().Split("/"c)
            For k As Short = 1 To 4
                p.booPos(k) = strParts.Contains(strPositions(k - 1))
            Next
            For s As Short = 1 To 17
                p.intStats(s) = intRating - 5 + NextRandom(11)
            Next
            Dim intBonus As Integer = If(p.booPos(4), -8, 5)
            p.intStats(PlayerStat.SC) = p.intStats(PlayerStat.SC) + intBonus
            p.intStats(PlayerStat.DF) = p.intStats(PlayerStat.DF) - intBonus
            If p.booPos(1) Then p.intStats(PlayerStat.FO) = p.intStats(PlayerStat.FO) + 5
        End If
    End Sub

    Private Function FindPlayer(strName As String) As Integer
        For i As Integer = 1 To intSkaters
            If udtPlayer(i).strName = strName Then Return i
        Next
        For i As Integer = 1 To intGoalies
            If udtGoaler(i).strName = strName Then Return 10000 + i
        Next
        Throw New Exception("no player named " & strName)
    End Function

    Private Sub AddGame(g As TypeSchedule, intNumber As Integer, f() As String)
        g.booUse = True : g.intNumber = intNumber : g.intDay = CShort(f(2))
        g.intHomeTeam = CShort(f(3)) : g.intVisitorTeam = CShort(f(4)) : g.booPlay = False
    End Sub

    Private Function FreeMessage(m() As TypeMessage) As Integer
        For i As Integer = 1 To m.Length - 1
            If Not m(i).booUse Then m(i).intNumber = i : Return i
        Next
        Throw New Exception("too many news")
    End Function

    ' Totals that follow from the lines read.
    Private Sub Finish()
        Dim intTeams As Short
        For t As Integer = 1 To 100
            If Not udtTeam(t).booUse Then Continue For
            intTeams += 1S
            udtLeague.udtProDivision(udtTeam(t).intDivision).intNumberOfTeamInDivision += 1S
            udtLeague.udtFarmDivision(udtTeam(t).udtFarm.intDivision).intNumberOfTeamInDivision += 1S
            udtLeague.intTeamUniqueID = CUInt(t)
        Next
        udtLeague.intNumbersOfTeam = intTeams
        For i As Integer = 1 To intProGames
            With udtProSchedule(i)
                udtTeam(.intHomeTeam).intScheduleGameInAYear += 1S : udtTeam(.intHomeTeam).intScheduleHomeGameInAYear += 1S
                udtTeam(.intVisitorTeam).intScheduleGameInAYear += 1S
                udtLeague.intProScheduleTotalDay = Math.Max(udtLeague.intProScheduleTotalDay, .intDay)
            End With
        Next
        For i As Integer = 1 To intFarmGames
            With udtFarmSchedule(i)
                udtTeam(.intHomeTeam).udtFarm.intScheduleGameInAYear += 1S : udtTeam(.intHomeTeam).udtFarm.intScheduleHomeGameInAYear += 1S
                udtTeam(.intVisitorTeam).udtFarm.intScheduleGameInAYear += 1S
                udtLeague.intFarmScheduleTotalDay = Math.Max(udtLeague.intFarmScheduleTotalDay, .intDay)
            End With
        Next
        udtLeague.booProScheduleDone = intProGames > 0
        udtLeague.booFarmScheduleDone = intFarmGames > 0
        If intDraft > 0 Then
            udtLeague.udtEntryDraft.booStart = True : udtLeague.udtEntryDraft.booEnd = False
            udtLeague.udtEntryDraft.intMax = CShort(intDraft) : udtLeague.udtEntryDraft.intNext = 1
        End If
        udtLeague.intPlayerUniqueID = CUInt(intSkaters)
        udtLeague.intGoalerUniqueID = CUInt(intGoalies)
        If udtLeague.strLeagueOwner Is Nothing Then udtLeague.strLeagueOwner = ""
        If udtLeague.strWebsite Is Nothing Then udtLeague.strWebsite = ""
        udtLeague.dbClientFileDate = Date.UtcNow
    End Sub

    ' V2.1 layout, as SaveClientFile in src/Variable.vb builds it (without its registration check).
    Private Function WriteClientFile(strFile As String) As Boolean
        Dim strTemp As String = Path.GetTempFileName()
        Using fs As New FileStream(strTemp, FileMode.Create)
            Dim bf As New BinaryFormatter
            bf.Serialize(fs, ConStrClientFileVersionStartV21)
            bf.Serialize(fs, UsedSlots(udtCoach))
            bf.Serialize(fs, UsedSlots(udtPlayer))
            bf.Serialize(fs, UsedSlots(udtGoaler))
            bf.Serialize(fs, UsedSlots(udtProSchedule))
            bf.Serialize(fs, UsedSlots(udtFarmSchedule))
            bf.Serialize(fs, UsedSlots(udtTeam))
            bf.Serialize(fs, UsedSlots(udtProspect))
            bf.Serialize(fs, udtLeague)
            bf.Serialize(fs, ConStrClientFileVersionEndV21)
        End Using
        Return EncryptFile(strTemp, Path.GetFullPath(strFile), strClientKeyPassword, strClientIVPassword,
                           CryptoAction.ActionEncrypt, ZipAction.ActionZip, True)
    End Function

    ' Slots 0 up to the last one in use.
    Private Function UsedSlots(arr As Array) As ArrayList
        Dim intLast As Integer = arr.Length - 1
        While intLast >= 0 AndAlso Not arr.GetValue(intLast).booUse
            intLast -= 1
        End While
        Dim arl As New ArrayList
        For i As Integer = 0 To intLast
            arl.Add(arr.GetValue(i))
        Next
        Return arl
    End Function

    Private Function Words(s As String) As String()
        Return s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' Same numbers for the same description on every machine.
    Private Function NextRandom(n As Integer) As Integer
        intSeed = (intSeed * 1103515245L + 12345L) And &H7FFFFFFFL
        Return CInt((intSeed >> 8) Mod n)
    End Function

    ' Unique names while fewer than (first names x last names) are made.
    Private Function NewName() As String
        Dim a As Integer = intNameCount Mod strFirst.Length, b As Integer = intNameCount \ strFirst.Length
        intNameCount += 1
        Return strFirst(a) & " " & strLast((b + 5 * a) Mod strLast.Length)
    End Function
End Module
