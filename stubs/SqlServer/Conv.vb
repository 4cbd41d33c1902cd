' Stand-in for Microsoft SQL Server, written for this program: SQL Server's conversions between
' types (implicit and CONVERT/CAST with styles) over the values SQLite stores.
' Storage forms: integers and bit as INTEGER, decimal and float as REAL, every date/time type as
' TEXT 'yyyy-MM-dd HH:mm:ss.fff' (a time of day on 1900-01-01), strings as TEXT, binary as BLOB.
Imports System.Globalization

''' <summary>
''' Converts values between SQL Server types using the SQLite storage forms. It parses dates from
''' text, formats dates by CONVERT style, and casts to integer, decimal, float, date, binary and
''' string targets. Failures raise SqlError with SQL Server's error numbers.
''' </summary>
Public Class SqlError
  Inherits Exception
  Public Number As Integer
  Public Severity As Byte
  Public Sub New(msg As String, Optional number As Integer = 50000, Optional severity As Byte = 16)
    MyBase.New(msg)
    Me.Number = number : Me.Severity = severity
  End Sub
End Class

Public Module Conv
  Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
  Public ReadOnly BaseDate As New Date(1900, 1, 1)
  Public Const DateFmt As String = "yyyy-MM-dd HH:mm:ss.fff"

  Private ReadOnly DateFormats As String() = {
    "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss",
    "yyyy-MM-dd hh:mm:ss tt", "yyyy-MM-dd hh:mm tt", "yyyy-MM-dd h:mm:ss tt", "yyyy-MM-dd h:mm tt", "yyyy-MM-dd hh:mm:ss.FFF tt",
    "yyyy-M-d", "yyyy-M-d H:mm:ss", "yyyy-M-d H:mm", "yyyy-M-d h:mm:ss tt", "yyyy-M-d h:mm tt",
    "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy/M/d", "yyyy/M/d H:mm:ss",
    "M/d/yyyy", "M/d/yyyy H:mm", "M/d/yyyy H:mm:ss", "M/d/yyyy H:mm:ss.FFF", "M/d/yyyy h:mm tt", "M/d/yyyy h:mm:ss tt", "M/d/yyyy h:mmtt",
    "M/d/yyyy h:mm:ss.FFF tt", "M/d/yy", "M/d/yy h:mm tt", "M/d/y", "M/d/yy H:mm:ss", "M-d-yyyy", "M-d-yyyy H:mm:ss", "M-d-yyyy h:mm tt", "M.d.yyyy",
    "MMM d yyyy", "MMM d yyyy h:mmtt", "MMM d yyyy h:mm tt", "MMM d yyyy H:mm:ss", "MMM d, yyyy", "d MMM yyyy", "d MMM yyyy H:mm:ss", "d-MMM-yyyy", "d-MMM-yy", "d MMM yy",
    "MMMM d yyyy", "MMMM d, yyyy", "d MMMM yyyy",
    "H:mm", "H:mm:ss", "H:mm:ss.FFFFFFF", "h:mm tt", "h:mm:ss tt", "h:mmtt", "h:mm:ss.FFF tt", "hh:mm:ss.FFF tt"}

  Public Function TryParseDate(s As String, ByRef d As Date) As Boolean
    s = s.Trim()
    If s = "" Then d = BaseDate : Return True
    s = Text.RegularExpressions.Regex.Replace(s, "\s+", " ")
    If Date.TryParseExact(s, DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces Or DateTimeStyles.NoCurrentDateDefault, d) Then
      If d.Year = 1 Then d = BaseDate.Add(d.TimeOfDay)
      Return True
    End If
    Return False
  End Function

  Public Function ParseDate(s As String, Optional style As Integer = 0) As Date
    Dim d As Date
    If style = 103 OrElse style = 3 OrElse style = 104 OrElse style = 4 OrElse style = 105 OrElse style = 5 Then
      Dim f = {"d/M/yyyy", "d/M/yy", "d.M.yyyy", "d.M.yy", "d-M-yyyy", "d-M-yy", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm"}
      If Date.TryParseExact(s.Trim(), f, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
    End If
    If TryParseDate(s, d) Then Return d
    Throw New SqlError("Conversion failed when converting date and/or time from character string.", 241)
  End Function

  Public Function DateText(d As Date) As String
    Return d.ToString(DateFmt, Inv)
  End Function

  Public Function ToDateTime(v As Object) As Date
    If TypeOf v Is Date Then Return CDate(v)
    If TypeOf v Is String Then Return ParseDate(CStr(v))
    If TypeOf v Is Long OrElse TypeOf v Is Integer Then Return BaseDate.AddDays(CLng(v))
    If TypeOf v Is Double OrElse TypeOf v Is Decimal Then Return BaseDate.AddDays(CDbl(v))
    Throw New SqlError("Conversion failed when converting date and/or time.", 241)
  End Function

  Public Function IsNumText(s As String, ByRef d As Decimal) As Boolean
    Return Decimal.TryParse(s.Trim(), NumberStyles.Float, Inv, d)
  End Function

  Public Function ToDecimal(v As Object) As Decimal
    Select Case True
      Case TypeOf v Is Long : Return CLng(v)
      Case TypeOf v Is Integer : Return CInt(v)
      Case TypeOf v Is Double
        Dim x = CDbl(v)
        If Double.IsNaN(x) OrElse Double.IsInfinity(x) OrElse Math.Abs(x) > 7.9E+27 Then Throw New SqlError("Arithmetic overflow error converting float to data type numeric.", 8115)
        Return CDec(x)
      Case TypeOf v Is Decimal : Return CDec(v)
      Case TypeOf v Is Boolean : Return If(CBool(v), 1D, 0D)
      Case TypeOf v Is String
        Dim s = CStr(v).Trim()
        Dim d As Decimal
        If IsNumText(s, d) Then Return d
        Throw New SqlError("Error converting data type varchar to numeric.", 8114)
    End Select
    Throw New SqlError("Error converting data type to numeric.", 8114)
  End Function

  Public Function ToDouble(v As Object) As Double
    If TypeOf v Is Double Then Return CDbl(v)
    If TypeOf v Is Long Then Return CLng(v)
    If TypeOf v Is String Then
      Dim s = CStr(v).Trim()
      If s = "" Then Return 0
      Dim d As Double
      If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
      Throw New SqlError("Error converting data type varchar to float.", 8114)
    End If
    Return System.Convert.ToDouble(v, Inv)
  End Function

  Public Function ToInt64(v As Object, Optional t As SqlType = Nothing) As Long
    If TypeOf v Is Long Then Return CLng(v)
    If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
    If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
    If TypeOf v Is String Then
      Dim s = CStr(v).Trim()
      If s = "" Then Return 0
      If t IsNot Nothing AndAlso t.Name = "bit" Then
        If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1
        If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0
      End If
      Dim n As Long
      If Long.TryParse(s, NumberStyles.AllowLeadingSign Or NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite, Inv, n) Then
        Return If(t IsNot Nothing AndAlso t.Name = "bit", If(n <> 0, 1, 0), n)
      End If
      Dim tn = If(t Is Nothing, "int", t.Name)
      Throw New SqlError($"Conversion failed when converting the varchar value '{s}' to data type {tn}.", 245)
    End If
    Return System.Convert.ToInt64(v, Inv)
  End Function

  ' Text of a stored value as SQL Server would convert it to varchar (style for dates).
  Public Function ToText(v As Object, src As SqlType, Optional style As Integer = -1) As String
    If v Is Nothing OrElse v Is DBNull.Value Then Return Nothing
    If src IsNot Nothing AndAlso src.IsDate Then
      Dim d = ToDateTime(v)
      Return FormatDate(d, src.Name, style)
    End If
    If TypeOf v Is String Then Return CStr(v)
    If TypeOf v Is Byte() Then Return Text.Encoding.Latin1.GetString(CType(v, Byte()))
    If TypeOf v Is Date Then Return FormatDate(CDate(v), "datetime", style)
    If src IsNot Nothing AndAlso src.Name = "decimal" Then
      Return Math.Round(ToDecimal(v), src.Scale, MidpointRounding.AwayFromZero).ToString("F" & src.Scale, Inv)
    End If
    If src IsNot Nothing AndAlso (src.Name = "float" OrElse src.Name = "real") Then
      Dim x = ToDouble(v)
      Dim s = x.ToString("G6", Inv)
      If s.Contains("E") Then s = Text.RegularExpressions.Regex.Replace(s, "E([+-])(\d+)", Function(m) "e" & m.Groups(1).Value & m.Groups(2).Value.PadLeft(3, "0"c))
      Return s
    End If
    If TypeOf v Is Double Then
      Dim x = CDbl(v)
      If x = Math.Truncate(x) AndAlso Math.Abs(x) < 1.0E+15 Then Return CLng(x).ToString(Inv)
      Return CDec(x).ToString(Inv)
    End If
    Return System.Convert.ToString(v, Inv)
  End Function

  Public Function FormatDate(d As Date, typeName As String, style As Integer) As String
    Dim f As String
    Select Case style
      Case -1
        Select Case typeName
          Case "date" : Return d.ToString("yyyy-MM-dd", Inv)
          Case "time" : Return d.ToString("HH:mm:ss.fffffff", Inv)
          Case "datetime2" : Return d.ToString("yyyy-MM-dd HH:mm:ss.fffffff", Inv)
        End Select
        Return Style0(d)
      Case 0, 100 : Return Style0(d)
      Case 1 : f = "MM/dd/yy"
      Case 101 : f = "MM/dd/yyyy"
      Case 2 : f = "yy.MM.dd"
      Case 102 : f = "yyyy.MM.dd"
      Case 3 : f = "dd/MM/yy"
      Case 103 : f = "dd/MM/yyyy"
      Case 4 : f = "dd.MM.yy"
      Case 104 : f = "dd.MM.yyyy"
      Case 5 : f = "dd-MM-yy"
      Case 105 : f = "dd-MM-yyyy"
      Case 6 : f = "dd MMM yy"
      Case 106 : f = "dd MMM yyyy"
      Case 7 : f = "MMM dd, yy"
      Case 107 : f = "MMM dd, yyyy"
      Case 8, 108, 24 : f = "HH:mm:ss"
      Case 9, 109 : Return d.ToString("MMM ", Inv) & d.Day.ToString().PadLeft(2) & d.ToString(" yyyy ", Inv) & d.ToString("%h", Inv).PadLeft(2) & d.ToString(":mm:ss:fff", Inv) & d.ToString("tt", Inv)
      Case 10 : f = "MM-dd-yy"
      Case 110 : f = "MM-dd-yyyy"
      Case 11 : f = "yy/MM/dd"
      Case 111 : f = "yyyy/MM/dd"
      Case 12 : f = "yyMMdd"
      Case 112 : f = "yyyyMMdd"
      Case 13, 113 : f = "dd MMM yyyy HH:mm:ss:fff"
      Case 14, 114 : f = "HH:mm:ss:fff"
      Case 20, 120 : f = "yyyy-MM-dd HH:mm:ss"
      Case 21, 121, 25 : f = DateFmt
      Case 22 : f = "MM/dd/yy hh:mm:ss tt"
      Case 23 : f = "yyyy-MM-dd"
      Case 126, 127 : f = "yyyy-MM-ddTHH:mm:ss.fff"
      ' Styles 130 and 131 give a Gregorian date here. SQL Server gives Hijri dates for them.
      Case 130, 131 : f = "dd/MM/yyyy HH:mm:ss:fff"
      ' An unknown style falls back to style 0 here. SQL Server raises an error for a style number
      ' it does not support.
      Case Else : Return Style0(d)
    End Select
    Return d.ToString(f, Inv)
  End Function

  Private Function Style0(d As Date) As String
    Return d.ToString("MMM ", Inv) & d.Day.ToString().PadLeft(2) & d.ToString(" yyyy ", Inv) & d.ToString("%h", Inv).PadLeft(2) & d.ToString(":mm", Inv) & d.ToString("tt", Inv)
  End Function

  ' CONVERT/CAST: returns the stored form of the value in the target type.
  Public Function ConvertValue(v As Object, target As SqlType, Optional src As SqlType = Nothing, Optional style As Integer = -1) As Object
    If v Is Nothing OrElse v Is DBNull.Value Then Return Nothing
    Dim tn = target.Name
    If target.IsInt Then
      ' Dates are floored to whole days after 1900-01-01 here. SQL Server rounds a datetime to the
      ' nearest day when casting to int, so noon or later gives the next day. It does not allow
      ' the date type to become int at all.
      If src IsNot Nothing AndAlso src.IsDate Then Return CLng(Math.Floor((ToDateTime(v) - BaseDate).TotalDays))
      If TypeOf v Is String AndAlso tn <> "bit" Then
        Dim s = CStr(v).Trim()
        Dim n As Long
        If s = "" Then Return 0L
        ' Any value in Long's range passes for every integer target here. SQL Server raises an
        ' overflow error when the value does not fit the target, as in CAST('300' AS tinyint).
        If Long.TryParse(s, NumberStyles.AllowLeadingSign Or NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite, Inv, n) Then Return n
        Throw New SqlError($"Conversion failed when converting the {If(src IsNot Nothing AndAlso src.IsUnicode, "nvarchar", "varchar")} value '{CStr(v)}' to data type {tn}.", 245)
      End If
      Dim r = ToInt64(v, target)
      If tn = "bit" Then Return If(r <> 0, 1L, 0L)
      Return r
    End If
    If tn = "decimal" Then
      If src IsNot Nothing AndAlso src.IsDate Then Throw New SqlError("Explicit conversion from data type datetime to numeric is not allowed.", 529)
      ' Precision is not checked here. SQL Server raises arithmetic overflow when the value has
      ' more integer digits than the precision minus the scale allows.
      Return CDbl(Math.Round(ToDecimal(v), target.Scale, MidpointRounding.AwayFromZero))
    End If
    If tn = "float" OrElse tn = "real" Then
      If src IsNot Nothing AndAlso src.IsDate Then Return (ToDateTime(v) - BaseDate).TotalDays
      Return ToDouble(v)
    End If
    If target.IsDate Then
      Dim d As Date
      ' Here a number becomes a date for every date target, by adding days to 1900-01-01. SQL
      ' Server allows this only for datetime and smalldatetime.
      If TypeOf v Is String Then d = ParseDate(CStr(v), style) Else d = ToDateTime(v)
      If tn = "date" Then d = d.Date
      If tn = "time" Then d = BaseDate.Add(d.TimeOfDay)
      If tn = "smalldatetime" Then d = New Date(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0).AddMinutes(If(d.Second >= 30, 1, 0))
      Return DateText(d)
    End If
    If target.IsBinary Then
      If TypeOf v Is Byte() Then Return v
      If TypeOf v Is String Then Return If(src IsNot Nothing AndAlso src.IsUnicode, Text.Encoding.Unicode.GetBytes(CStr(v)), Text.Encoding.Latin1.GetBytes(CStr(v)))
      Return BitConverter.GetBytes(ToInt64(v))
    End If
    ' string targets
    Dim txt = ToText(v, src, style)
    If TypeOf v Is Byte() AndAlso target.IsUnicode Then txt = Text.Encoding.Unicode.GetString(CType(v, Byte()))
    If target.Length > 0 AndAlso txt.Length > target.Length Then
      ' SQL Server gives * only for int, smallint and tinyint going to char or varchar. It raises
      ' an error for decimal, float and real, and for nchar and nvarchar targets.
      If src IsNot Nothing AndAlso src.IsNumeric Then Return "*"
      txt = txt.Substring(0, target.Length)
    End If
    Return txt
  End Function

  ' An implicit conversion to a number of a value whose type is not known at translation time.
  Public Function ImplicitNumber(v As Object) As Object
    If v Is Nothing OrElse Not TypeOf v Is String Then Return v
    Dim s = CStr(v).Trim()
    If s = "" Then Return 0L
    ' SQL Server does not accept 'true' or 'false' in an implicit conversion to int.
    If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
    If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
    Dim n As Long
    If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, n) Then Return n
    Dim d As Double
    If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
    Throw New SqlError($"Conversion failed when converting the varchar value '{s}' to data type int.", 245)
  End Function

  Public Function IsNumericText(v As Object) As Long
    If v Is Nothing Then Return 0
    If TypeOf v Is Long OrElse TypeOf v Is Double Then Return 1
    Dim s = v.ToString().Trim()
    If s = "" Then Return 0
    Dim d As Double
    ' SQL Server's ISNUMERIC also returns 1 for currency text such as '$', which fails this parse.
    Return If(Double.TryParse(s, NumberStyles.Any, Inv, d), 1, 0)
  End Function
End Module
