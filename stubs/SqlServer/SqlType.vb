' Stand-in for Microsoft SQL Server, written for this program: SQL Server data types, their
' precedence, their SQLite storage and their TDS encoding (COLMETADATA and row values).
Imports System.IO
Imports System.Numerics
Imports System.Text

Public Class SqlType
  Public Name As String = "nvarchar"   ' lower-case SQL Server type name; "unknown" = decided by the values
  Public Length As Integer = 4000      ' characters or bytes; -1 = max
  Public Precision As Integer = 18
  Public Scale As Integer = 0

  Public Sub New(name As String, Optional length As Integer = 0, Optional precision As Integer = 0, Optional scale As Integer = 0)
    Me.Name = name.ToLowerInvariant()
    Select Case Me.Name
      Case "numeric" : Me.Name = "decimal"
      Case "integer" : Me.Name = "int"
      Case "sysname" : Me.Name = "nvarchar" : length = 128
      Case "rowversion", "timestamp" : Me.Name = "binary" : length = 8
    End Select
    Me.Length = length : Me.Precision = precision : Me.Scale = scale
    If Me.Name = "decimal" AndAlso Me.Precision = 0 Then Me.Precision = 18
    ' money and smallmoney turn into decimal(19,4) and decimal(10,4) here, so they are reported
    ' and sent as decimal, whereas SQL Server keeps both as types of their own.
    If Me.Name = "money" Then Me.Name = "decimal" : Me.Precision = 19 : Me.Scale = 4
    If Me.Name = "smallmoney" Then Me.Name = "decimal" : Me.Precision = 10 : Me.Scale = 4
    ' An unspecified length becomes 30 here in every context, and the next line does the same for
    ' binary types; SQL Server uses 30 only in CAST and CONVERT and uses 1 in column and variable
    ' declarations.
    If IsString AndAlso Me.Length = 0 Then Me.Length = If(Me.Name = "text" OrElse Me.Name = "ntext", -1, 30)
    If IsBinary AndAlso Me.Length = 0 Then Me.Length = If(Me.Name = "image", -1, 30)
  End Sub

  Public Shared ReadOnly Int As New SqlType("int")
  Public Shared ReadOnly BigInt As New SqlType("bigint")
  Public Shared ReadOnly Bit As New SqlType("bit")
  Public Shared ReadOnly Float As New SqlType("float")
  Public Shared ReadOnly DateTime As New SqlType("datetime")
  Public Shared ReadOnly Unknown As New SqlType("unknown")
  Public Shared ReadOnly NullType As New SqlType("null")
  Public Shared Function NVarChar(n As Integer) As SqlType
    Return New SqlType("nvarchar", n)
  End Function
  Public Shared Function VarChar(n As Integer) As SqlType
    Return New SqlType("varchar", n)
  End Function
  Public Shared Function Dec(p As Integer, s As Integer) As SqlType
    Return New SqlType("decimal", 0, Math.Min(38, Math.Max(1, p)), Math.Max(0, Math.Min(s, 38)))
  End Function

  Public ReadOnly Property IsInt As Boolean
    Get
      Return Name = "int" OrElse Name = "bigint" OrElse Name = "smallint" OrElse Name = "tinyint" OrElse Name = "bit"
    End Get
  End Property
  Public ReadOnly Property IsNumeric As Boolean
    Get
      Return IsInt OrElse Name = "decimal" OrElse Name = "float" OrElse Name = "real"
    End Get
  End Property
  Public ReadOnly Property IsString As Boolean
    Get
      Return Name = "nvarchar" OrElse Name = "varchar" OrElse Name = "nchar" OrElse Name = "char" OrElse Name = "text" OrElse Name = "ntext" OrElse Name = "xml" OrElse Name = "uniqueidentifier"
    End Get
  End Property
  Public ReadOnly Property IsUnicode As Boolean
    Get
      Return Name = "nvarchar" OrElse Name = "nchar" OrElse Name = "ntext"
    End Get
  End Property
  Public ReadOnly Property IsDate As Boolean
    Get
      Return Name = "datetime" OrElse Name = "date" OrElse Name = "smalldatetime" OrElse Name = "datetime2" OrElse Name = "datetimeoffset" OrElse Name = "time"
    End Get
  End Property
  Public ReadOnly Property IsBinary As Boolean
    Get
      Return Name = "varbinary" OrElse Name = "binary" OrElse Name = "image"
    End Get
  End Property
  Public ReadOnly Property IsNull As Boolean
    Get
      Return Name = "null" OrElse Name = "unknown"
    End Get
  End Property

  ' SQL Server's data type precedence: the higher wins in an expression.
  Public ReadOnly Property Rank As Integer
    Get
      Select Case Name
        Case "datetimeoffset" : Return 30
        Case "datetime2" : Return 29
        Case "datetime" : Return 28
        Case "smalldatetime" : Return 27
        Case "date" : Return 26
        Case "time" : Return 25
        Case "float" : Return 24
        Case "real" : Return 23
        Case "decimal" : Return 22
        Case "bigint" : Return 20
        Case "int" : Return 19
        Case "smallint" : Return 18
        Case "tinyint" : Return 17
        Case "bit" : Return 16
        Case "ntext" : Return 15
        Case "text" : Return 14
        Case "image" : Return 13
        Case "uniqueidentifier" : Return 12
        Case "nvarchar" : Return 11
        Case "nchar" : Return 10
        Case "varchar" : Return 9
        Case "char" : Return 8
        Case "varbinary" : Return 7
        Case "binary" : Return 6
        Case "unknown" : Return 1
        ' xml falls to 0 here, below every listed type, whereas SQL Server ranks xml above
        ' datetimeoffset.
        Case Else : Return 0
      End Select
    End Get
  End Property

  Public Shared Function Higher(a As SqlType, b As SqlType) As SqlType
    If a Is Nothing Then Return b
    If b Is Nothing Then Return a
    If a.Name = "decimal" AndAlso b.Name = "decimal" Then
      Dim s = Math.Max(a.Scale, b.Scale)
      Return Dec(Math.Max(a.Precision - a.Scale, b.Precision - b.Scale) + s, s)
    End If
    ' Any two string-like types, xml and uniqueidentifier included, merge into varchar or nvarchar
    ' here; SQL Server keeps char and nchar fixed-length and lets uniqueidentifier win over the
    ' character types by precedence.
    If a.IsString AndAlso b.IsString Then
      Dim uni = a.IsUnicode OrElse b.IsUnicode
      Dim n = If(a.Length = -1 OrElse b.Length = -1, -1, Math.Max(a.Length, b.Length))
      Return New SqlType(If(uni, "nvarchar", "varchar"), n)
    End If
    If b.Rank > a.Rank Then Return b
    Return a
  End Function

  ' The SQLite column declaration (affinity and collation) that stores this type.
  Public Function SqliteDecl() As String
    If IsInt Then Return "INTEGER"
    If IsNumeric Then Return "REAL"
    If IsBinary Then Return "BLOB"
    If IsDate Then Return "TEXT"
    Return "TEXT COLLATE CI"
  End Function

  Public Overrides Function ToString() As String
    Select Case Name
      Case "decimal" : Return $"decimal({Precision},{Scale})"
      Case "nvarchar", "varchar", "nchar", "char", "varbinary", "binary"
        Return $"{Name}({If(Length = -1, "max", Length.ToString())})"
      Case Else : Return Name
    End Select
  End Function

  Public Function Clone() As SqlType
    Return CType(MemberwiseClone(), SqlType)
  End Function

  ' Parses "decimal(18,2)", "nvarchar(max)", "int" as stored in the metadata tables.
  Public Shared Function Parse(s As String) As SqlType
    s = s.Trim().ToLowerInvariant()
    Dim p = s.IndexOf("("c)
    If p < 0 Then Return New SqlType(s)
    Dim name = s.Substring(0, p).Trim()
    Dim args = s.Substring(p + 1).TrimEnd(")"c).Split(","c)
    If name = "decimal" OrElse name = "numeric" Then
      Return New SqlType(name, 0, CInt(args(0)), If(args.Length > 1, CInt(args(1)), 0))
    End If
    If args(0).Trim() = "max" Then Return New SqlType(name, -1)
    If name = "float" OrElse name = "datetime2" OrElse name = "time" Then Return New SqlType(name)
    Return New SqlType(name, CInt(args(0)))
  End Function

  ' ---------------------------------------------------------------- TDS encoding
  Friend Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

  Public Function TdsKind() As String
    If Name = "unknown" OrElse Name = "null" Then Return "nvarchar"
    Return Name
  End Function

  ' TYPE_INFO of COLMETADATA.
  Public Sub WriteTypeInfo(w As BinaryWriter)
    Select Case TdsKind()
      Case "tinyint" : w.Write(CByte(&H26)) : w.Write(CByte(1))
      Case "smallint" : w.Write(CByte(&H26)) : w.Write(CByte(2))
      Case "int" : w.Write(CByte(&H26)) : w.Write(CByte(4))
      Case "bigint" : w.Write(CByte(&H26)) : w.Write(CByte(8))
      Case "bit" : w.Write(CByte(&H68)) : w.Write(CByte(1))
      Case "float" : w.Write(CByte(&H6D)) : w.Write(CByte(8))
      Case "real" : w.Write(CByte(&H6D)) : w.Write(CByte(4))
      Case "decimal" : w.Write(CByte(&H6A)) : w.Write(CByte(DecSize(Precision))) : w.Write(CByte(Precision)) : w.Write(CByte(Scale))
      ' All four go out as the 8-byte datetime TDS type here, so datetime2 loses range and
      ' precision and datetimeoffset loses its offset; SQL Server sends datetime2, datetimeoffset
      ' and smalldatetime each in its own form.
      Case "datetime", "smalldatetime", "datetime2", "datetimeoffset" : w.Write(CByte(&H6F)) : w.Write(CByte(8))
      Case "date" : w.Write(CByte(&H28))
      Case "time" : w.Write(CByte(&H29)) : w.Write(CByte(7))
      Case "varbinary", "binary", "image"
        w.Write(CByte(&HA5)) : w.Write(CUShort(If(Length = -1 OrElse Length > 8000, &HFFFF, Length)))
      Case Else
        ' Every other type, including varchar, char, text, xml and uniqueidentifier, is described
        ' as nvarchar here, while SQL Server sends each of these with its own TDS type.
        w.Write(CByte(&HE7)) : w.Write(CUShort(If(IsLong, &HFFFF, CharLen() * 2))) : w.Write(Collation)
    End Select
  End Sub

  Private Function CharLen() As Integer
    If Name = "uniqueidentifier" Then Return 36
    If Name = "unknown" OrElse Name = "null" Then Return 4000
    Return Math.Max(1, Length)
  End Function
  Private ReadOnly Property IsLong As Boolean
    Get
      Return Length = -1 OrElse Length > 4000 OrElse Name = "text" OrElse Name = "ntext" OrElse Name = "xml"
    End Get
  End Property

  Public Shared Function DecSize(p As Integer) As Integer
    If p <= 9 Then Return 5
    If p <= 19 Then Return 9
    If p <= 28 Then Return 13
    Return 17
  End Function

  ' Writes one value (already a .NET value from SQLite, or Nothing/DBNull) in this type's row encoding.
  Public Sub WriteValue(w As BinaryWriter, v As Object)
    If v Is DBNull.Value Then v = Nothing
    Dim k = TdsKind()
    Select Case k
      Case "tinyint", "smallint", "int", "bigint", "bit"
        If v Is Nothing Then w.Write(CByte(0)) : Return
        Dim n = Conv.ToInt64(v, Me)
        Select Case k
          Case "tinyint" : w.Write(CByte(1)) : w.Write(CByte(n And &HFF))
          Case "smallint" : w.Write(CByte(2)) : w.Write(CShort(n))
          Case "int" : w.Write(CByte(4)) : w.Write(CInt(n))
          Case "bigint" : w.Write(CByte(8)) : w.Write(n)
          Case "bit" : w.Write(CByte(1)) : w.Write(CByte(If(n <> 0, 1, 0)))
        End Select
      Case "float", "real"
        If v Is Nothing Then w.Write(CByte(0)) : Return
        Dim d = Conv.ToDouble(v)
        If k = "real" Then w.Write(CByte(4)) : w.Write(CSng(d)) Else w.Write(CByte(8)) : w.Write(d)
      Case "decimal"
        If v Is Nothing Then w.Write(CByte(0)) : Return
        Dim d = Conv.ToDecimal(v)
        Dim size = DecSize(Precision)
        w.Write(CByte(size))
        w.Write(CByte(If(d < 0, 0, 1)))
        Dim scaled = BigInteger.Abs(New BigInteger(Math.Round(Math.Abs(d) * CDec(Math.Pow(10, Scale)), 0, MidpointRounding.AwayFromZero)))
        Dim bytes = scaled.ToByteArray()
        For i = 0 To size - 2
          w.Write(If(i < bytes.Length, bytes(i), CByte(0)))
        Next
      Case "datetime", "smalldatetime", "datetime2", "datetimeoffset"
        If v Is Nothing Then w.Write(CByte(0)) : Return
        Dim t = Conv.ToDateTime(v)
        Dim days = CInt((t.Date - New Date(1900, 1, 1)).TotalDays)
        Dim ticks = CUInt(Math.Round(t.TimeOfDay.TotalMilliseconds * 0.3))
        If ticks >= 25920000UI Then ticks = 25919999UI
        w.Write(CByte(8)) : w.Write(days) : w.Write(ticks)
      Case "date"
        If v Is Nothing Then w.Write(CByte(0)) : Return
        Dim t = Conv.ToDateTime(v)
        Dim days = CInt((t.Date - Date.MinValue).TotalDays)
        w.Write(CByte(3)) : w.Write(CByte(days And &HFF)) : w.Write(CByte((days >> 8) And &HFF)) : w.Write(CByte((days >> 16) And &HFF))
      Case "time"
        If v Is Nothing Then w.Write(CByte(0)) : Return
        Dim t = Conv.ToDateTime(v)
        Dim units = t.TimeOfDay.Ticks
        w.Write(CByte(5))
        For i = 0 To 4
          w.Write(CByte((units >> (8 * i)) And &HFF))
        Next
      Case "varbinary", "binary", "image"
        Dim b As Byte() = Nothing
        If v IsNot Nothing Then b = If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(v.ToString()))
        If Length = -1 OrElse Length > 8000 Then
          WritePlp(w, b)
        ElseIf b Is Nothing Then
          w.Write(CUShort(&HFFFF))
        Else
          w.Write(CUShort(b.Length)) : w.Write(b)
        End If
      Case Else
        Dim b As Byte() = Nothing
        If v IsNot Nothing Then b = Encoding.Unicode.GetBytes(Conv.ToText(v, Nothing))
        If IsLong Then
          WritePlp(w, b)
        ElseIf b Is Nothing Then
          w.Write(CUShort(&HFFFF))
        Else
          w.Write(CUShort(b.Length)) : w.Write(b)
        End If
    End Select
  End Sub

  Private Shared Sub WritePlp(w As BinaryWriter, b As Byte())
    If b Is Nothing Then w.Write(&HFFFFFFFFFFFFFFFFUL) : Return
    w.Write(CULng(b.Length))
    If b.Length > 0 Then w.Write(CUInt(b.Length)) : w.Write(b)
    w.Write(0UI)
  End Sub
End Class
