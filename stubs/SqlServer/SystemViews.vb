' Stand-in for Microsoft SQL Server, written for this program: the catalog views the program
' reads (INFORMATION_SCHEMA.COLUMNS/TABLES, sys.tables, sys.all_columns, sys.objects,
' sys.foreign_keys, sys.indexes, sys.databases ...) as SQLite views over the metadata tables.
Public Module SystemViews
  Private Const ObjCols As String = "name nvarchar(128),object_id int,principal_id int,schema_id int,parent_object_id int,type char(2),type_desc nvarchar(60),create_date datetime,modify_date datetime,is_ms_shipped bit"
  Private Function ObjSql(where As String) As String
    ' Every object gets schema_id 1, a NULL principal_id and a modify_date equal to its
    ' create_date, and index rows show up with type_desc INDEX. SQL Server changes modify_date on
    ' ALTER and lists indexes only in sys.indexes, not in sys.objects.
    Return "SELECT o.name AS name, o.id AS object_id, NULL AS principal_id, 1 AS schema_id, COALESCE((SELECT p.id FROM __objects p WHERE p.name = o.parent AND p.kind = 'U'), 0) AS parent_object_id, " &
      "o.kind AS type, CASE o.kind WHEN 'U' THEN 'USER_TABLE' WHEN 'V' THEN 'VIEW' WHEN 'P' THEN 'SQL_STORED_PROCEDURE' WHEN 'FN' THEN 'SQL_SCALAR_FUNCTION' WHEN 'PK' THEN 'PRIMARY_KEY_CONSTRAINT' " &
      "WHEN 'F' THEN 'FOREIGN_KEY_CONSTRAINT' WHEN 'UQ' THEN 'UNIQUE_CONSTRAINT' WHEN 'D' THEN 'DEFAULT_CONSTRAINT' ELSE 'INDEX' END AS type_desc, o.created AS create_date, o.created AS modify_date, 0 AS is_ms_shipped FROM __objects o " & where
  End Function

  Private ReadOnly TypeIds As New Dictionary(Of String, Integer) From {
    {"image", 34}, {"text", 35}, {"uniqueidentifier", 36}, {"date", 40}, {"time", 41}, {"datetime2", 42}, {"tinyint", 48}, {"smallint", 52}, {"int", 56},
    {"smalldatetime", 58}, {"real", 59}, {"money", 60}, {"datetime", 61}, {"float", 62}, {"ntext", 99}, {"bit", 104}, {"decimal", 106}, {"numeric", 108},
    {"bigint", 127}, {"varbinary", 165}, {"varchar", 167}, {"binary", 173}, {"char", 175}, {"nvarchar", 231}, {"nchar", 239}}

  ''' <summary>
  ''' A type name missing from TypeIds reports id 231, as nvarchar, instead of its own type id.
  ''' </summary>
  Private ReadOnly ColSql As String = "SELECT o.id AS object_id, c.name AS name, c.ord AS column_id, " &
    "CASE c.tname " & String.Join(" ", TypeIds.Select(Function(k) $"WHEN '{k.Key}' THEN {k.Value}")) & " ELSE 231 END AS system_type_id, " &
    "CASE c.tname " & String.Join(" ", TypeIds.Select(Function(k) $"WHEN '{k.Key}' THEN {k.Value}")) & " ELSE 231 END AS user_type_id, " &
    "CASE WHEN c.len = -1 THEN -1 WHEN c.tname IN ('nvarchar','nchar') THEN c.len * 2 WHEN c.len IS NOT NULL THEN c.len WHEN c.tname IN ('bigint','float','datetime') THEN 8 WHEN c.tname IN ('int','real') THEN 4 " &
    "WHEN c.tname = 'smallint' THEN 2 WHEN c.tname IN ('tinyint','bit') THEN 1 WHEN c.tname = 'decimal' THEN CASE WHEN c.prec <= 9 THEN 5 WHEN c.prec <= 19 THEN 9 WHEN c.prec <= 28 THEN 13 ELSE 17 END ELSE 8 END AS max_length, " &
    "COALESCE(c.prec, 0) AS precision, COALESCE(c.scale, 0) AS scale, c.nullable AS is_nullable, c.ident AS is_identity, CASE WHEN c.computed IS NULL THEN 0 ELSE 1 END AS is_computed " &
    "FROM __columns c JOIN __objects o ON o.name = c.tbl AND o.kind IN ('U','V')"
  Private Const ColCols As String = "object_id int,name nvarchar(128),column_id int,system_type_id tinyint,user_type_id int,max_length smallint,precision tinyint,scale tinyint,is_nullable bit,is_identity bit,is_computed bit"

  ''' <summary>
  ''' sys.all_objects and sys.all_columns repeat sys.objects and sys.columns with no system objects,
  ''' and sys.schemas has only dbo. sys.indexes uses each object's own id as index_id, where SQL
  ''' Server numbers the clustered index 1 within its table. DATETIME_PRECISION is 3 for date and
  ''' smalldatetime too, where SQL Server reports 0.
  ''' </summary>
  Private ReadOnly Defs As New Dictionary(Of String, (Sql As String, Cols As String))(StringComparer.OrdinalIgnoreCase) From {
    {"INFORMATION_SCHEMA.COLUMNS", ("SELECT t_dbname() AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, c.tbl AS TABLE_NAME, c.name AS COLUMN_NAME, c.ord AS ORDINAL_POSITION, c.deflt AS COLUMN_DEFAULT, " &
      "CASE WHEN c.nullable THEN 'YES' ELSE 'NO' END AS IS_NULLABLE, c.tname AS DATA_TYPE, CASE WHEN c.tname IN ('text','ntext') THEN 2147483647 ELSE c.len END AS CHARACTER_MAXIMUM_LENGTH, " &
      "CASE WHEN c.len IS NULL THEN NULL WHEN c.len = -1 THEN -1 WHEN c.tname IN ('nvarchar','nchar') THEN c.len * 2 ELSE c.len END AS CHARACTER_OCTET_LENGTH, " &
      "c.prec AS NUMERIC_PRECISION, c.scale AS NUMERIC_SCALE, CASE WHEN c.tname IN ('datetime','date','smalldatetime') THEN 3 END AS DATETIME_PRECISION, " &
      "CASE WHEN c.tname IN ('nvarchar','nchar','varchar','char','text','ntext') THEN 'SQL_Latin1_General_CP1_CI_AS' END AS COLLATION_NAME FROM __columns c",
      "TABLE_CATALOG nvarchar(128),TABLE_SCHEMA nvarchar(128),TABLE_NAME nvarchar(128),COLUMN_NAME nvarchar(128),ORDINAL_POSITION int,COLUMN_DEFAULT nvarchar(4000),IS_NULLABLE varchar(3),DATA_TYPE nvarchar(128),CHARACTER_MAXIMUM_LENGTH int,CHARACTER_OCTET_LENGTH int,NUMERIC_PRECISION tinyint,NUMERIC_SCALE int,DATETIME_PRECISION smallint,COLLATION_NAME nvarchar(128)")},
    {"INFORMATION_SCHEMA.TABLES", ("SELECT t_dbname() AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE kind WHEN 'U' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM __objects WHERE kind IN ('U','V')",
      "TABLE_CATALOG nvarchar(128),TABLE_SCHEMA nvarchar(128),TABLE_NAME nvarchar(128),TABLE_TYPE varchar(10)")},
    {"INFORMATION_SCHEMA.VIEWS", ("SELECT t_dbname() AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, definition AS VIEW_DEFINITION FROM __objects WHERE kind = 'V'",
      "TABLE_CATALOG nvarchar(128),TABLE_SCHEMA nvarchar(128),TABLE_NAME nvarchar(128),VIEW_DEFINITION nvarchar(4000)")},
    {"INFORMATION_SCHEMA.ROUTINES", ("SELECT t_dbname() AS ROUTINE_CATALOG, 'dbo' AS ROUTINE_SCHEMA, name AS ROUTINE_NAME, CASE kind WHEN 'P' THEN 'PROCEDURE' ELSE 'FUNCTION' END AS ROUTINE_TYPE, definition AS ROUTINE_DEFINITION FROM __objects WHERE kind IN ('P','FN')",
      "ROUTINE_CATALOG nvarchar(128),ROUTINE_SCHEMA nvarchar(128),ROUTINE_NAME nvarchar(128),ROUTINE_TYPE nvarchar(20),ROUTINE_DEFINITION nvarchar(4000)")},
    {"sys.objects", (ObjSql(""), ObjCols)},
    {"sys.all_objects", (ObjSql(""), ObjCols)},
    {"sys.tables", (ObjSql("WHERE o.kind = 'U'"), ObjCols)},
    {"sys.views", (ObjSql("WHERE o.kind = 'V'"), ObjCols)},
    {"sys.procedures", (ObjSql("WHERE o.kind = 'P'"), ObjCols)},
    {"sys.columns", (ColSql, ColCols)},
    {"sys.all_columns", (ColSql, ColCols)},
    {"sys.foreign_keys", (ObjSql("WHERE o.kind = 'F'").Replace(" FROM __objects o", ", (SELECT r.id FROM __objects r WHERE r.name = o.info AND r.kind = 'U') AS referenced_object_id FROM __objects o"), ObjCols & ",referenced_object_id int")},
    {"sys.indexes", ("SELECT p.id AS object_id, o.name AS name, o.id AS index_id, CASE WHEN o.kind = 'PK' THEN 1 ELSE 2 END AS type, CASE WHEN o.kind = 'PK' THEN 'CLUSTERED' ELSE 'NONCLUSTERED' END AS type_desc, " &
      "CASE WHEN o.kind IN ('PK','UQ') THEN 1 ELSE 0 END AS is_unique, CASE WHEN o.kind = 'PK' THEN 1 ELSE 0 END AS is_primary_key, CASE WHEN o.kind = 'UQ' THEN 1 ELSE 0 END AS is_unique_constraint " &
      "FROM __objects o JOIN __objects p ON p.name = o.parent AND p.kind = 'U' WHERE o.kind IN ('PK','UQ','IX')",
      "object_id int,name nvarchar(128),index_id int,type tinyint,type_desc nvarchar(60),is_unique bit,is_primary_key bit,is_unique_constraint bit")},
    {"sys.schemas", ("SELECT 'dbo' AS name, 1 AS schema_id, 1 AS principal_id", "name nvarchar(128),schema_id int,principal_id int")},
    {"sys.databases", ("SELECT name, database_id, create_date, state, state_desc, compatibility_level, collation_name, recovery_model_desc FROM temp.__databases",
      "name nvarchar(128),database_id int,create_date datetime,state tinyint,state_desc nvarchar(60),compatibility_level tinyint,collation_name nvarchar(128),recovery_model_desc nvarchar(60)")},
    {"sys.sysdatabases", ("SELECT name, database_id AS dbid, create_date AS crdate, '' AS filename FROM temp.__databases", "name nvarchar(128),dbid smallint,crdate datetime,filename nvarchar(260)")},
    {"sys.types", ("SELECT name, id AS system_type_id, id AS user_type_id FROM (" & String.Join(" UNION ALL ", TypeIds.Select(Function(k) $"SELECT '{k.Key}' AS name, {k.Value} AS id")) & ")",
      "name nvarchar(128),system_type_id tinyint,user_type_id int")}
  }

  Public Sub Create(db As Database)
    For Each kv In Defs
      Dim v = ViewName(kv.Key)
      If kv.Key.Equals("sys.databases", StringComparison.OrdinalIgnoreCase) OrElse kv.Key.Equals("sys.sysdatabases", StringComparison.OrdinalIgnoreCase) Then
        db.Exec($"CREATE TEMP VIEW IF NOT EXISTS {Database.Q(v)} AS {kv.Value.Sql}")
      Else
        db.Exec($"DROP VIEW IF EXISTS {Database.Q(v)}")
        db.Exec($"CREATE VIEW {Database.Q(v)} AS {kv.Value.Sql}")
      End If
    Next
  End Sub

  Private Function ViewName(key As String) As String
    Return "__" & key.Replace(".", "_").ToLowerInvariant()
  End Function

  ' The catalog view named schema.name, as a table the translator can read, or Nothing.
  Public Function Find(schema As String, name As String) As TableMeta
    If schema Is Nothing Then
      If name.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase) OrElse name.Equals("sysobjects", StringComparison.OrdinalIgnoreCase) Then schema = "sys" Else Return Nothing
      ' sysobjects is answered with the sys.objects columns, so the older columns such as xtype
      ' and id are not there.
      If name.Equals("sysobjects", StringComparison.OrdinalIgnoreCase) Then name = "objects"
    End If
    Dim key = schema & "." & name
    If Not Defs.ContainsKey(key) Then Return Nothing
    Dim t As New TableMeta With {.Name = name, .Kind = "S", .SqlName = ViewName(key)}
    For Each c In Defs(key).Cols.Split(","c)
      Dim sp = c.IndexOf(" "c)
      t.Columns.Add(New ColumnMeta With {.Name = c.Substring(0, sp), .Type = SqlType.Parse(c.Substring(sp + 1))})
    Next
    Return t
  End Function

  Public Function NeedsDatabases(key As String) As Boolean
    Return key.IndexOf("databases", StringComparison.OrdinalIgnoreCase) >= 0
  End Function

  Public Sub RefreshDatabases(db As Database)
    db.Exec("DELETE FROM temp.__databases")
    Dim id = 1
    For Each n In Storage.Names()
      Dim f = Storage.FileOf(n)
      Dim created = If(f Is Nothing, New Date(2003, 4, 8, 9, 13, 36), IO.File.GetCreationTime(f))
      ' Every database is listed as ONLINE, with SIMPLE recovery and compatibility level 150,
      ' whatever its file.
      db.Exec("INSERT INTO temp.__databases VALUES($1,$2,$3,0,'ONLINE',150,'SQL_Latin1_General_CP1_CI_AS','SIMPLE')", n, id, DateText(created))
      id += 1
    Next
  End Sub
End Module
