' Stand-in for Microsoft SQL Server, written for this program: databases kept as SQLite files
' (one per database in the data folder; "master" is an in-memory pseudo database), the catalog
' of SQL Server types per table kept in metadata tables inside each file, system views, and
' CREATE/DROP/BACKUP/RESTORE DATABASE as file operations.
Imports System.IO
Imports Microsoft.Data.Sqlite

Public Class ColumnMeta
  Public Name As String
  Public Type As SqlType
  Public Nullable As Boolean = True
  Public Identity As Boolean
  Public Seed As Long = 1, Incr As Long = 1
  Public Computed As String      ' T-SQL expression text
  Public DefaultSql As String    ' T-SQL expression text
End Class

Public Class TableMeta
  Public Name As String
  Public Kind As String = "U"     ' U table, V view, S system view
  Public SqlName As String
  Public Columns As New List(Of ColumnMeta)
  Public Definition As String
  Public Function Col(name As String) As ColumnMeta
    Return Columns.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
  End Function
End Class

Public Class DbObject
  Public Name As String
  Public Kind As String           ' P, FN, PK, F, UQ, D
  Public Parent As String
  Public Definition As String
  Public Info As String
End Class

Public Class Database
  Public Name As String
  Public Path As String
  Public Conn As SqliteConnection
  Public ReadOnly Lock As New Object()
  Public Closed As Boolean
  Public Tables As New Dictionary(Of String, TableMeta)(StringComparer.OrdinalIgnoreCase)
  Public Objects As New List(Of DbObject)

  Public Sub New(name As String, path As String)
    Me.Name = name : Me.Path = path
    Conn = New SqliteConnection(If(path Is Nothing, "Data Source=:memory:", $"Data Source={path};Pooling=False"))
    Conn.Open()
    Functions.Register(Conn, Me)
    Exec("PRAGMA legacy_alter_table=ON")
    Exec("PRAGMA synchronous=NORMAL")
    Exec("CREATE TABLE IF NOT EXISTS __objects(id INTEGER PRIMARY KEY, name TEXT COLLATE CI, kind TEXT, parent TEXT COLLATE CI, definition TEXT, info TEXT, created TEXT)")
    Exec("CREATE TABLE IF NOT EXISTS __columns(tbl TEXT COLLATE CI, name TEXT COLLATE CI, ord INTEGER, type TEXT, tname TEXT, len INTEGER, prec INTEGER, scale INTEGER, nullable INTEGER, ident INTEGER, seed INTEGER, incr INTEGER, computed TEXT, deflt TEXT)")
    Exec("CREATE TABLE IF NOT EXISTS __ident(tbl TEXT COLLATE CI PRIMARY KEY, col TEXT, last INTEGER)")
    Exec("CREATE TEMP TABLE IF NOT EXISTS __databases(name TEXT COLLATE CI, database_id INTEGER, create_date TEXT, state INTEGER, state_desc TEXT COLLATE CI, compatibility_level INTEGER, collation_name TEXT COLLATE CI, recovery_model_desc TEXT COLLATE CI)")
    SystemViews.Create(Me)
    Load()
  End Sub

  Public Sub Exec(sql As String, ParamArray args As Object())
    Using c = Conn.CreateCommand()
      c.CommandText = sql
      For i = 0 To args.Length - 1
        c.Parameters.AddWithValue("$" & (i + 1), If(args(i), DBNull.Value))
      Next
      c.ExecuteNonQuery()
    End Using
  End Sub

  Public Function Scalar(sql As String, ParamArray args As Object()) As Object
    Using c = Conn.CreateCommand()
      c.CommandText = sql
      For i = 0 To args.Length - 1
        c.Parameters.AddWithValue("$" & (i + 1), If(args(i), DBNull.Value))
      Next
      Return c.ExecuteScalar()
    End Using
  End Function

  Public Sub Reload()
    Load()
  End Sub

  Private Sub Load()
    Tables.Clear() : Objects.Clear()
    Using c = Conn.CreateCommand()
      c.CommandText = "SELECT name, kind, parent, definition, info FROM __objects ORDER BY id"
      Using r = c.ExecuteReader()
        While r.Read()
          Dim kind = r.GetString(1)
          If kind = "U" OrElse kind = "V" Then
            Tables(r.GetString(0)) = New TableMeta With {.Name = r.GetString(0), .Kind = kind, .SqlName = r.GetString(0), .Definition = If(r.IsDBNull(3), Nothing, r.GetString(3))}
          Else
            Objects.Add(New DbObject With {.Name = r.GetString(0), .Kind = kind, .Parent = If(r.IsDBNull(2), Nothing, r.GetString(2)), .Definition = If(r.IsDBNull(3), Nothing, r.GetString(3)), .Info = If(r.IsDBNull(4), Nothing, r.GetString(4))})
          End If
        End While
      End Using
      c.CommandText = "SELECT tbl, name, type, nullable, ident, seed, incr, computed, deflt FROM __columns ORDER BY tbl, ord"
      Using r = c.ExecuteReader()
        While r.Read()
          Dim t As TableMeta = Nothing
          If Not Tables.TryGetValue(r.GetString(0), t) Then Continue While
          t.Columns.Add(New ColumnMeta With {.Name = r.GetString(1), .Type = SqlType.Parse(r.GetString(2)), .Nullable = r.GetInt64(3) <> 0,
            .Identity = r.GetInt64(4) <> 0, .Seed = r.GetInt64(5), .Incr = r.GetInt64(6),
            .Computed = If(r.IsDBNull(7), Nothing, r.GetString(7)), .DefaultSql = If(r.IsDBNull(8), Nothing, r.GetString(8))})
        End While
      End Using
    End Using
  End Sub

  Public Function GetTable(name As String) As TableMeta
    Dim t As TableMeta = Nothing
    Tables.TryGetValue(name, t)
    Return t
  End Function

  Public Function GetObject(name As String, ParamArray kinds As String()) As DbObject
    Return Objects.FirstOrDefault(Function(o) String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso (kinds.Length = 0 OrElse kinds.Contains(o.Kind)))
  End Function

  Public Function ObjectExists(name As String) As Boolean
    Return Tables.ContainsKey(name) OrElse GetObject(name) IsNot Nothing
  End Function

  ' Writes a table's or view's metadata rows.
  Public Sub SaveMeta(t As TableMeta)
    Exec("DELETE FROM __columns WHERE tbl=$1", t.Name)
    If Scalar("SELECT count(*) FROM __objects WHERE name=$1 AND kind IN ('U','V')", t.Name).ToString() = "0" Then
      Exec("INSERT INTO __objects(name, kind, definition, created) VALUES($1,$2,$3,$4)", t.Name, t.Kind, t.Definition, DateText(Date.Now))
    Else
      Exec("UPDATE __objects SET name=$1, kind=$2, definition=$3 WHERE name=$1 AND kind IN ('U','V')", t.Name, t.Kind, t.Definition)
    End If
    Dim ord = 1
    For Each c In t.Columns
      Exec("INSERT INTO __columns VALUES($1,$2,$3,$4,$5,$6,$7,$8,$9,$10,$11,$12,$13,$14)", t.Name, c.Name, ord, c.Type.ToString(), c.Type.Name,
           If(c.Type.IsString OrElse c.Type.IsBinary, CObj(c.Type.Length), Nothing), If(c.Type.IsNumeric, CObj(NumPrecision(c.Type)), Nothing),
           If(c.Type.IsNumeric, CObj(If(c.Type.Name = "decimal", c.Type.Scale, 0)), Nothing),
           If(c.Nullable, 1, 0), If(c.Identity, 1, 0), c.Seed, c.Incr, c.Computed, DefaultText(c.DefaultSql))
      ord += 1
    Next
    Tables(t.Name) = t
  End Sub

  ' A default as INFORMATION_SCHEMA shows it: "(getdate())", "((0))", "(N'x')".
  Private Shared Function DefaultText(d As String) As String
    If d Is Nothing Then Return Nothing
    d = d.Trim()
    While d.StartsWith("(") AndAlso d.EndsWith(")") AndAlso d.Count(Function(ch) ch = "("c) = 1
      d = d.Substring(1, d.Length - 2).Trim()
    End While
    If d.StartsWith("((") Then Return d
    If Text.RegularExpressions.Regex.IsMatch(d, "^-?[0-9.]+$") Then Return "((" & d & "))"
    If d.StartsWith("(") AndAlso d.EndsWith(")") Then Return d
    Return "(" & d & ")"
  End Function

  Private Shared Function NumPrecision(t As SqlType) As Integer
    Select Case t.Name
      Case "decimal" : Return t.Precision
      Case "int" : Return 10
      Case "bigint" : Return 19
      Case "smallint" : Return 5
      Case "tinyint" : Return 3
      Case "bit" : Return 1
      Case "real" : Return 24
      Case Else : Return 53
    End Select
  End Function

  Public Sub DropMeta(name As String)
    Exec("DELETE FROM __columns WHERE tbl=$1", name)
    Exec("DELETE FROM __objects WHERE name=$1 AND kind IN ('U','V')", name)
    Exec("DELETE FROM __objects WHERE parent=$1", name)
    Exec("DELETE FROM __ident WHERE tbl=$1", name)
    Tables.Remove(name)
    Objects.RemoveAll(Function(o) String.Equals(o.Parent, name, StringComparison.OrdinalIgnoreCase))
  End Sub

  Public Sub AddObject(o As DbObject)
    Exec("INSERT INTO __objects(name, kind, parent, definition, info, created) VALUES($1,$2,$3,$4,$5,$6)", o.Name, o.Kind, o.Parent, o.Definition, o.Info, DateText(Date.Now))
    Objects.Add(o)
  End Sub

  Public Sub DropObject(o As DbObject)
    Exec("DELETE FROM __objects WHERE name=$1 AND kind=$2", o.Name, o.Kind)
    Objects.Remove(o)
  End Sub

  ' (Re)creates the SQLite table of t from its metadata, keeping the rows of the columns that
  ' remain (a rebuild serves every ALTER TABLE); computedSql holds the translated computed columns.
  Public Sub BuildTable(t As TableMeta, computedSql As Dictionary(Of String, String), defaults As Dictionary(Of String, String), rebuild As Boolean, Optional renames As Dictionary(Of String, String) = Nothing)
    Exec($"DROP TRIGGER IF EXISTS {Q("__id_" & t.Name)}")
    Dim target = If(rebuild, "__rebuild", t.Name)
    Dim defs As New List(Of String)
    For Each c In t.Columns
      Dim d = Q(c.Name) & " "
      If c.Computed IsNot Nothing Then
        d &= c.Type.SqliteDecl() & " GENERATED ALWAYS AS (" & computedSql(c.Name) & ") VIRTUAL"
      Else
        d &= c.Type.SqliteDecl()
        Dim dv As String = Nothing
        If defaults IsNot Nothing AndAlso defaults.TryGetValue(c.Name, dv) AndAlso dv IsNot Nothing Then d &= " DEFAULT (" & dv & ")"
        If Not c.Nullable AndAlso Not c.Identity Then d &= " NOT NULL"
      End If
      defs.Add(d)
    Next
    For Each o In Objects.Where(Function(x) (x.Kind = "PK" OrElse x.Kind = "UQ") AndAlso String.Equals(x.Parent, t.Name, StringComparison.OrdinalIgnoreCase) AndAlso x.Info IsNot Nothing)
      Dim cols = o.Info.Split(","c).Select(Function(x) t.Col(x.Trim())).ToList()
      If cols.All(Function(x) x IsNot Nothing AndAlso x.Computed Is Nothing) Then defs.Add("UNIQUE (" & String.Join(", ", cols.Select(Function(x) Q(x.Name))) & ")")
    Next
    Exec($"CREATE TABLE {Q(target)} ({String.Join(", ", defs)})")
    If rebuild Then
      Dim oldCols As New List(Of String)
      Using c = Conn.CreateCommand()
        c.CommandText = $"SELECT name FROM pragma_table_xinfo({Lit(t.Name)}) WHERE hidden = 0"
        Using r = c.ExecuteReader()
          While r.Read() : oldCols.Add(r.GetString(0)) : End While
        End Using
      End Using
      Dim pairs = t.Columns.Where(Function(c) c.Computed Is Nothing).Select(Function(c)
                                                                           Dim src = c.Name
                                                                           If renames IsNot Nothing AndAlso renames.ContainsKey(c.Name) Then src = renames(c.Name)
                                                                           Return (c.Name, oldCols.FirstOrDefault(Function(o) o.Equals(src, StringComparison.OrdinalIgnoreCase)))
                                                                         End Function).Where(Function(p) p.Item2 IsNot Nothing).ToList()
      If pairs.Count > 0 Then
        Exec($"INSERT INTO {Q(target)} ({String.Join(",", pairs.Select(Function(p) Q(p.Item1)))}) SELECT {String.Join(",", pairs.Select(Function(p) Q(p.Item2)))} FROM {Q(t.Name)} ORDER BY rowid")
      End If
      Exec($"DROP TABLE {Q(t.Name)}")
      Exec($"ALTER TABLE {Q(target)} RENAME TO {Q(t.Name)}")
    End If
    For Each c In t.Columns.Where(Function(x) x.Identity)
      Dim last = Scalar($"SELECT last FROM __ident WHERE tbl=$1", t.Name)
      Dim maxV = Scalar($"SELECT max({Q(c.Name)}) FROM {Q(t.Name)}")
      If maxV Is DBNull.Value Then
        ' rows without values (an IDENTITY added to a filled table) are numbered in order
        Dim n = CLng(Scalar($"SELECT count(*) FROM {Q(t.Name)}"))
        If n > 0 Then Exec($"UPDATE {Q(t.Name)} SET {Q(c.Name)} = {c.Seed - c.Incr} + {c.Incr} * (SELECT count(*) FROM {Q(t.Name)} x WHERE x.rowid <= {Q(t.Name)}.rowid)")
        maxV = Scalar($"SELECT max({Q(c.Name)}) FROM {Q(t.Name)}")
      End If
      Dim start = If(maxV Is DBNull.Value, c.Seed - c.Incr, CLng(maxV))
      If last IsNot Nothing AndAlso last IsNot DBNull.Value Then start = Math.Max(start, CLng(last))
      Exec("INSERT OR REPLACE INTO __ident(tbl, col, last) VALUES($1,$2,$3)", t.Name, c.Name, start)
      Exec($"CREATE TRIGGER {Q("__id_" & t.Name)} AFTER INSERT ON {Q(t.Name)} FOR EACH ROW WHEN NEW.{Q(c.Name)} IS NULL BEGIN " &
           $"UPDATE __ident SET last = last + {c.Incr} WHERE tbl = {Lit(t.Name)}; " &
           $"UPDATE {Q(t.Name)} SET {Q(c.Name)} = (SELECT last FROM __ident WHERE tbl = {Lit(t.Name)}) WHERE rowid = NEW.rowid; END")
    Next
  End Sub

  Public Shared Function Q(name As String) As String
    Return """" & name.Replace("""", """""") & """"
  End Function
  Public Shared Function Lit(s As String) As String
    Return "'" & s.Replace("'", "''") & "'"
  End Function

  Public Sub Close()
    Closed = True
    Conn.Close()
    Conn.Dispose()
    SqliteConnection.ClearAllPools()
  End Sub
End Class

Public Module Storage
  Public DataDir As String
  Private ReadOnly OpenDatabases As New Dictionary(Of String, Database)(StringComparer.OrdinalIgnoreCase)
  Private ReadOnly Gate As New Object()
  Private _master As Database

  Public Function FileOf(name As String) As String
    If Not Directory.Exists(DataDir) Then Return Nothing
    For Each f In Directory.GetFiles(DataDir, "*.db")
      If String.Equals(IO.Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase) Then Return f
    Next
    Return Nothing
  End Function

  Public Function Names() As List(Of String)
    ' model and msdb are always listed, but Open returns Nothing for them unless the data folder
    ' holds a file of that name; in SQL Server both are real system databases that can always be
    ' opened.
    Dim l As New List(Of String) From {"master", "tempdb", "model", "msdb"}
    If Directory.Exists(DataDir) Then
      l.AddRange(Directory.GetFiles(DataDir, "*.db").Select(Function(f) IO.Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n, StringComparer.OrdinalIgnoreCase))
    End If
    Return l
  End Function

  Public Function Open(name As String) As Database
    SyncLock Gate
      If name.Equals("master", StringComparison.OrdinalIgnoreCase) OrElse name.Equals("tempdb", StringComparison.OrdinalIgnoreCase) Then
        ' master and tempdb share one in-memory Database here, so objects made in either are seen
        ' in both and are lost when the process ends; SQL Server keeps tempdb separate and master
        ' on disk.
        If _master Is Nothing Then _master = New Database("master", Nothing)
        Return _master
      End If
      Dim db As Database = Nothing
      If OpenDatabases.TryGetValue(name, db) Then Return db
      Dim f = FileOf(name)
      If f Is Nothing Then Return Nothing
      db = New Database(IO.Path.GetFileNameWithoutExtension(f), f)
      OpenDatabases(name) = db
      Return db
    End SyncLock
  End Function

  Public Sub Create(name As String)
    SyncLock Gate
      If Names().Any(Function(n) n.Equals(name, StringComparison.OrdinalIgnoreCase)) Then
        Throw New SqlError($"Database '{name}' already exists. Choose a different database name.", 1801)
      End If
      Directory.CreateDirectory(DataDir)
      OpenDatabases(name) = New Database(name, IO.Path.Combine(DataDir, name & ".db"))
    End SyncLock
  End Sub

  Private Sub CloseDb(name As String)
    Dim db As Database = Nothing
    If OpenDatabases.TryGetValue(name, db) Then
      SyncLock db.Lock
        db.Close()
      End SyncLock
      OpenDatabases.Remove(name)
    End If
  End Sub

  Public Sub Drop(name As String)
    SyncLock Gate
      Dim f = FileOf(name)
      If f Is Nothing Then Throw New SqlError($"Cannot drop the database '{name}', because it does not exist or you do not have permission.", 3701)
      CloseDb(name)
      ' The database is closed and its file deleted whether or not sessions are using it, whereas
      ' SQL Server refuses with error 3702 while the database is in use.
      File.Delete(f)
    End SyncLock
  End Sub

  ' A Windows path ("D:\Backup\x.bak") as a path on this machine: drive letter dropped, "\" as "/".
  Public Function MapPath(p As String) As String
    p = p.Replace("\"c, "/"c)
    If p.Length >= 2 AndAlso p(1) = ":"c Then p = p.Substring(2)
    If Not p.StartsWith("/") Then p = IO.Path.Combine(DataDir, p)
    Return p
  End Function

  Public Sub Backup(name As String, path As String)
    Dim db = Open(name)
    ' master has no file, so backing it up fails here with error 911, whereas SQL Server can back
    ' up master.
    If db Is Nothing OrElse db.Path Is Nothing Then Throw New SqlError($"Database '{name}' does not exist. Make sure that the name is entered correctly.", 911)
    Dim target = MapPath(path)
    Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
    SyncLock db.Lock
      ' An existing backup file is replaced here, whereas SQL Server by default appends a new
      ' backup set to existing media (NOINIT).
      If File.Exists(target) Then File.Delete(target)
      db.Exec("VACUUM INTO " & Database.Lit(target))
    End SyncLock
    TdsServer.Log($"backup of {name} written to {target}")
  End Sub

  Public Sub Restore(name As String, path As String)
    Dim src = MapPath(path)
    If Not File.Exists(src) Then Throw New SqlError($"Cannot open backup device '{path}'. Operating system error 2(The system cannot find the file specified.).", 3201)
    SyncLock Gate
      Dim f = If(FileOf(name), IO.Path.Combine(DataDir, name & ".db"))
      CloseDb(name)
      Directory.CreateDirectory(DataDir)
      ' The file is copied over any existing database of that name with no REPLACE option needed,
      ' whereas SQL Server refuses some such restores unless WITH REPLACE is given.
      File.Copy(src, f, True)
    End SyncLock
    TdsServer.Log($"database {name} restored from {src}")
  End Sub
End Module
