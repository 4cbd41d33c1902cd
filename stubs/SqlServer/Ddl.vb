' Stand-in for Microsoft SQL Server, written for this program: CREATE/ALTER/DROP of tables,
' views, procedures, functions and indexes. The SQL Server column types are kept in the metadata
' tables; every ALTER TABLE rebuilds the SQLite table from that metadata.
Imports Microsoft.SqlServer.TransactSql.ScriptDom

''' <summary>
''' Runs CREATE, ALTER, DROP, TRUNCATE and rename statements parsed by ScriptDom. Every change is
''' kept in the TableMeta and DbObject metadata, and each table change rebuilds the SQLite table
''' from it through Build. Procedures and scalar functions are stored as CREATE text and parsed
''' again with ParseProcedure or ParseFunction when they are used.
''' </summary>
Public Module Routines
  Private Function ParseOne(def As String) As TSqlStatement
    Dim errs As IList(Of ParseError) = Nothing
    Dim script = CType(New TSql160Parser(True).Parse(New IO.StringReader(def), errs), TSqlScript)
    If errs.Count > 0 Then Throw New SqlError("The stand-in cannot read the stored definition: " & errs(0).Message)
    Return script.Batches(0).Statements(0)
  End Function

  Public Function ParseProcedure(def As String) As ProcedureStatementBody
    Return CType(ParseOne(def), ProcedureStatementBody)
  End Function

  Public Function ParseFunction(def As String) As FunctionStatementBody
    Return CType(ParseOne(def), FunctionStatementBody)
  End Function

  ' The expression of a scalar function whose body is a single RETURN, or Nothing.
  Public Function SingleReturn(f As FunctionStatementBody) As ScalarExpression
    If f.StatementList Is Nothing Then Return Nothing
    Dim sts = f.StatementList.Statements
    While sts.Count = 1 AndAlso TypeOf sts(0) Is BeginEndBlockStatement
      sts = CType(sts(0), BeginEndBlockStatement).StatementList.Statements
    End While
    If sts.Count = 1 AndAlso TypeOf sts(0) Is ReturnStatement Then Return CType(sts(0), ReturnStatement).Expression
    Return Nothing
  End Function
End Module

Public Module Ddl
  Private Function Fail(msg As String, Optional n As Integer = 50000) As Exception
    Return New SqlError(msg, n)
  End Function

  Public Function Run(s As Session, st As TSqlStatement, text As String, vars As Dictionary(Of String, Variable)) As Boolean
    Dim db = s.Db
    Select Case True
      Case TypeOf st Is CreateTableStatement
        CreateTable(s, CType(st, CreateTableStatement))
      Case TypeOf st Is AlterTableAddTableElementStatement
        Dim a = CType(st, AlterTableAddTableElementStatement)
        Dim t = Table(db, a.SchemaObjectName)
        Dim tr = s.NewTranslator(vars)
        For Each cd In a.Definition.ColumnDefinitions
          If t.Col(cd.ColumnIdentifier.Value) IsNot Nothing Then
            Throw Fail($"Column names in each table must be unique. Column name '{cd.ColumnIdentifier.Value}' in table '{t.Name}' is specified more than once.", 2705)
          End If
          t.Columns.Add(ColumnOf(s, tr, t, cd))
          If Not t.Columns.Last().Nullable AndAlso t.Columns.Last().DefaultSql Is Nothing AndAlso Not t.Columns.Last().Identity AndAlso t.Columns.Last().Computed Is Nothing Then
            If CLng(db.Scalar($"SELECT count(*) FROM {Database.Q(t.Name)}")) > 0 Then
              t.Columns.RemoveAt(t.Columns.Count - 1)
              Throw Fail($"ALTER TABLE only allows columns to be added that can contain nulls, or have a DEFAULT definition specified, or the column being added is an identity or timestamp column, or alternatively if none of the previous conditions are satisfied the table must be empty to allow addition of this column. Column '{cd.ColumnIdentifier.Value}' cannot be added to non-empty table '{t.Name}' because it does not satisfy these conditions.", 4901)
            End If
          End If
        Next
        For Each tc In a.Definition.TableConstraints
          Constraint(s, t, tc)
        Next
        Build(s, t, True)
      Case TypeOf st Is AlterTableAlterColumnStatement
        Dim a = CType(st, AlterTableAlterColumnStatement)
        Dim t = Table(db, a.SchemaObjectName)
        Dim c = t.Col(a.ColumnIdentifier.Value)
        If c Is Nothing Then Throw Fail($"Cannot find the object ""{a.ColumnIdentifier.Value}"" because it does not exist or you do not have permissions.", 4902)
        If a.DataType IsNot Nothing Then c.Type = Translator.TypeOfRef(a.DataType)
        If a.AlterTableAlterColumnOption = AlterTableAlterColumnOption.Null Then c.Nullable = True
        If a.AlterTableAlterColumnOption = AlterTableAlterColumnOption.NotNull Then c.Nullable = False
        If a.AlterTableAlterColumnOption = AlterTableAlterColumnOption.NoOptionDefined AndAlso a.DataType IsNot Nothing Then c.Nullable = Not text.ToUpperInvariant().Contains("NOT NULL")
        Build(s, t, True)
      Case TypeOf st Is AlterTableDropTableElementStatement
        Dim a = CType(st, AlterTableDropTableElementStatement)
        Dim t = Table(db, a.SchemaObjectName)
        For Each el In a.AlterTableDropTableElements
          Dim nm = el.Name.Value
          If el.TableElementType = TableElementType.Column Then
            Dim c = t.Col(nm)
            If c Is Nothing Then
              If el.IsIfExists Then Continue For
              Throw Fail($"ALTER TABLE DROP COLUMN failed because column '{nm}' does not exist in table '{t.Name}'.", 4924)
            End If
            ' The column is removed even if a default, key or index uses it. SQL Server refuses to
            ' drop such a column until that object is dropped.
            t.Columns.Remove(c)
          Else
            Dim o = db.Objects.FirstOrDefault(Function(x) x.Name.Equals(nm, StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(x.Parent, t.Name, StringComparison.OrdinalIgnoreCase))
            If o Is Nothing Then
              If el.IsIfExists Then Continue For
              Throw Fail($"'{nm}' is not a constraint.", 3728)
            End If
            db.DropObject(o)
            If o.Kind = "D" Then
              Dim c = t.Col(o.Info)
              If c IsNot Nothing Then c.DefaultSql = Nothing
            End If
          End If
        Next
        Build(s, t, True)
      Case TypeOf st Is DropTableStatement
        Dim d = CType(st, DropTableStatement)
        For Each o In d.Objects
          Dim t = db.GetTable(o.BaseIdentifier.Value)
          If t Is Nothing OrElse t.Kind <> "U" Then
            If d.IsIfExists Then Continue For
            Throw Fail($"Cannot drop the table '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.", 3701)
          End If
          ' No foreign key check is made here. SQL Server refuses to drop a table that a FOREIGN
          ' KEY constraint references.
          db.Exec($"DROP TABLE {Database.Q(t.Name)}")
          db.DropMeta(t.Name)
        Next
      Case TypeOf st Is TruncateTableStatement
        Dim t = Table(db, CType(st, TruncateTableStatement).TableName)
        ' SQL Server refuses TRUNCATE TABLE on a table that a foreign key references. No such
        ' check is made here.
        db.Exec($"DELETE FROM {Database.Q(t.Name)}")
        For Each c In t.Columns.Where(Function(x) x.Identity)
          db.Exec("UPDATE __ident SET last=$1 WHERE tbl=$2", c.Seed - c.Incr, t.Name)
        Next
      Case TypeOf st Is ViewStatementBody
        Dim v = CType(st, ViewStatementBody)
        Dim name = v.SchemaObjectName.BaseIdentifier.Value
        Dim existing = db.GetTable(name)
        If TypeOf st Is CreateViewStatement AndAlso existing IsNot Nothing Then Throw Fail($"There is already an object named '{name}' in the database.", 2714)
        If TypeOf st Is AlterViewStatement AndAlso (existing Is Nothing OrElse existing.Kind <> "V") Then Throw Fail($"Invalid object name '{name}'.", 208)
        If existing IsNot Nothing AndAlso existing.Kind <> "V" Then Throw Fail($"There is already an object named '{name}' in the database.", 2714)
        Dim tr = s.NewTranslator(vars)
        Dim r = tr.Query(v.SelectStatement.QueryExpression, Nothing, v.SelectStatement.WithCtesAndXmlNamespaces)
        Dim names = If(v.Columns.Count > 0, v.Columns.Select(Function(c) c.Value).ToList(), r.Cols.Select(Function(c) c.Name).ToList())
        For i = 0 To names.Count - 1
          If names(i) = "" Then Throw Fail($"Create View or Function failed because no column name was specified for column {i + 1}.", 4511)
        Next
        If existing IsNot Nothing Then db.Exec($"DROP VIEW IF EXISTS {Database.Q(existing.Name)}") : db.DropMeta(existing.Name)
        db.Exec($"CREATE VIEW {Database.Q(name)} AS SELECT {String.Join(", ", r.Cols.Select(Function(c, i) $"{Database.Q(ColNames.SqlName(c))} AS {Database.Q(names(i))}"))} FROM ({r.Sql})")
        Dim meta As New TableMeta With {.Name = name, .Kind = "V", .SqlName = name, .Definition = text}
        For i = 0 To names.Count - 1
          meta.Columns.Add(New ColumnMeta With {.Name = names(i), .Type = If(r.Cols(i).Type.IsNull, SqlType.Int, r.Cols(i).Type)})
        Next
        db.SaveMeta(meta)
      Case TypeOf st Is DropViewStatement
        Dim d = CType(st, DropViewStatement)
        For Each o In d.Objects
          Dim t = db.GetTable(o.BaseIdentifier.Value)
          If t Is Nothing OrElse t.Kind <> "V" Then
            If d.IsIfExists Then Continue For
            Throw Fail($"Cannot drop the view '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.", 3701)
          End If
          db.Exec($"DROP VIEW {Database.Q(t.Name)}")
          db.DropMeta(t.Name)
        Next
      Case TypeOf st Is ProcedureStatementBody
        Dim p = CType(st, ProcedureStatementBody)
        Routine(db, p.ProcedureReference.Name.BaseIdentifier.Value, "P", text, TypeOf st Is CreateProcedureStatement, TypeOf st Is AlterProcedureStatement)
      Case TypeOf st Is FunctionStatementBody
        Dim f = CType(st, FunctionStatementBody)
        ' SQL Server also supports inline and multi-statement table-valued functions, which this
        ' stub rejects.
        If Not TypeOf f.ReturnType Is ScalarFunctionReturnType Then Throw Fail("The stand-in only keeps scalar functions: " & f.Name.BaseIdentifier.Value)
        Routine(db, f.Name.BaseIdentifier.Value, "FN", text, TypeOf st Is CreateFunctionStatement, TypeOf st Is AlterFunctionStatement)
      Case TypeOf st Is DropProcedureStatement, TypeOf st Is DropFunctionStatement
        Dim d = CType(st, DropObjectsStatement)
        Dim kind = If(TypeOf st Is DropProcedureStatement, "P", "FN")
        For Each o In d.Objects
          Dim x = db.GetObject(o.BaseIdentifier.Value, kind)
          If x Is Nothing Then
            If d.IsIfExists Then Continue For
            Throw Fail($"Cannot drop the {If(kind = "P", "procedure", "function")} '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.", 3701)
          End If
          db.DropObject(x)
        Next
      Case TypeOf st Is CreateIndexStatement
        Dim ci = CType(st, CreateIndexStatement)
        Dim t = Table(db, ci.OnName)
        If ci.Unique Then
          db.AddObject(New DbObject With {.Name = ci.Name.Value, .Kind = "UQ", .Parent = t.Name, .Info = String.Join(",", ci.Columns.Select(Function(c) c.Column.MultiPartIdentifier.Identifiers.Last().Value))})
          Build(s, t, True)
        Else
          db.AddObject(New DbObject With {.Name = ci.Name.Value, .Kind = "IX", .Parent = t.Name, .Info = String.Join(",", ci.Columns.Select(Function(c) c.Column.MultiPartIdentifier.Identifiers.Last().Value))})
        End If
      Case TypeOf st Is DropIndexStatement
        For Each c In CType(st, DropIndexStatement).DropIndexClauses
          Dim dc = TryCast(c, DropIndexClause)
          If dc Is Nothing Then Continue For
          Dim x = db.GetObject(dc.Index.Value, "IX", "UQ")
          ' A missing index is skipped silently here. SQL Server raises error 3701 unless IF
          ' EXISTS is given.
          If x IsNot Nothing Then db.DropObject(x)
        Next
      Case Else
        Return False
    End Select
    s.Done(0, 0, False)
    Return True
  End Function

  Private Sub Routine(db As Database, name As String, kind As String, text As String, isCreate As Boolean, isAlter As Boolean)
    Dim existing = db.GetObject(name, kind)
    ' Only objects of the same kind and tables are checked here. In SQL Server a procedure and a
    ' function cannot share a name either.
    If isCreate AndAlso (existing IsNot Nothing OrElse db.Tables.ContainsKey(name)) Then Throw Fail($"There is already an object named '{name}' in the database.", 2714)
    If isAlter AndAlso existing Is Nothing Then Throw Fail($"Invalid object name '{name}'.", 208)
    ' stored as CREATE so that it parses the same way later
    Dim def = System.Text.RegularExpressions.Regex.Replace(text, "^\s*(ALTER|CREATE\s+OR\s+ALTER)\b", "CREATE", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
    If existing IsNot Nothing Then db.DropObject(existing)
    db.AddObject(New DbObject With {.Name = name, .Kind = kind, .Definition = def})
  End Sub

  Private Function Table(db As Database, n As SchemaObjectName) As TableMeta
    Dim t = db.GetTable(n.BaseIdentifier.Value)
    If t Is Nothing OrElse t.Kind <> "U" Then Throw Fail($"Cannot find the object ""{n.BaseIdentifier.Value}"" because it does not exist or you do not have permissions.", 4902)
    Return t
  End Function

  Private Function ColumnOf(s As Session, tr As Translator, t As TableMeta, cd As ColumnDefinition) As ColumnMeta
    Dim c As New ColumnMeta With {.Name = cd.ColumnIdentifier.Value}
    If cd.ComputedColumnExpression IsNot Nothing Then
      c.Computed = s.TextOf(cd.ComputedColumnExpression)
      tr.BareColumns = t.Columns.Where(Function(x) x.Computed Is Nothing).Select(Function(x) New ColInfo(x.Name, x.Type)).ToList()
      c.Type = tr.Expr(cd.ComputedColumnExpression, New Scope()).Type
      If c.Type.IsNull Then c.Type = SqlType.Int
    Else
      c.Type = Translator.TypeOfRef(cd.DataType)
    End If
    If cd.IdentityOptions IsNot Nothing Then
      c.Identity = True : c.Nullable = False
      If cd.IdentityOptions.IdentitySeed IsNot Nothing Then c.Seed = CLng(s.Eval(cd.IdentityOptions.IdentitySeed, New Dictionary(Of String, Variable), SqlType.BigInt))
      If cd.IdentityOptions.IdentityIncrement IsNot Nothing Then c.Incr = CLng(s.Eval(cd.IdentityOptions.IdentityIncrement, New Dictionary(Of String, Variable), SqlType.BigInt))
    End If
    If cd.DefaultConstraint IsNot Nothing Then
      c.DefaultSql = s.TextOf(cd.DefaultConstraint.Expression)
      s.Db.AddObject(New DbObject With {.Name = If(cd.DefaultConstraint.ConstraintIdentifier?.Value, $"DF__{t.Name}__{c.Name}"), .Kind = "D", .Parent = t.Name, .Info = c.Name})
    End If
    For Each k In cd.Constraints
      Select Case True
        Case TypeOf k Is NullableConstraintDefinition : c.Nullable = CType(k, NullableConstraintDefinition).Nullable
        Case TypeOf k Is UniqueConstraintDefinition
          Dim u = CType(k, UniqueConstraintDefinition)
          If u.IsPrimaryKey Then c.Nullable = False
          s.Db.AddObject(New DbObject With {.Name = If(u.ConstraintIdentifier?.Value, $"{If(u.IsPrimaryKey, "PK", "UQ")}__{t.Name}"), .Kind = If(u.IsPrimaryKey, "PK", "UQ"), .Parent = t.Name, .Info = c.Name})
        Case TypeOf k Is ForeignKeyConstraintDefinition
          Dim f = CType(k, ForeignKeyConstraintDefinition)
          s.Db.AddObject(New DbObject With {.Name = If(f.ConstraintIdentifier?.Value, $"FK__{t.Name}__{c.Name}"), .Kind = "F", .Parent = t.Name, .Info = f.ReferenceTableName.BaseIdentifier.Value})
      End Select
    Next
    Return c
  End Function

  Private Sub Constraint(s As Session, t As TableMeta, tc As ConstraintDefinition)
    Dim name = tc.ConstraintIdentifier?.Value
    If name IsNot Nothing AndAlso s.Db.GetObject(name) IsNot Nothing Then
      Throw Fail($"There is already an object named '{name}' in the database. Could not create constraint or index. See previous errors.", 2714)
    End If
    Select Case True
      Case TypeOf tc Is UniqueConstraintDefinition
        Dim u = CType(tc, UniqueConstraintDefinition)
        Dim cols = u.Columns.Select(Function(c) c.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList()
        For Each cn In cols
          Dim c = t.Col(cn)
          If c Is Nothing Then Throw Fail($"Column name '{cn}' does not exist in the target table or view.", 1911)
          If u.IsPrimaryKey Then
            ' A nullable column is refused here only when it stores a NULL; otherwise it is made
            ' NOT NULL. In SQL Server, ALTER TABLE ADD PRIMARY KEY fails on any column declared
            ' nullable.
            If c.Nullable AndAlso Not c.Identity AndAlso CLng(s.Db.Scalar($"SELECT count(*) FROM {Database.Q(t.Name)} WHERE {Database.Q(c.Name)} IS NULL")) > 0 Then
              Throw Fail($"Cannot define PRIMARY KEY constraint on nullable column in table '{t.Name}'.", 8111)
            End If
            c.Nullable = False
          End If
        Next
        If u.IsPrimaryKey AndAlso s.Db.Objects.Any(Function(o) o.Kind = "PK" AndAlso String.Equals(o.Parent, t.Name, StringComparison.OrdinalIgnoreCase)) Then
          Throw Fail($"Table '{t.Name}' already has a primary key defined on it.", 1779)
        End If
        s.Db.AddObject(New DbObject With {.Name = If(name, $"{If(u.IsPrimaryKey, "PK", "UQ")}__{t.Name}"), .Kind = If(u.IsPrimaryKey, "PK", "UQ"), .Parent = t.Name, .Info = String.Join(",", cols)})
      Case TypeOf tc Is ForeignKeyConstraintDefinition
        Dim f = CType(tc, ForeignKeyConstraintDefinition)
        Dim rt = f.ReferenceTableName.BaseIdentifier.Value
        ' Only the existence of the referenced table is checked here. SQL Server also requires the
        ' referenced columns to form a primary key or unique constraint.
        If s.Db.GetTable(rt) Is Nothing Then Throw Fail($"Foreign key '{name}' references invalid table '{rt}'.", 1767)
        s.Db.AddObject(New DbObject With {.Name = If(name, $"FK__{t.Name}__{rt}"), .Kind = "F", .Parent = t.Name, .Info = rt})
      Case TypeOf tc Is DefaultConstraintDefinition
        Dim d = CType(tc, DefaultConstraintDefinition)
        Dim c = t.Col(d.Column.Value)
        If c Is Nothing Then Throw Fail($"Invalid column name '{d.Column.Value}'.", 207)
        c.DefaultSql = s.TextOf(d.Expression)
        s.Db.AddObject(New DbObject With {.Name = If(name, $"DF__{t.Name}__{c.Name}"), .Kind = "D", .Parent = t.Name, .Info = c.Name})
      Case TypeOf tc Is CheckConstraintDefinition
        ' The check expression is not kept, so rows are not tested against it. SQL Server rejects
        ' rows for which the CHECK condition is false.
        s.Db.AddObject(New DbObject With {.Name = If(name, $"CK__{t.Name}"), .Kind = "C", .Parent = t.Name})
    End Select
  End Sub

  Private Sub CreateTable(s As Session, ct As CreateTableStatement)
    Dim name = ct.SchemaObjectName.BaseIdentifier.Value
    If s.Db.ObjectExists(name) Then Throw Fail($"There is already an object named '{name}' in the database.", 2714)
    Dim t As New TableMeta With {.Name = name, .SqlName = name}
    Dim tr = s.NewTranslator(Nothing)
    For Each cd In ct.Definition.ColumnDefinitions
      If t.Col(cd.ColumnIdentifier.Value) IsNot Nothing Then
        Throw Fail($"Column names in each table must be unique. Column name '{cd.ColumnIdentifier.Value}' in table '{name}' is specified more than once.", 2705)
      End If
      t.Columns.Add(ColumnOf(s, tr, t, cd))
    Next
    For Each tc In ct.Definition.TableConstraints
      Constraint(s, t, tc)
    Next
    Build(s, t, False)
  End Sub

  ' Creates or rebuilds the SQLite table of t and saves its metadata.
  Public Sub Build(s As Session, t As TableMeta, rebuild As Boolean, Optional renames As Dictionary(Of String, String) = Nothing)
    Dim tr = s.NewTranslator(Nothing)
    Dim computed As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Dim defaults As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    tr.BareColumns = t.Columns.Where(Function(x) x.Computed Is Nothing).Select(Function(x) New ColInfo(x.Name, x.Type)).ToList()
    For Each c In t.Columns
      If c.Computed IsNot Nothing Then
        Dim errs As IList(Of ParseError) = Nothing
        Dim e = New TSql160Parser(True).ParseExpression(New IO.StringReader(c.Computed), errs)
        If errs.Count > 0 Then Throw Fail("The stand-in cannot read the computed column " & c.Computed)
        Dim x = tr.Expr(e, New Scope())
        c.Type = If(x.Type.IsNull, SqlType.Int, x.Type)
        computed(c.Name) = x.Sql
      ElseIf c.DefaultSql IsNot Nothing Then
        defaults(c.Name) = tr.DefaultExpr(c)
      End If
    Next
    s.Db.BuildTable(t, computed, defaults, rebuild, renames)
    s.Db.SaveMeta(t)
  End Sub

  Public Sub SelectInto(s As Session, tr As Translator, name As String, r As QueryResult, vars As Dictionary(Of String, Variable))
    If s.Db.ObjectExists(name) Then Throw Fail($"There is already an object named '{name}' in the database.", 2714)
    Dim t As New TableMeta With {.Name = name, .SqlName = name}
    For Each c In r.Cols
      If c.Name = "" Then Throw Fail("An object or column name is missing or empty.", 1038)
      t.Columns.Add(New ColumnMeta With {.Name = c.Name, .Type = If(c.Type.IsNull, SqlType.Int, c.Type)})
    Next
    Build(s, t, False)
    Using cmd = s.Command(tr, $"INSERT INTO {Database.Q(name)} SELECT {String.Join(", ", r.Cols.Select(Function(c) Database.Q(ColNames.SqlName(c))))} FROM ({r.Sql})", vars)
      s.Done(&HC3, cmd.ExecuteNonQuery(), True)
    End Using
  End Sub

  Public Sub Rename(s As Session, oldName As String, newName As String, kind As String)
    Dim db = s.Db
    If kind IsNot Nothing AndAlso kind.Equals("COLUMN", StringComparison.OrdinalIgnoreCase) Then
      Dim parts = oldName.Split("."c).Select(Function(p) p.Trim("["c, "]"c)).ToArray()
      Dim t = db.GetTable(parts(parts.Length - 2))
      If t Is Nothing Then Throw Fail($"Either the parameter @objname is ambiguous or the claimed @objtype (COLUMN) is wrong.", 15248)
      Dim c = t.Col(parts.Last())
      If c Is Nothing Then Throw Fail($"Either the parameter @objname is ambiguous or the claimed @objtype (COLUMN) is wrong.", 15248)
      Dim renames As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {{newName, c.Name}}
      c.Name = newName
      Build(s, t, True, renames)
    Else
      Dim name = Translator.ObjName(oldName)
      Dim t = db.GetTable(name)
      If t Is Nothing Then Throw Fail($"Either the parameter @objname is ambiguous or the claimed @objtype (OBJECT) is wrong.", 15248)
      If t.Kind = "U" Then db.Exec($"ALTER TABLE {Database.Q(t.Name)} RENAME TO {Database.Q(newName)}")
      db.Exec("UPDATE __objects SET name=$1 WHERE name=$2 AND kind IN ('U','V')", newName, t.Name)
      db.Exec("UPDATE __objects SET parent=$1 WHERE parent=$2", newName, t.Name)
      db.Exec("UPDATE __columns SET tbl=$1 WHERE tbl=$2", newName, t.Name)
      db.Exec("UPDATE __ident SET tbl=$1 WHERE tbl=$2", newName, t.Name)
      db.Tables.Remove(t.Name)
      For Each o In db.Objects.Where(Function(x) String.Equals(x.Parent, t.Name, StringComparison.OrdinalIgnoreCase))
        o.Parent = newName
      Next
      t.Name = newName : t.SqlName = newName
      db.Tables(newName) = t
      If t.Columns.Any(Function(c) c.Identity) Then Build(s, t, True)
    End If
    s.Info("Caution: Changing any part of an object name could break scripts and stored procedures.")
  End Sub
End Module
