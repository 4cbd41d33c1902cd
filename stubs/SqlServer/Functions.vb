' Stand-in for Microsoft SQL Server, written for this program: the collation (case-insensitive,
' trailing blanks ignored, like SQL_Latin1_General_CP1_CI_AS) and the runtime functions that the
' translated SQL calls in SQLite (conversions, dates, strings, dbo.removechar).
Imports System.Globalization
Imports Microsoft.Data.Sqlite

Public Module Functions
  Private ReadOnly Cmp As CompareInfo = CultureInfo.InvariantCulture.CompareInfo

  Public Function CiCompare(a As String, b As String) As Integer
    Return Cmp.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth)
  End Function

  Private Function Nz(v As Object) As Object
    Return If(v Is DBNull.Value, Nothing, v)
  End Function

  Private Function Part(p As Object) As String
    Dim s = CStr(p).ToLowerInvariant()
    Select Case s
      Case "yy", "yyyy", "year" : Return "year"
      Case "qq", "q", "quarter" : Return "quarter"
      Case "mm", "m", "month" : Return "month"
      Case "dy", "y", "dayofyear" : Return "dayofyear"
      Case "dd", "d", "day" : Return "day"
      Case "wk", "ww", "week" : Return "week"
      Case "dw", "w", "weekday" : Return "weekday"
      Case "hh", "hour" : Return "hour"
      Case "mi", "n", "minute" : Return "minute"
      Case "ss", "s", "second" : Return "second"
      Case "ms", "millisecond" : Return "millisecond"
    End Select
    ' The iso_week, microsecond and nanosecond parts fall through to error 155 here, although SQL
    ' Server accepts them along with their short forms.
    Throw New SqlError($"'{s}' is not a recognized datepart option.", 155)
  End Function

  Public Function DateAdd(p As String, n As Long, d As Date) As Date
    Select Case Part(p)
      Case "year" : Return d.AddYears(CInt(n))
      Case "quarter" : Return d.AddMonths(CInt(n) * 3)
      Case "month" : Return d.AddMonths(CInt(n))
      Case "dayofyear", "day", "weekday" : Return d.AddDays(n)
      Case "week" : Return d.AddDays(n * 7)
      Case "hour" : Return d.AddHours(n)
      Case "minute" : Return d.AddMinutes(n)
      Case "second" : Return d.AddSeconds(n)
      Case Else : Return d.AddMilliseconds(n)
    End Select
  End Function

  ' DATEDIFF counts the boundaries crossed, as SQL Server does.
  Public Function DateDiff(p As String, a As Date, b As Date) As Long
    ' The result is a Long and never overflows here, whereas SQL Server's DATEDIFF returns int and
    ' raises an overflow error when the difference leaves that range.
    Select Case Part(p)
      Case "year" : Return b.Year - a.Year
      Case "quarter" : Return (b.Year * 4 + (b.Month - 1) \ 3) - (a.Year * 4 + (a.Month - 1) \ 3)
      Case "month" : Return (b.Year * 12 + b.Month) - (a.Year * 12 + a.Month)
      Case "dayofyear", "day", "weekday" : Return CLng((b.Date - a.Date).TotalDays)
      Case "week" : Return CLng((b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).TotalDays) \ 7
      Case "hour" : Return CLng((Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)).TotalHours)
      Case "minute" : Return CLng((Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)).TotalMinutes)
      Case "second" : Return CLng((Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)).TotalSeconds)
      Case Else : Return CLng((b - a).TotalMilliseconds)
    End Select
  End Function
  Private Function Trunc(d As Date, t As Long) As Date
    Return New Date(d.Ticks - d.Ticks Mod t)
  End Function

  Public Function DatePart(p As String, d As Date) As Long
    Select Case Part(p)
      Case "year" : Return d.Year
      Case "quarter" : Return (d.Month - 1) \ 3 + 1
      Case "month" : Return d.Month
      Case "dayofyear" : Return d.DayOfYear
      Case "day" : Return d.Day
      Case "week" : Return CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday)
      ' Sunday is always 1 here, and weeks always start on Sunday in the week case above. In SQL
      ' Server both follow SET DATEFIRST and match this only under its us_english default of 7.
      Case "weekday" : Return CInt(d.DayOfWeek) + 1
      Case "hour" : Return d.Hour
      Case "minute" : Return d.Minute
      Case "second" : Return d.Second
      Case Else : Return d.Millisecond
    End Select
  End Function

  Public Function DateName(p As String, d As Date) As String
    Select Case Part(p)
      Case "month" : Return d.ToString("MMMM", Inv)
      Case "weekday" : Return d.ToString("dddd", Inv)
      Case Else : Return DatePart(p, d).ToString()
    End Select
  End Function

  Public Function TextOf(v As Object) As String
    v = Nz(v)
    If v Is Nothing Then Return Nothing
    Return ToText(v, Nothing)
  End Function

  Public Function Digits(v As Object) As String
    Dim s = TextOf(v)
    If s Is Nothing Then Return Nothing
    Return New String(s.Where(Function(c) c >= "0"c AndAlso c <= "9"c).ToArray())
  End Function

  Public Sub Register(c As SqliteConnection, db As Database)
    c.CreateCollation("CI", Function(a As String, b As String) CiCompare(a, b))
    c.CreateFunction("t_dbname", Function() db.Name, False)
    c.CreateFunction("t_cvt", Function(v As Object, t As String, style As Long, src As String)
                                Return Conv.ConvertValue(Nz(v), SqlType.Parse(t), If(src = "", Nothing, SqlType.Parse(src)), CInt(style))
                              End Function, True)
    c.CreateFunction("t_trycvt", Function(v As Object, t As String, style As Long, src As String)
                                   Try
                                     Return Conv.ConvertValue(Nz(v), SqlType.Parse(t), If(src = "", Nothing, SqlType.Parse(src)), CInt(style))
                                   Catch ex As SqlError
                                     Return Nothing
                                   End Try
                                 End Function, True)
    c.CreateFunction("t_num", Function(v As Object) ImplicitNumber(Nz(v)), True)
    c.CreateFunction("t_dt", Function(v As Object)
                               v = Nz(v)
                               If v Is Nothing Then Return Nothing
                               Return DateText(ToDateTime(v))
                             End Function, True)
    c.CreateFunction("t_now", Function() DateText(Date.Now), True)
    c.CreateFunction("t_utcnow", Function() DateText(Date.UtcNow), True)
    c.CreateFunction("t_dateadd", Function(p As String, n As Object, d As Object)
                                    n = Nz(n) : d = Nz(d)
                                    If n Is Nothing OrElse d Is Nothing Then Return Nothing
                                    Return DateText(DateAdd(p, CLng(Math.Truncate(ToDouble(n))), ToDateTime(d)))
                                  End Function, True)
    c.CreateFunction("t_datediff", Function(p As String, a As Object, b As Object)
                                     a = Nz(a) : b = Nz(b)
                                     If a Is Nothing OrElse b Is Nothing Then Return CType(Nothing, Object)
                                     Return DateDiff(p, ToDateTime(a), ToDateTime(b))
                                   End Function, True)
    c.CreateFunction("t_datepart", Function(p As String, d As Object)
                                     d = Nz(d)
                                     If d Is Nothing Then Return CType(Nothing, Object)
                                     Return DatePart(p, ToDateTime(d))
                                   End Function, True)
    c.CreateFunction("t_datename", Function(p As String, d As Object)
                                     d = Nz(d)
                                     If d Is Nothing Then Return Nothing
                                     Return DateName(p, ToDateTime(d))
                                   End Function, True)
    c.CreateFunction("t_eomonth", Function(d As Object)
                                    d = Nz(d)
                                    If d Is Nothing Then Return Nothing
                                    Dim x = ToDateTime(d)
                                    Return DateText(New Date(x.Year, x.Month, Date.DaysInMonth(x.Year, x.Month)))
                                  End Function, True)
    ' datetime + datetime (or time): SQL Server adds the second value's distance from 1900-01-01
    c.CreateFunction("t_dtplus", Function(a As Object, b As Object, sign As Long)
                                   a = Nz(a) : b = Nz(b)
                                   If a Is Nothing OrElse b Is Nothing Then Return Nothing
                                   Dim da = ToDateTime(a)
                                   Dim span As TimeSpan
                                   If TypeOf b Is String Then span = ToDateTime(b) - BaseDate Else span = TimeSpan.FromDays(ToDouble(b))
                                   Return DateText(If(sign < 0, da - span, da + span))
                                 End Function, True)
    c.CreateFunction("t_plus", Function(a As Object, b As Object)
                                 a = Nz(a) : b = Nz(b)
                                 If a Is Nothing OrElse b Is Nothing Then Return Nothing
                                 If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
                                 Dim x = ImplicitNumber(a), y = ImplicitNumber(b)
                                 If TypeOf x Is Long AndAlso TypeOf y Is Long Then Return CLng(x) + CLng(y)
                                 Return ToDouble(x) + ToDouble(y)
                               End Function, True)
    c.CreateFunction("t_str", Function(v As Object) TextOf(v), True)
    c.CreateFunction("t_len", Function(v As Object)
                                Dim s = TextOf(v)
                                If s Is Nothing Then Return CType(Nothing, Object)
                                Return CLng(s.TrimEnd(" "c).Length)
                              End Function, True)
    c.CreateFunction("t_datalength", Function(v As Object, uni As Long)
                                       v = Nz(v)
                                       If v Is Nothing Then Return CType(Nothing, Object)
                                       If TypeOf v Is Byte() Then Return CLng(CType(v, Byte()).Length)
                                       ' Every integer or floating value counts as 8 bytes here,
                                       ' whereas SQL Server gives the storage size of the value's
                                       ' type, for example 4 for int or 2 for smallint.
                                       If TypeOf v Is Long OrElse TypeOf v Is Double Then Return 8L
                                       Return CLng(CStr(v).Length * If(uni <> 0, 2, 1))
                                     End Function, True)
    c.CreateFunction("t_left", Function(v As Object, n As Object)
                                 Dim s = TextOf(v)
                                 If s Is Nothing OrElse Nz(n) Is Nothing Then Return Nothing
                                 Dim k = CInt(ToInt64(n))
                                 If k < 0 Then Throw New SqlError("Invalid length parameter passed to the left function.", 536)
                                 Return s.Substring(0, Math.Min(k, s.Length))
                               End Function, True)
    c.CreateFunction("t_right", Function(v As Object, n As Object)
                                  Dim s = TextOf(v)
                                  If s Is Nothing OrElse Nz(n) Is Nothing Then Return Nothing
                                  Dim k = CInt(ToInt64(n))
                                  If k < 0 Then Throw New SqlError("Invalid length parameter passed to the right function.", 536)
                                  Return s.Substring(s.Length - Math.Min(k, s.Length))
                                End Function, True)
    c.CreateFunction("t_substring", Function(v As Object, st As Object, n As Object)
                                      Dim s = TextOf(v)
                                      If s Is Nothing OrElse Nz(st) Is Nothing OrElse Nz(n) Is Nothing Then Return Nothing
                                      Dim a = ToInt64(st), k = ToInt64(n)
                                      If k < 0 Then Throw New SqlError("Invalid length parameter passed to the substring function.", 537)
                                      Dim e = a + k
                                      a = Math.Max(a, 1) : e = Math.Min(e, s.Length + 1)
                                      If e <= a Then Return ""
                                      Return s.Substring(CInt(a - 1), CInt(e - a))
                                    End Function, True)
    c.CreateFunction("t_charindex", Function(f As Object, v As Object, st As Object)
                                      Dim s = TextOf(v), x = TextOf(f)
                                      If s Is Nothing OrElse x Is Nothing Then Return CType(Nothing, Object)
                                      Dim start = Math.Max(1, CInt(If(Nz(st) Is Nothing, 1, ToInt64(st))))
                                      If x = "" OrElse start > s.Length Then Return 0L
                                      Return CLng(s.IndexOf(x, start - 1, StringComparison.OrdinalIgnoreCase) + 1)
                                    End Function, True)
    c.CreateFunction("t_patindex", Function(p As Object, v As Object)
                                     Dim s = TextOf(v), pat = TextOf(p)
                                     If s Is Nothing OrElse pat Is Nothing Then Return CType(Nothing, Object)
                                     ' Trimming the % signs lets the pattern match anywhere in the
                                     ' text. For 'abc%' against 'xabc' this gives 2, while SQL
                                     ' Server's PATINDEX gives 0 because that pattern must match
                                     ' from the first character.
                                     Dim rx = LikeRegex(pat.Trim("%"c))
                                     Dim m = Text.RegularExpressions.Regex.Match(s, rx, Text.RegularExpressions.RegexOptions.IgnoreCase)
                                     Return CLng(If(m.Success, m.Index + 1, 0))
                                   End Function, True)
    c.CreateFunction("t_replace", Function(v As Object, f As Object, r As Object)
                                    Dim s = TextOf(v), x = TextOf(f), y = TextOf(r)
                                    If s Is Nothing OrElse x Is Nothing OrElse y Is Nothing Then Return Nothing
                                    If x = "" Then Return s
                                    Return s.Replace(x, y, StringComparison.OrdinalIgnoreCase)
                                  End Function, True)
    c.CreateFunction("t_ltrim", Function(v As Object)
                                  Dim s = TextOf(v)
                                  Return If(s Is Nothing, Nothing, s.TrimStart(" "c))
                                End Function, True)
    c.CreateFunction("t_rtrim", Function(v As Object)
                                  Dim s = TextOf(v)
                                  Return If(s Is Nothing, Nothing, s.TrimEnd(" "c))
                                End Function, True)
    c.CreateFunction("t_upper", Function(v As Object)
                                  Dim s = TextOf(v)
                                  Return If(s Is Nothing, Nothing, s.ToUpperInvariant())
                                End Function, True)
    c.CreateFunction("t_lower", Function(v As Object)
                                  Dim s = TextOf(v)
                                  Return If(s Is Nothing, Nothing, s.ToLowerInvariant())
                                End Function, True)
    c.CreateFunction("t_replicate", Function(v As Object, n As Object)
                                      Dim s = TextOf(v)
                                      If s Is Nothing OrElse Nz(n) Is Nothing Then Return Nothing
                                      Dim k = ToInt64(n)
                                      If k < 0 Then Return Nothing
                                      Return String.Concat(Enumerable.Repeat(s, CInt(k)))
                                    End Function, True)
    c.CreateFunction("t_stuff", Function(v As Object, st As Object, n As Object, r As Object)
                                  Dim s = TextOf(v)
                                  If s Is Nothing Then Return Nothing
                                  Dim a = CInt(ToInt64(st)), k = CInt(ToInt64(n))
                                  ' A start one past the end appends the replacement here. For
                                  ' STUFF('abc', 4, 0, 'x') this gives 'abcx', while SQL Server
                                  ' returns NULL when the start is greater than the string's
                                  ' length.
                                  If a < 1 OrElse a > s.Length + 1 OrElse k < 0 Then Return Nothing
                                  Return s.Substring(0, a - 1) & If(TextOf(r), "") & s.Substring(Math.Min(s.Length, a - 1 + k))
                                End Function, True)
    c.CreateFunction("t_reverse", Function(v As Object)
                                    Dim s = TextOf(v)
                                    Return If(s Is Nothing, Nothing, New String(s.Reverse().ToArray()))
                                  End Function, True)
    c.CreateFunction("t_isnumeric", Function(v As Object) IsNumericText(Nz(v)), True)
    c.CreateFunction("t_isdate", Function(v As Object)
                                   Dim s = TextOf(v)
                                   Dim d As Date
                                   Return If(s IsNot Nothing AndAlso s.Trim() <> "" AndAlso TryParseDate(s, d), 1L, 0L)
                                 End Function, True)
    c.CreateFunction("t_round", Function(v As Object, n As Object, f As Object)
                                  v = Nz(v)
                                  If v Is Nothing Then Return Nothing
                                  Dim k = CInt(ToInt64(If(Nz(n), 0L)))
                                  Dim trunc = Nz(f) IsNot Nothing AndAlso ToInt64(f) <> 0
                                  If TypeOf v Is Long Then
                                    If k >= 0 Then Return v
                                    Dim p = CLng(Math.Pow(10, -k))
                                    Dim x = CLng(v)
                                    Return If(trunc, x \ p * p, CLng(Math.Round(x / p, MidpointRounding.AwayFromZero)) * p)
                                  End If
                                  Dim d = ToDecimal(ImplicitNumber(v))
                                  If k >= 0 Then
                                    ' Non-integer results always come back as Double here, whereas
                                    ' SQL Server's ROUND keeps the argument's type. A decimal
                                    ' input therefore loses its fixed scale and can pick up binary
                                    ' rounding.
                                    Return CDbl(If(trunc, Math.Truncate(d * CDec(Math.Pow(10, k))) / CDec(Math.Pow(10, k)), Math.Round(d, Math.Min(k, 28), MidpointRounding.AwayFromZero)))
                                  End If
                                  Dim q = CDec(Math.Pow(10, -k))
                                  Return CDbl(If(trunc, Math.Truncate(d / q) * q, Math.Round(d / q, MidpointRounding.AwayFromZero) * q))
                                End Function, True)
    c.CreateFunction("t_digits", Function(v As Object) Digits(v), True)
    c.CreateFunction("t_digitsnum", Function(v As Object)
                                      Dim s = Digits(v)
                                      If s Is Nothing OrElse s = "" Then Return CType(Nothing, Object)
                                      If s.Length > 18 Then s = s.Substring(0, 18)
                                      Dim x As Long
                                      If Long.TryParse(s, x) Then Return x
                                      Return CDbl(Decimal.Parse(s, Inv))
                                    End Function, True)
    c.CreateFunction("t_error", Function(msg As String) As Object
                                  If msg Is Nothing Then Return 0L
                                  Throw New SqlError(msg, 8134)
                                End Function, True)
    c.CreateFunction("t_like", Function(v As Object, p As Object)
                                 Dim s = TextOf(v), pat = TextOf(p)
                                 If s Is Nothing OrElse pat Is Nothing Then Return CType(Nothing, Object)
                                 Return If(Text.RegularExpressions.Regex.IsMatch(s, "^" & LikeRegex(pat) & "$", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline), 1L, 0L)
                               End Function, True)
  End Sub

  Public Function LikeRegex(pat As String) As String
    Dim sb As New Text.StringBuilder()
    Dim i = 0
    While i < pat.Length
      Dim ch = pat(i)
      Select Case ch
        Case "%"c : sb.Append(".*")
        Case "_"c : sb.Append(".")
        Case "["c
          Dim j = pat.IndexOf("]"c, i + 1)
          If j < 0 Then sb.Append("\[") Else sb.Append("[" & pat.Substring(i + 1, j - i - 1).Replace("\", "\\") & "]") : i = j
        Case Else : sb.Append(Text.RegularExpressions.Regex.Escape(ch.ToString()))
      End Select
      i += 1
    End While
    Return sb.ToString()
  End Function
End Module
