' Stands in for Microsoft SQL Server: T-SQL built-in functions registered on each SQLite connection.
Imports System.Globalization
Imports Microsoft.Data.Sqlite

Public Module Functions
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Private Function IsNul(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Private Function Str(v As Object) As String
        Return CStr(Session.Conv("nvarchar", v, Nothing, ""))
    End Function

    Private Function Num(v As Object) As Double
        Return CDbl(Session.Conv("float", v, Nothing, ""))
    End Function

    Private Function Int(v As Object) As Long
        Return CLng(Session.Conv("int", If(TypeOf v Is Double, CLng(Math.Truncate(CDbl(v))), v), Nothing, ""))
    End Function

    Private Sub Reg(cn As SqliteConnection, name As String, f As Func(Of Object(), Object), Optional deterministic As Boolean = True)
        cn.CreateFunction(Of Object)(name, Function(a As Object())
                                               ' T-SQL errors raised inside a function fail the statement with their own text
                                               Try
                                                   Return f(a)
                                               Catch ex As TsqlError
                                                   Throw New SqliteException(ex.Message, 1)
                                               End Try
                                           End Function, deterministic)
    End Sub

    ''' <summary>Registers a function that returns NULL when any argument is NULL.</summary>
    Private Sub RegN(cn As SqliteConnection, name As String, f As Func(Of Object(), Object))
        Reg(cn, name, Function(a) If(a.Any(Function(x) IsNul(x)), DBNull.Value, f(a)))
    End Sub

    Public Function StyleFormat(style As Integer) As String
        Select Case style
            Case 1 : Return "MM/dd/yy"
            Case 101 : Return "MM/dd/yyyy"
            Case 2 : Return "yy.MM.dd"
            Case 102 : Return "yyyy.MM.dd"
            Case 3 : Return "dd/MM/yy"
            Case 103 : Return "dd/MM/yyyy"
            Case 4 : Return "dd.MM.yy"
            Case 104 : Return "dd.MM.yyyy"
            Case 5 : Return "dd-MM-yy"
            Case 105 : Return "dd-MM-yyyy"
            Case 6 : Return "dd MMM yy"
            Case 106 : Return "dd MMM yyyy"
            Case 7 : Return "MMM dd, yy"
            Case 107 : Return "MMM dd, yyyy"
            Case 8, 108, 24 : Return "HH:mm:ss"
            Case 10 : Return "MM-dd-yy"
            Case 110 : Return "MM-dd-yyyy"
            Case 11 : Return "yy/MM/dd"
            Case 111 : Return "yyyy/MM/dd"
            Case 12 : Return "yyMMdd"
            Case 112 : Return "yyyyMMdd"
            Case 13, 113 : Return "dd MMM yyyy HH:mm:ss:fff"
            Case 14, 114 : Return "HH:mm:ss:fff"
            Case 20, 120 : Return "yyyy-MM-dd HH:mm:ss"
            Case 21, 121, 25 : Return "yyyy-MM-dd HH:mm:ss.fff"
            Case 23 : Return "yyyy-MM-dd"
            Case 126, 127 : Return "yyyy-MM-ddTHH:mm:ss.fff"
        End Select
        Return Nothing
    End Function

    Public Function FormatDate(d As DateTime, style As Integer) As String
        Dim f = StyleFormat(style)
        If f IsNot Nothing Then Return d.ToString(f, Inv)
        Dim h = d.Hour Mod 12
        If h = 0 Then h = 12
        Dim r = d.ToString("MMM", Inv) & " " & d.Day.ToString().PadLeft(2) & " " & d.Year & " " & h.ToString().PadLeft(2) & ":" & d.ToString("mm", Inv)
        If style = 9 OrElse style = 109 Then r &= d.ToString(":ss:fff", Inv)
        Return r & If(d.Hour < 12, "AM", "PM")
    End Function

    ''' <summary>
    ''' Only the dateparts listed here are accepted; microsecond (mcs), nanosecond (ns), iso_week
    ''' (isowk) and tzoffset (tz), which SQL Server supports, fall through to error 155 instead.
    ''' </summary>
    Private Function Part(p As Object) As String
        Select Case CStr(p).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw", "w" : Return "weekday"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
        End Select
        Throw New TsqlError(155, "'" & CStr(p) & "' is not a recognized datepart option.")
    End Function

    Private Function DatePart(p As String, d As DateTime) As Long
        Select Case p
            Case "year" : Return d.Year
            Case "quarter" : Return (d.Month - 1) \ 3 + 1
            Case "month" : Return d.Month
            Case "dayofyear" : Return d.DayOfYear
            Case "day" : Return d.Day
            ' Week and weekday always treat Sunday as the first day, as SQL Server does under its
            ' default DATEFIRST 7, and SET DATEFIRST never changes that here; a Monday gives
            ' weekday 2.
            Case "week" : Return (d.DayOfYear - 1 + CInt(New DateTime(d.Year, 1, 1).DayOfWeek)) \ 7 + 1
            Case "weekday" : Return CInt(d.DayOfWeek) + 1
            Case "hour" : Return d.Hour
            Case "minute" : Return d.Minute
            Case "second" : Return d.Second
            Case Else : Return d.Millisecond
        End Select
    End Function

    Private Function DateDiff(p As String, a As DateTime, b As DateTime) As Long
        Select Case p
            Case "year" : Return b.Year - a.Year
            Case "quarter" : Return (b.Year * 4 + (b.Month - 1) \ 3) - (a.Year * 4 + (a.Month - 1) \ 3)
            Case "month" : Return (b.Year * 12 + b.Month) - (a.Year * 12 + a.Month)
            Case "day", "dayofyear", "weekday" : Return CLng((b.Date - a.Date).TotalDays)
            Case "week" : Return CLng((b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).TotalDays) \ 7
            Case "hour" : Return CLng(Math.Floor((b - a.Date).TotalHours) - Math.Floor((a - a.Date).TotalHours))
            Case "minute" : Return CLng(Math.Floor((b - a.Date).TotalMinutes) - Math.Floor((a - a.Date).TotalMinutes))
            Case "second" : Return CLng(Math.Floor((b - a.Date).TotalSeconds) - Math.Floor((a - a.Date).TotalSeconds))
            Case Else : Return CLng((b - a).TotalMilliseconds)
        End Select
    End Function

    Private Function DateAdd(p As String, n As Double, d As DateTime) As DateTime
        Dim k = CInt(Math.Truncate(n))
        Select Case p
            Case "year" : Return d.AddYears(k)
            Case "quarter" : Return d.AddMonths(3 * k)
            Case "month" : Return d.AddMonths(k)
            Case "week" : Return d.AddDays(7 * k)
            Case "hour" : Return d.AddHours(k)
            Case "minute" : Return d.AddMinutes(k)
            Case "second" : Return d.AddSeconds(k)
            Case "millisecond" : Return d.AddMilliseconds(k)
            Case Else : Return d.AddDays(k)
        End Select
    End Function

    Private Function IsDateText(v As Object) As Boolean
        Return TypeOf v Is String AndAlso Text.RegularExpressions.Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$")
    End Function

    ''' <summary>T-SQL "+": joins two strings, adds numbers (a string meeting a number turns into a number), adds days to a date.</summary>
    Public Function TAdd(a As Object, b As Object) As Object
        If IsNul(a) OrElse IsNul(b) Then Return DBNull.Value
        If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
        If IsDateText(a) Then Return Session.DStr(Session.ParseDate(a).AddDays(Num(b)))
        If IsDateText(b) Then Return Session.DStr(Session.ParseDate(b).AddDays(Num(a)))
        If TypeOf a Is Byte() OrElse TypeOf b Is Byte() Then Return DBNull.Value
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
        If TypeOf a Is String AndAlso TypeOf b Is Long Then Return Int(a) + CLng(b)
        If TypeOf b Is String AndAlso TypeOf a Is Long Then Return CLng(a) + Int(b)
        Return Num(a) + Num(b)
    End Function

    Private Function LikeMatch(pattern As Object, s As Object, esc As Object) As Object
        If IsNul(pattern) OrElse IsNul(s) Then Return DBNull.Value
        Dim p = Str(pattern), e = If(IsNul(esc), "", Str(esc))
        Dim re As New Text.StringBuilder("^")
        Dim i = 0
        While i < p.Length
            Dim ch = p(i)
            If e <> "" AndAlso ch = e(0) AndAlso i + 1 < p.Length Then
                re.Append(Text.RegularExpressions.Regex.Escape(p(i + 1))) : i += 2 : Continue While
            End If
            Select Case ch
                Case "%"c : re.Append(".*")
                Case "_"c : re.Append(".")
                Case "["c
                    Dim j = p.IndexOf("]"c, i + 1)
                    If j < 0 Then
                        re.Append("\[")
                    Else
                        Dim cls = p.Substring(i + 1, j - i - 1)
                        If cls.StartsWith("^") Then cls = "^" & cls.Substring(1).Replace("\", "\\") Else cls = cls.Replace("\", "\\")
                        re.Append("[" & cls & "]") : i = j
                    End If
                Case Else : re.Append(Text.RegularExpressions.Regex.Escape(ch))
            End Select
            i += 1
        End While
        Return If(Text.RegularExpressions.Regex.IsMatch(Str(s), re.Append("$").ToString(), Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline), 1L, 0L)
    End Function

    Private Function Round(x As Object, n As Long, trunc As Boolean) As Object
        If TypeOf x Is Long AndAlso n >= 0 Then Return x
        Dim f = Math.Pow(10, n)
        Dim d = Num(x) * f
        d = If(trunc, Math.Truncate(d), Math.Round(d, MidpointRounding.AwayFromZero))
        Dim r = d / f
        If TypeOf x Is Long Then Return CLng(r)
        Return r
    End Function

    Public Sub Register(cn As SqliteConnection)
        Reg(cn, "getdate", Function(a) Session.DStr(DateTime.Now), False)
        Reg(cn, "tnewid", Function(a) Guid.NewGuid().ToString().ToUpperInvariant(), False)
        ' The seed argument is ignored, so RAND(5) is not repeatable as in SQL Server, and a new
        ' value comes for each row where SQL Server evaluates RAND() once per query.
        Reg(cn, "trand", Function(a) Random.Shared.NextDouble(), False)
        RegN(cn, "datediff", Function(a) DateDiff(Part(a(0)), Session.ParseDate(a(1)), Session.ParseDate(a(2))))
        RegN(cn, "dateadd", Function(a) Session.DStr(DateAdd(Part(a(0)), Num(a(1)), Session.ParseDate(a(2)))))
        RegN(cn, "datepart", Function(a) DatePart(Part(a(0)), Session.ParseDate(a(1))))
        RegN(cn, "datename", Function(a)
                                 Dim p = Part(a(0)), d = Session.ParseDate(a(1))
                                 If p = "month" Then Return d.ToString("MMMM", Inv)
                                 If p = "weekday" Then Return d.ToString("dddd", Inv)
                                 Return DatePart(p, d).ToString()
                             End Function)
        RegN(cn, "tyear", Function(a) Session.ParseDate(a(0)).Year)
        RegN(cn, "tmonth", Function(a) Session.ParseDate(a(0)).Month)
        RegN(cn, "tday", Function(a) Session.ParseDate(a(0)).Day)
        Reg(cn, "tconvert", Function(a) Session.Conv(CStr(a(0)), a(1), a(2), If(IsNul(a(3)), "", CStr(a(3)))))
        Reg(cn, "tadd", Function(a) TAdd(a(0), a(1)))
        cn.CreateFunction(Of Object, Object, Object)("like", Function(p, s) LikeMatch(p, s, Nothing))
        cn.CreateFunction(Of Object, Object, Object, Object)("like", Function(p, s, e) LikeMatch(p, s, e))
        RegN(cn, "tlen", Function(a) CLng(Str(a(0)).TrimEnd(" "c).Length))
        ' Strings always count two bytes per character and numbers are measured by their text, so
        ' DATALENGTH('ab') and DATALENGTH(12) both give 4 here; SQL Server gives 2 for varchar
        ' 'ab' and 4 for any int.
        RegN(cn, "tdatalength", Function(a) CLng(If(TypeOf a(0) Is Byte(), DirectCast(a(0), Byte()).Length, Str(a(0)).Length * 2)))
        RegN(cn, "tleft", Function(a)
                              ' A negative length is clamped to 0, so LEFT, RIGHT, SPACE and
                              ' REPLICATE give an empty string; SQL Server raises an
                              ' invalid-length error for LEFT and RIGHT and returns NULL for SPACE
                              ' and REPLICATE.
                              Dim s = Str(a(0)), n = CInt(Math.Max(0, Int(a(1))))
                              Return If(n >= s.Length, s, s.Substring(0, n))
                          End Function)
        RegN(cn, "tright", Function(a)
                               Dim s = Str(a(0)), n = CInt(Math.Max(0, Int(a(1))))
                               Return If(n >= s.Length, s, s.Substring(s.Length - n))
                           End Function)
        RegN(cn, "tsubstring", Function(a)
                                   Dim s = Str(a(0)), st = Int(a(1)), n = Int(a(2))
                                   Dim e = Math.Min(s.Length + 1, st + n)
                                   st = Math.Max(1, st)
                                   Return If(e <= st, "", s.Substring(CInt(st - 1), CInt(e - st)))
                               End Function)
        RegN(cn, "tcharindex", Function(a)
                                   Dim st = If(a.Length > 2, Math.Max(1, Int(a(2))), 1)
                                   Dim s = Str(a(1))
                                   If st > s.Length Then Return 0L
                                   Return CLng(s.IndexOf(Str(a(0)), CInt(st - 1), StringComparison.OrdinalIgnoreCase) + 1)
                               End Function)
        RegN(cn, "tpatindex", Function(a)
                                  Dim s = Str(a(1))
                                  For i = 0 To s.Length - 1
                                      If CLng(LikeMatch(Str(a(0)).TrimEnd("%"c) & "%", s.Substring(i), Nothing)) = 1 AndAlso (Str(a(0)).StartsWith("%") OrElse i = 0) Then Return CLng(i + 1)
                                  Next
                                  Return 0L
                              End Function)
        RegN(cn, "treplace", Function(a) If(Str(a(1)) = "", Str(a(0)), Text.RegularExpressions.Regex.Replace(Str(a(0)), Text.RegularExpressions.Regex.Escape(Str(a(1))), Str(a(2)).Replace("$", "$$"), Text.RegularExpressions.RegexOptions.IgnoreCase)))
        RegN(cn, "tupper", Function(a) Str(a(0)).ToUpperInvariant())
        RegN(cn, "tlower", Function(a) Str(a(0)).ToLowerInvariant())
        RegN(cn, "tltrim", Function(a) Str(a(0)).TrimStart(" "c))
        RegN(cn, "trtrim", Function(a) Str(a(0)).TrimEnd(" "c))
        RegN(cn, "ttrim", Function(a) Str(a(0)).Trim(" "c))
        RegN(cn, "tspace", Function(a) New String(" "c, CInt(Math.Max(0, Int(a(0))))))
        RegN(cn, "treplicate", Function(a) String.Concat(Enumerable.Repeat(Str(a(0)), CInt(Math.Max(0, Int(a(1)))))))
        RegN(cn, "treverse", Function(a) New String(Str(a(0)).Reverse().ToArray()))
        RegN(cn, "tstuff", Function(a)
                               Dim s = Str(a(0)), st = CInt(Int(a(1))), n = CInt(Int(a(2)))
                               If st < 1 OrElse st > s.Length Then Return DBNull.Value
                               Return s.Substring(0, st - 1) & Str(a(3)) & s.Substring(Math.Min(s.Length, st - 1 + n))
                           End Function)
        RegN(cn, "tnchar", Function(a) ChrW(CInt(Int(a(0)))).ToString())
        ' Codes are not range-checked: CHAR(300) gives UTF-16 character 300 here, while SQL Server
        ' returns NULL outside 0 to 255.
        RegN(cn, "tchar", Function(a) ChrW(CInt(Int(a(0)))).ToString())
        RegN(cn, "tunicode", Function(a) If(Str(a(0)) = "", CObj(DBNull.Value), CLng(AscW(Str(a(0))(0)))))
        RegN(cn, "tascii", Function(a) If(Str(a(0)) = "", CObj(DBNull.Value), CLng(AscW(Str(a(0))(0)))))
        Reg(cn, "tconcat", Function(a) String.Concat(a.Select(Function(x) If(IsNul(x), "", Str(x)))))
        RegN(cn, "tformat", Function(a)
                                Dim f = Str(a(1))
                                If Session.IsDate(CStr(a(2))) OrElse IsDateText(a(0)) Then Return Session.ParseDate(a(0)).ToString(f, Inv)
                                Return Num(a(0)).ToString(f, Inv)
                            End Function)
        RegN(cn, "tstr", Function(a)
                             Dim len = If(a.Length > 1, CInt(Int(a(1))), 10), dec = If(a.Length > 2, CInt(Int(a(2))), 0)
                             Dim s = Math.Round(Num(a(0)), Math.Min(dec, 15), MidpointRounding.AwayFromZero).ToString("F" & dec, Inv)
                             If s.Length > len Then
                                 s = Math.Round(Num(a(0)), MidpointRounding.AwayFromZero).ToString("F0", Inv)
                                 If s.Length > len Then Return New String("*"c, len)
                             End If
                             Return s.PadLeft(len)
                         End Function)
        Reg(cn, "tisnumeric", Function(a)
                                  Dim d As Double
                                  If IsNul(a(0)) Then Return 0L
                                  If TypeOf a(0) Is Long OrElse TypeOf a(0) Is Double Then Return 1L
                                  ' Only text Double.TryParse accepts counts as numeric, so '$',
                                  ' '+' and '-' give 0 here although SQL Server's ISNUMERIC
                                  ' returns 1 for them.
                                  Return If(Double.TryParse(Str(a(0)).Trim(), NumberStyles.Float Or NumberStyles.AllowThousands, Inv, d), 1L, 0L)
                              End Function)
        Reg(cn, "tisdate", Function(a)
                               If IsNul(a(0)) Then Return 0L
                               Try
                                   Session.ParseDate(a(0)) : Return 1L
                               Catch ex As TsqlError
                                   Return 0L
                               End Try
                           End Function)
        RegN(cn, "tround", Function(a) Round(a(0), Int(a(1)), a.Length > 2 AndAlso Int(a(2)) <> 0))
        RegN(cn, "tabs", Function(a) If(TypeOf a(0) Is Long, CObj(Math.Abs(CLng(a(0)))), Math.Abs(Num(a(0)))))
        RegN(cn, "tfloor", Function(a) If(TypeOf a(0) Is Long, a(0), Math.Floor(Num(a(0)))))
        RegN(cn, "tceiling", Function(a) If(TypeOf a(0) Is Long, a(0), Math.Ceiling(Num(a(0)))))
        RegN(cn, "tsign", Function(a) If(TypeOf a(0) Is Long, CObj(CLng(Math.Sign(CLng(a(0))))), CDbl(Math.Sign(Num(a(0))))))
        ' The result is always a float; SQL Server's POWER keeps the first argument's type, so
        ' POWER(2, 0.5) gives 1 there and about 1.414 here.
        RegN(cn, "tpower", Function(a) Math.Pow(Num(a(0)), Num(a(1))))
        RegN(cn, "tsqrt", Function(a) Math.Sqrt(Num(a(0))))
        RegN(cn, "texp", Function(a) Math.Exp(Num(a(0))))
        ' The optional base of LOG(x, base) is ignored, and zero or negative input gives NaN or
        ' negative infinity here, as in tsqrt and tlog10, where SQL Server raises an invalid
        ' floating point operation error.
        RegN(cn, "tlog", Function(a) Math.Log(Num(a(0))))
        RegN(cn, "tlog10", Function(a) Math.Log10(Num(a(0))))
        Reg(cn, "tpi", Function(a) Math.PI)
    End Sub
End Module
