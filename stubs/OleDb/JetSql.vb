' Part of the stand-in for System.Data.OleDb (Jet 4.0): everything that makes the Access SQL the
' code sends run on SQLite is in this one file.
'   1. Dates: how they are stored ('yyyy-MM-dd HH:mm:ss' text, which sorts and compares in
'      SQLite and reads back as DateTime from the DATETIME columns of MkData.sql).
'   2. Functions registered under their Access names (SQLite user functions).
'   3. Rewrites of the SQL text: a small tokenizer, then one rule per Access feature that SQLite
'      does not take as it is. Rules run in the order of Translate.
' Taken as they are by SQLite (no rule needed): [bracketed names], ? parameters by position,
' True/False, LIKE '%x%', case-insensitive names, "count(*) from (subquery)" without an alias,
' 'x'and / )from / in( without whitespace, IS NULL, BETWEEN, sum(x) as x1.
' When a screen's SQL fails: add a function to part 2 or a rule to part 3 (and call it from
' Translate).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Module JetSql

#Region "1. Dates"
    ' Jet's day zero: a time-only literal such as #08:30:00# is that time on 1899-12-30.
    Private ReadOnly JetDayZero As New DateTime(1899, 12, 30)

    Friend Function DateText(ByVal d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ' The text inside #...#: the culture's short date (2026/12/14 in zh-CN), a date and time, or
    ' a time alone. Returns Nothing when it is no date.
    Private Function LiteralDate(ByVal s As String) As String
        Dim d As DateTime
        For Each culture As CultureInfo In {CultureInfo.CurrentCulture, CultureInfo.InvariantCulture}
            If DateTime.TryParse(s.Trim, culture, DateTimeStyles.NoCurrentDateDefault, d) Then
                If d.Date = DateTime.MinValue Then d = JetDayZero.Add(d.TimeOfDay)
                Return DateText(d)
            End If
        Next
        Return Nothing
    End Function

    ' A quoted value that is a whole date, as Now.ToString / ToShortDateString write it (culture's
    ' pattern, or year first: 2026/12/14 10:11:12, 2026-12-14). Returns Nothing for other text.
    Private ReadOnly YearFirst As New Regex("^\d{4}([/-])\d{1,2}\1\d{1,2}( \d{1,2}:\d{1,2}(:\d{1,2})?)?$")
    Private Function StringDate(ByVal s As String) As String
        Dim d As DateTime
        If DateTime.TryParseExact(s, {"d", "g", "G"}, CultureInfo.CurrentCulture, DateTimeStyles.None, d) _
            OrElse (YearFirst.IsMatch(s) AndAlso DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d)) Then
            Return DateText(d)
        End If
        Return Nothing
    End Function

    ' A ? parameter value: dates (and date strings) in the stored form.
    Friend Function ParameterValue(ByVal v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return DateText(CDate(v))
        If TypeOf v Is String Then Return If(StringDate(CStr(v)), v)
        Return v
    End Function

    ' A date column value or a date argument as a DateTime (Nothing for NULL or non-dates).
    Private Function AsDate(ByVal v As Object) As DateTime?
        If TypeOf v Is DateTime Then Return CDate(v)
        Dim d As DateTime
        If TypeOf v Is String AndAlso (DateTime.TryParse(CStr(v), CultureInfo.InvariantCulture, DateTimeStyles.None, d) _
            OrElse DateTime.TryParse(CStr(v), CultureInfo.CurrentCulture, DateTimeStyles.None, d)) Then Return d
        Return Nothing
    End Function
#End Region

#Region "2. Access functions"
    Friend Sub RegisterFunctions()
        SqliteFunction.RegisterFunction(GetType(JetDateDiff))
        SqliteFunction.RegisterFunction(GetType(JetDate))
        SqliteFunction.RegisterFunction(GetType(JetYear))
        SqliteFunction.RegisterFunction(GetType(JetMonth))
        SqliteFunction.RegisterFunction(GetType(JetDay))
        SqliteFunction.RegisterFunction(GetType(JetFormat))
    End Sub

    ' DateDiff('d'|'m'|'yyyy'|..., date1, date2): Access intervals, as VB's DateDiff takes them.
    <SqliteFunction(Name:="DateDiff", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Public Class JetDateDiff
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim a As DateTime? = AsDate(args(1)), b As DateTime? = AsDate(args(2))
            If a Is Nothing OrElse b Is Nothing Then Return Nothing
            ' Access counts the midnights between the two (23:00 to 01:00 next day is 1 day); VB's
            ' "d" counts whole 24 hours, so days are compared by their dates.
            If String.Equals(CStr(args(0)), "d", StringComparison.OrdinalIgnoreCase) Then Return DateAndTime.DateDiff("d", a.Value.Date, b.Value.Date)
            Return DateAndTime.DateDiff(CStr(args(0)), a.Value, b.Value)
        End Function
    End Class

    ' Date(): today (SQLite's own date() with arguments stays).
    <SqliteFunction(Name:="Date", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class JetDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return DateText(DateTime.Today)
        End Function
    End Class

    <SqliteFunction(Name:="Year", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetYear
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As DateTime? = AsDate(args(0))
            If d Is Nothing Then Return Nothing
            Return d.Value.Year
        End Function
    End Class

    <SqliteFunction(Name:="Month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As DateTime? = AsDate(args(0))
            If d Is Nothing Then Return Nothing
            Return d.Value.Month
        End Function
    End Class

    <SqliteFunction(Name:="Day", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetDay
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As DateTime? = AsDate(args(0))
            If d Is Nothing Then Return Nothing
            Return d.Value.Day
        End Function
    End Class

    ' Format(date, 'yyyymm' | 'YY-MM-DD' ...): Access date format letters (m = month, n = minute).
    <SqliteFunction(Name:="Format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As DateTime? = AsDate(args(0))
            If d Is Nothing Then Return If(args(0) Is DBNull.Value, Nothing, CStr(args(0)))
            Dim f As New Text.StringBuilder
            For Each c As Char In CStr(args(1))
                Select Case Char.ToLowerInvariant(c)
                    Case "y"c, "d"c, "s"c : f.Append(Char.ToLowerInvariant(c))
                    Case "m"c : f.Append("M"c)
                    Case "h"c : f.Append("H"c)
                    Case "n"c : f.Append("m"c)
                    Case Else : f.Append("\"c).Append(c)
                End Select
            Next
            Return d.Value.ToString(f.ToString, CultureInfo.InvariantCulture)
        End Function
    End Class
#End Region

#Region "3. SQL text rewrites"
    Private Enum TokKind
        Space
        Word
        Num
        Str
        DateLit
        Other
    End Enum

    Private Class Tok
        Public Kind As TokKind
        Public Text As String
        Public Sub New(ByVal kind As TokKind, ByVal text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub
    End Class

    Friend Function Translate(ByVal sql As String, ByVal conn As OleDbConnection) As String
        Dim t As List(Of Tok) = Tokenize(sql)
        RewriteTop(t)
        RewriteViewColumns(t, conn)
        RewriteDatePartCompare(t)
        RewriteDateLiterals(t)
        RewriteDateStrings(t)
        Dim sb As New Text.StringBuilder
        For i As Integer = 0 To t.Count - 1
            ' "=5and": SQLite needs a space between a number and a following word.
            If i > 0 AndAlso t(i).Kind = TokKind.Word AndAlso t(i - 1).Kind = TokKind.Num Then sb.Append(" "c)
            sb.Append(t(i).Text)
        Next
        Return sb.ToString
    End Function

    ' A Date value concatenated unquoted (Now.Date gives 2026/12/14 in zh-CN,
    ' 12/14/2026 in en-US): Jet divides it; here it is taken as the date it was meant to be.
    Private ReadOnly UnquotedDate As New Regex("\G\d{1,4}/\d{1,2}/\d{1,4}(?![\d/])")

    Private Function Tokenize(ByVal sql As String) As List(Of Tok)
        Dim t As New List(Of Tok)
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i), j As Integer = i + 1, kind As TokKind = TokKind.Other
            If Char.IsWhiteSpace(c) Then
                While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j))
                    j += 1
                End While
                kind = TokKind.Space
            ElseIf c = "'"c Then
                kind = TokKind.Str
                While j < sql.Length
                    If sql(j) = "'"c AndAlso (j + 1 >= sql.Length OrElse sql(j + 1) <> "'"c) Then Exit While
                    j += If(sql(j) = "'"c, 2, 1)
                End While
                j = Math.Min(j + 1, sql.Length)
            ElseIf c = "#"c OrElse c = "["c OrElse c = """"c Then
                kind = If(c = "#"c, TokKind.DateLit, TokKind.Other)
                j = sql.IndexOf(If(c = "["c, "]"c, c), j) + 1
                If j = 0 Then j = sql.Length
            ElseIf Char.IsDigit(c) Then
                Dim m As Match = UnquotedDate.Match(sql, i)
                If m.Success Then
                    t.Add(New Tok(TokKind.DateLit, "#" & m.Value & "#"))
                    i += m.Length
                    Continue While
                End If
                kind = TokKind.Num
                While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c _
                    OrElse ((sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < sql.Length AndAlso Char.IsDigit(sql(j + 1))))
                    j += 1
                End While
            ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                kind = TokKind.Word
                While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                    j += 1
                End While
            End If
            t.Add(New Tok(kind, sql.Substring(i, j - i)))
            i = j
        End While
        Return t
    End Function

    Private Function PrevSig(ByVal t As List(Of Tok), ByVal i As Integer) As Integer
        i -= 1
        While i >= 0 AndAlso (t(i).Kind = TokKind.Space OrElse t(i).Text = "")
            i -= 1
        End While
        Return i
    End Function

    Private Function NextSig(ByVal t As List(Of Tok), ByVal i As Integer) As Integer
        i += 1
        While i < t.Count AndAlso (t(i).Kind = TokKind.Space OrElse t(i).Text = "")
            i += 1
        End While
        Return i
    End Function

    Private Function IsWord(ByVal t As List(Of Tok), ByVal i As Integer, ByVal ParamArray words() As String) As Boolean
        If i < 0 OrElse i >= t.Count OrElse t(i).Kind <> TokKind.Word Then Return False
        For Each w As String In words
            If String.Equals(t(i).Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Private Function IsText(ByVal t As List(Of Tok), ByVal i As Integer, ByVal s As String) As Boolean
        Return i >= 0 AndAlso i < t.Count AndAlso t(i).Text = s
    End Function

    ' Blanks the tokens from..upto (the text is joined again in Translate).
    Private Sub Blank(ByVal t As List(Of Tok), ByVal from As Integer, ByVal upto As Integer)
        For k As Integer = from To upto
            t(k).Text = ""
        Next
    End Sub

    ' For "<func>(...) <op> X": walks back from X over the comparison operator and the call, and
    ' returns the index of the ")" when the call is one of funcs, else -1.
    Private Function ComparedCall(ByVal t As List(Of Tok), ByVal i As Integer, ByVal ParamArray funcs() As String) As Integer
        Dim p As Integer = PrevSig(t, i), ops As Integer = 0
        While p >= 0 AndAlso (t(p).Text = "=" OrElse t(p).Text = "<" OrElse t(p).Text = ">")
            ops += 1
            p = PrevSig(t, p)
        End While
        If ops = 0 OrElse Not IsText(t, p, ")") Then Return -1
        Dim depth As Integer = 0
        For q As Integer = p To 0 Step -1
            If t(q).Text = ")" Then depth += 1
            If t(q).Text = "(" Then depth -= 1
            If depth = 0 Then Return If(IsWord(t, PrevSig(t, q), funcs), p, -1)
        Next
        Return -1
    End Function

    ' TOP n: "select top 1 X from T order by X desc" -> "select X from T order by X desc LIMIT 1"
    ' (the LIMIT closes the same (sub)query).
    Private Sub RewriteTop(ByVal t As List(Of Tok))
        For i As Integer = 0 To t.Count - 1
            Dim n As Integer = NextSig(t, i)
            If IsWord(t, i, "top") AndAlso IsWord(t, PrevSig(t, i), "select", "distinct") AndAlso n < t.Count AndAlso t(n).Kind = TokKind.Num Then
                Dim limit As String = " LIMIT " & t(n).Text, depth As Integer = 0, k As Integer = n + 1
                Blank(t, i, n)
                While k < t.Count AndAlso Not (depth = 0 AndAlso t(k).Text = ")")
                    If t(k).Text = "(" Then depth += 1
                    If t(k).Text = ")" Then depth -= 1
                    k += 1
                End While
                t.Insert(k, New Tok(TokKind.Other, limit))
            End If
        Next
    End Sub

    ' Saved queries (views) whose output columns Jet names "T.col" (two joined tables with the same
    ' field): in a statement on such a view, T.col (T not a table of the statement) becomes the
    ' column "T.col", or the plain col when the view has only that one. In a select list it keeps
    ' the name col ("MEMBER.MEMBER_NO" AS MEMBER_NO), as Jet names it.
    Private Sub RewriteViewColumns(ByVal t As List(Of Tok), ByVal conn As OleDbConnection)
        ' Every saved query's name starts with V (View_..., Veiw_...): other statements skip the lookup.
        If Not t.Exists(Function(x) x.Kind = TokKind.Word AndAlso x.Text.StartsWith("V", StringComparison.OrdinalIgnoreCase)) Then Return
        Dim views As Dictionary(Of String, HashSet(Of String)) = conn.Views()
        Dim used As New List(Of HashSet(Of String)), standalone As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim inSelect(t.Count - 1) As Boolean, state As Boolean = False, stack As New Stack(Of Boolean)
        For i As Integer = 0 To t.Count - 1
            If t(i).Kind = TokKind.Word AndAlso views.ContainsKey(t(i).Text) Then used.Add(views(t(i).Text))
            If t(i).Kind = TokKind.Word AndAlso Not IsText(t, NextSig(t, i), ".") AndAlso Not IsText(t, PrevSig(t, i), ".") Then standalone.Add(t(i).Text)
            If IsWord(t, i, "select") Then state = True
            If IsWord(t, i, "from") Then state = False
            If t(i).Text = "(" Then
                stack.Push(state)
                state = False
            End If
            If t(i).Text = ")" AndAlso stack.Count > 0 Then state = stack.Pop()
            inSelect(i) = state
        Next
        If used.Count = 0 Then Return
        For i As Integer = 0 To t.Count - 1
            Dim d As Integer = NextSig(t, i), b As Integer = NextSig(t, d)
            If t(i).Kind <> TokKind.Word OrElse Not IsText(t, d, ".") OrElse b >= t.Count OrElse t(b).Kind <> TokKind.Word _
                OrElse standalone.Contains(t(i).Text) OrElse views.ContainsKey(t(i).Text) Then Continue For
            Dim full As String = t(i).Text & "." & t(b).Text, col As String = t(b).Text
            If used.Exists(Function(v) v.Contains(full)) Then
                t(i).Text = """" & full & """" & If(inSelect(i) AndAlso Not IsWord(t, NextSig(t, b), "as"), " AS " & col, "")
            ElseIf used.Exists(Function(v) v.Contains(col)) Then
                t(i).Text = col
            Else
                Continue For
            End If
            Blank(t, i + 1, b)
        Next
    End Sub

    ' Year/Month/Day(x) = '2012': Jet compares the number with the text's value.
    Private Sub RewriteDatePartCompare(ByVal t As List(Of Tok))
        For i As Integer = 0 To t.Count - 1
            If t(i).Kind = TokKind.Str AndAlso Regex.IsMatch(t(i).Text, "^'\s*\d+\s*'$") AndAlso ComparedCall(t, i, "year", "month", "day") >= 0 Then
                t(i).Text = t(i).Text.Trim("'"c).Trim
                t(i).Kind = TokKind.Num
            End If
        Next
    End Sub

    ' #date# -> 'yyyy-MM-dd HH:mm:ss'. Compared with Format(x,'fmt'), Jet turns the formatted text
    ' back into a date; here the literal gets the same Format instead.
    Private Sub RewriteDateLiterals(ByVal t As List(Of Tok))
        For i As Integer = 0 To t.Count - 1
            If t(i).Kind <> TokKind.DateLit Then Continue For
            Dim d As String = LiteralDate(t(i).Text.Trim("#"c))
            If d Is Nothing Then Continue For
            t(i).Text = "'" & d & "'"
            Dim close As Integer = ComparedCall(t, i, "format")
            If close >= 0 Then t(i).Text = "format(" & t(i).Text & "," & t(PrevSig(t, close)).Text & ")"
        Next
    End Sub

    ' Quoted date values ('2026/12/14 10:11:12' from Now.ToString) -> 'yyyy-MM-dd HH:mm:ss'. A text
    ' compared with Format(x,'fmt') stays as it is: Jet compares the two texts.
    Private Sub RewriteDateStrings(ByVal t As List(Of Tok))
        For i As Integer = 0 To t.Count - 1
            Dim x As Tok = t(i)
            If x.Kind <> TokKind.Str OrElse x.Text.Length < 3 OrElse ComparedCall(t, i, "format") >= 0 Then Continue For
            Dim d As String = StringDate(x.Text.Substring(1, x.Text.Length - 2))
            If d IsNot Nothing Then x.Text = "'" & d & "'"
        Next
    End Sub
#End Region

End Module
