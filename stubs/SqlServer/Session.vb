' Stand-in for Microsoft SQL Server, written for this program: one connection's session. Splits a
' batch on GO lines, parses it with ScriptDom, runs each statement (control flow, variables,
' procedures and database commands here; queries and DML through the Translator on SQLite) and
' writes the answer tokens.
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class Variable
  Public Type As SqlType
  Public Value As Object
End Class

Public Class ReturnSignal
  Inherits Exception
End Class

Public Class Session
  Public Db As Database
  Private ReadOnly _loginDb As Database
  Private ReadOnly _spid As Integer
  Public NoCount As Boolean
  Private _tw As TokenWriter
  Private _text As String

  Public Sub New(db As Database, spid As Integer)
    Me.Db = db : _loginDb = db : _spid = spid
  End Sub

  Public Sub Reset()
    Dim again = Storage.Open(_loginDb.Name)
    If again IsNot Nothing Then Db = again
    NoCount = False
  End Sub

  Private Sub Log(msg As String)
    TdsServer.Log($"[{_spid}] {msg}")
  End Sub

  Public Shared Function SplitGo(text As String) As List(Of String)
    ' The batch is split on GO lines and any repeat count after GO is dropped, so "GO 3" runs the
    ' part once; SQL Server itself does not accept GO, which only client tools handle.
    Return Regex.Split(text, "^[ \t]*GO[ \t]*(?:\d+)?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase).Where(Function(p) p.Trim() <> "").ToList()
  End Function

  ' Runs a batch; writes results, DONE tokens and errors; the last token closes the answer.
  Public Sub ExecuteBatch(text As String, tw As TokenWriter, params As Dictionary(Of String, Variable))
    _tw = tw
    Try
      If Db.Closed Then
        Dim again = Storage.Open(Db.Name)
        If again Is Nothing Then Throw New SqlError($"Database '{Db.Name}' does not exist. Make sure that the name is entered correctly.", 911)
        Db = again
      End If
      For Each part In SplitGo(text)
        _text = part
        Dim errs As IList(Of ParseError) = Nothing
        Dim script = CType(New TSql160Parser(True).Parse(New IO.StringReader(part), errs), TSqlScript)
        If errs.Count > 0 Then
          Dim e = errs(0)
          Throw New SqlError($"{e.Message} (line {e.Line}, column {e.Column})", 102, 15)
        End If
        Dim vars = If(params, New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase))
        For Each b In script.Batches
          For Each st In b.Statements
            Run(st, vars)
          Next
        Next
      Next
      Finish(False)
    Catch ex As ReturnSignal
      Finish(False)
    Catch ex As Exception
      ReportError(ex)
    End Try
  End Sub

  Public Sub ExecuteProcedure(name As String, args As Dictionary(Of String, Variable), tw As TokenWriter)
    _tw = tw
    _text = "EXEC " & name
    Try
      CallProcedure(name, args.Select(Function(kv) (kv.Key, kv.Value)).ToList())
      Finish(False)
    Catch ex As Exception
      ReportError(ex)
    End Try
  End Sub

  Private Sub ReportError(ex As Exception)
    Dim msg As String, num = 50000, sev As Byte = 16
    Select Case True
      Case TypeOf ex Is SqlError
        Dim se = CType(ex, SqlError) : msg = se.Message : num = se.Number : sev = se.Severity
      Case TypeOf ex Is SqliteException
        msg = ex.Message
        Dim inner = TryCast(ex.InnerException, SqlError)
        If inner IsNot Nothing Then
          msg = inner.Message : num = inner.Number
        ElseIf Regex.IsMatch(msg, "SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline) AndAlso Not msg.Contains("no such") AndAlso Not msg.Contains("syntax error") Then
          msg = Regex.Match(msg, "SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline).Groups(1).Value
          Dim m = Regex.Match(msg, "^(Conversion failed|Error converting|Divide by zero|Arithmetic overflow)")
          If msg.StartsWith("Divide by zero") Then num = 8134
          If msg.StartsWith("Conversion failed when converting date") Then num = 241 Else If msg.StartsWith("Conversion failed") Then num = 245
          If msg.StartsWith("Error converting") Then num = 8114
          If Not m.Success AndAlso msg.Contains("UNIQUE constraint failed") Then msg = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & msg & ")" : num = 2627 : sev = 14
          If Not m.Success AndAlso msg.Contains("NOT NULL constraint failed") Then msg = "Cannot insert the value NULL into a column that does not allow nulls. (" & msg & ")" : num = 515
        ElseIf msg.Contains("UNIQUE constraint failed") Then
          msg = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & msg & ")" : num = 2627 : sev = 14
        ElseIf msg.Contains("NOT NULL constraint failed") Then
          msg = "Cannot insert the value NULL into a column that does not allow nulls. (" & msg & ")" : num = 515
        Else
          msg = "The stand-in's SQLite failed: " & msg
        End If
      Case Else
        msg = "The stand-in failed: " & ex.Message
        Log(ex.ToString())
    End Select
    Log($"ERROR {num}: {msg}{Environment.NewLine}    in: {Shorten(_text)}")
    _tw.Message(True, num, sev, msg)
    Finish(True)
  End Sub

  Private Shared Function Shorten(s As String) As String
    s = If(s, "").Trim()
    Return If(s.Length > 2000, s.Substring(0, 2000) & " …", s)
  End Function

  Private Sub Finish(isError As Boolean)
    If _tw.InProc Then
      ' The return status sent after a procedure call is 0 on success even when the procedure ran
      ' RETURN with a value, unlike SQL Server, which sends that value.
      _tw.W.Write(CByte(&H79)) : _tw.W.Write(If(isError, -6, 0))
      _tw.Done(If(isError, CUShort(2), CUShort(0)), 0, 0, &HFE)
    Else
      _tw.Done(If(isError, CUShort(2), CUShort(0)), 0, 0)
    End If
  End Sub

  Private Sub DoneCount(cmd As UShort, n As Long)
    _tw.Done(If(NoCount, CUShort(1), CUShort(&H11)), cmd, n)
  End Sub

  Public Function TextOf(f As TSqlFragment) As String
    If f.StartOffset >= 0 AndAlso f.StartOffset + f.FragmentLength <= _text.Length Then Return _text.Substring(f.StartOffset, f.FragmentLength)
    Return String.Join("", Enumerable.Range(f.FirstTokenIndex, f.LastTokenIndex - f.FirstTokenIndex + 1).Select(Function(i) f.ScriptTokenStream(i).Text))
  End Function

  ' ------------------------------------------------------------------ statements
  Private Sub Run(st As TSqlStatement, vars As Dictionary(Of String, Variable))
    Select Case True
      Case TypeOf st Is SelectStatement : RunSelect(CType(st, SelectStatement), vars)
      Case TypeOf st Is InsertStatement : RunDml(Function(t) t.Insert(CType(st, InsertStatement)), vars, &HC3)
      Case TypeOf st Is UpdateStatement : RunDml(Function(t) t.Update(CType(st, UpdateStatement)), vars, &HC5)
      Case TypeOf st Is DeleteStatement : RunDml(Function(t) t.Delete(CType(st, DeleteStatement)), vars, &HC4)
      Case TypeOf st Is IfStatement
        Dim i = CType(st, IfStatement)
        If Test(i.Predicate, vars) Then
          Run(i.ThenStatement, vars)
        ElseIf i.ElseStatement IsNot Nothing Then
          Run(i.ElseStatement, vars)
        End If
      Case TypeOf st Is WhileStatement
        Dim w = CType(st, WhileStatement)
        Dim guard = 0
        While Test(w.Predicate, vars)
          guard += 1
          ' SQL Server places no limit on WHILE turns; this one fails the statement once a loop
          ' passes a million.
          If guard > 1000000 Then Throw New SqlError("The stand-in stopped a WHILE loop after 1,000,000 turns.")
          Try
            Run(w.Statement, vars)
          Catch ex As BreakSignal
            Exit While
          Catch ex As ContinueSignal
          End Try
        End While
      Case TypeOf st Is BreakStatement : Throw New BreakSignal()
      Case TypeOf st Is ContinueStatement : Throw New ContinueSignal()
      Case TypeOf st Is BeginEndBlockStatement
        For Each s In CType(st, BeginEndBlockStatement).StatementList.Statements
          Run(s, vars)
        Next
      Case TypeOf st Is TryCatchStatement
        Dim tc = CType(st, TryCatchStatement)
        Try
          For Each s In tc.TryStatements.Statements : Run(s, vars) : Next
        Catch ex As Exception When TypeOf ex Is SqlError OrElse TypeOf ex Is SqliteException
          For Each s In tc.CatchStatements.Statements : Run(s, vars) : Next
        End Try
      Case TypeOf st Is DeclareVariableStatement
        For Each d In CType(st, DeclareVariableStatement).Declarations
          Dim t = Translator.TypeOfRef(d.DataType)
          Dim v As New Variable With {.Type = t}
          vars(d.VariableName.Value) = v
          If d.Value IsNot Nothing Then v.Value = Eval(d.Value, vars, t)
        Next
      Case TypeOf st Is SetVariableStatement
        Dim s = CType(st, SetVariableStatement)
        Dim v As Variable = Nothing
        If Not vars.TryGetValue(s.Variable.Name, v) Then Throw New SqlError($"Must declare the scalar variable ""{s.Variable.Name}"".", 137)
        If s.Expression Is Nothing Then Throw New SqlError("The stand-in cannot run this SET form.")
        Dim nv = Eval(s.Expression, vars, v.Type)
        If s.AssignmentKind = AssignmentKind.AddEquals Then
          nv = If(v.Type.IsString, CObj(CStr(v.Value) & CStr(nv)), CObj(ToDouble(v.Value) + ToDouble(nv)))
          nv = Conv.ConvertValue(nv, v.Type)
        End If
        v.Value = nv
      Case TypeOf st Is ReturnStatement : Throw New ReturnSignal()
      Case TypeOf st Is PrintStatement
        Dim v = Eval(CType(st, PrintStatement).Expression, vars, SqlType.NVarChar(-1))
        _tw.Message(False, 0, 0, If(CStr(v), ""))
      Case TypeOf st Is PredicateSetStatement
        Dim p = CType(st, PredicateSetStatement)
        If (p.Options And SetOptions.NoCount) <> 0 Then NoCount = p.IsOn
      ' These statements are accepted without effect, unlike SQL Server: BEGIN TRANSACTION, COMMIT
      ' and ROLLBACK open or undo nothing, SET ROWCOUNT limits no rows, and GRANT gives no
      ' permission.
      Case TypeOf st Is SetCommandStatement, TypeOf st Is SetTransactionIsolationLevelStatement, TypeOf st Is SetIdentityInsertStatement,
           TypeOf st Is SetRowCountStatement, TypeOf st Is SetStatisticsStatement, TypeOf st Is SetOffsetsStatement, TypeOf st Is SetErrorLevelStatement,
           TypeOf st Is BeginTransactionStatement, TypeOf st Is CommitTransactionStatement, TypeOf st Is RollbackTransactionStatement,
           TypeOf st Is SaveTransactionStatement, TypeOf st Is CheckpointStatement, TypeOf st Is DbccStatement, TypeOf st Is AlterDatabaseSetStatement,
           TypeOf st Is CreateStatisticsStatement, TypeOf st Is UpdateStatisticsStatement, TypeOf st Is AlterIndexStatement,
           TypeOf st Is AlterTableConstraintModificationStatement, TypeOf st Is GrantStatement
        ' nothing to do on SQLite
      Case TypeOf st Is UseStatement
        Dim name = CType(st, UseStatement).DatabaseName.Value
        Dim db = Storage.Open(name)
        If db Is Nothing Then Throw New SqlError($"Database '{name}' does not exist. Make sure that the name is entered correctly.", 911)
        Dim old = Me.Db.Name
        Me.Db = db
        _tw.EnvChange(1, db.Name, old)
        _tw.Message(False, 5701, 0, $"Changed database context to '{db.Name}'.")
      Case TypeOf st Is CreateDatabaseStatement
        Storage.Create(CType(st, CreateDatabaseStatement).DatabaseName.Value)
        Log($"created database {CType(st, CreateDatabaseStatement).DatabaseName.Value}")
      Case TypeOf st Is DropDatabaseStatement
        Dim d = CType(st, DropDatabaseStatement)
        For Each n In d.Databases
          If d.IsIfExists AndAlso Storage.FileOf(n.Value) Is Nothing Then Continue For
          If Db.Name.Equals(n.Value, StringComparison.OrdinalIgnoreCase) Then Throw New SqlError($"Cannot drop database ""{n.Value}"" because it is currently in use.", 3702)
          Storage.Drop(n.Value)
          Log($"dropped database {n.Value}")
        Next
      Case TypeOf st Is BackupDatabaseStatement
        Dim b = CType(st, BackupDatabaseStatement)
        Storage.Backup(NameText(b.DatabaseName, vars), DevicePath(b.Devices, vars))
      Case TypeOf st Is RestoreStatement
        RunRestore(CType(st, RestoreStatement), vars)
      Case TypeOf st Is ExecuteStatement : RunExecute(CType(st, ExecuteStatement), vars)
      Case Else
        SyncLock Db.Lock
          ' DDL runs in a savepoint: on failure the file and the metadata go back as they were
          Db.Exec("SAVEPOINT ddl")
          Dim ok As Boolean
          Try
            ok = Ddl.Run(Me, st, TextOf(st), vars)
            Db.Exec("RELEASE ddl")
          Catch
            Db.Exec("ROLLBACK TO ddl")
            Db.Exec("RELEASE ddl")
            Db.Reload()
            Throw
          End Try
          If Not ok Then
            Throw New SqlError("The stand-in cannot run this statement (" & st.GetType().Name & "): " & Shorten(TextOf(st)))
          End If
        End SyncLock
    End Select
  End Sub

  Private Class BreakSignal
    Inherits Exception
  End Class
  Private Class ContinueSignal
    Inherits Exception
  End Class

  Private Function NameText(v As IdentifierOrValueExpression, vars As Dictionary(Of String, Variable)) As String
    If v.Identifier IsNot Nothing Then Return v.Identifier.Value
    Return CStr(Eval(v.ValueExpression, vars, SqlType.NVarChar(128)))
  End Function

  Private Function DevicePath(devs As IList(Of DeviceInfo), vars As Dictionary(Of String, Variable)) As String
    If devs.Count = 0 Then Throw New SqlError("The stand-in needs TO/FROM DISK = 'path'.")
    ' Only the first TO or FROM DISK device is used and any others are ignored, whereas SQL Server
    ' spreads a backup across every listed device.
    Return CStr(Eval(devs(0).PhysicalDevice, vars, SqlType.NVarChar(-1)))
  End Function

  Private Sub RunRestore(r As RestoreStatement, vars As Dictionary(Of String, Variable))
    Dim path = DevicePath(r.Devices, vars)
    Select Case r.Kind
      Case RestoreStatementKind.Database
        Dim name = NameText(r.DatabaseName, vars)
        If Db.Name.Equals(name, StringComparison.OrdinalIgnoreCase) Then Throw New SqlError("Exclusive access could not be obtained because the database is in use.", 3101)
        Storage.Restore(name, path)
      Case RestoreStatementKind.FileListOnly, RestoreStatementKind.HeaderOnly, RestoreStatementKind.VerifyOnly
        Dim f = Storage.MapPath(path)
        If Not IO.File.Exists(f) Then Throw New SqlError($"Cannot open backup device '{path}'. Operating system error 2(The system cannot find the file specified.).", 3201)
        If r.Kind = RestoreStatementKind.VerifyOnly Then Return
        ' RESTORE FILELISTONLY answers with these three columns and HEADERONLY with two, far fewer
        ' than SQL Server returns; the database name given is taken from the backup file's name.
        Dim cols As New List(Of ColInfo) From {New ColInfo("LogicalName", SqlType.NVarChar(128)), New ColInfo("PhysicalName", SqlType.NVarChar(260)), New ColInfo("Type", New SqlType("char", 1))}
        If r.Kind = RestoreStatementKind.HeaderOnly Then cols = New List(Of ColInfo) From {New ColInfo("DatabaseName", SqlType.NVarChar(128)), New ColInfo("BackupFinishDate", SqlType.DateTime)}
        _tw.ColMetadata(cols)
        Dim dbn = IO.Path.GetFileNameWithoutExtension(f)
        If r.Kind = RestoreStatementKind.HeaderOnly Then
          _tw.Row(cols, {dbn, DateText(IO.File.GetLastWriteTime(f))})
        Else
          _tw.Row(cols, {dbn, f, "D"})
        End If
        DoneCount(&HC1, 1)
      Case Else
        Throw New SqlError("The stand-in cannot run this RESTORE form.")
    End Select
  End Sub

  Public Function NewTranslator(vars As Dictionary(Of String, Variable)) As Translator
    Return New Translator(Db, vars)
  End Function

  Public Function Command(t As Translator, sql As String, vars As Dictionary(Of String, Variable)) As SqliteCommand
    Dim c = Db.Conn.CreateCommand()
    c.CommandText = sql
    For Each n In t.UsedVars
      c.Parameters.AddWithValue(n, If(vars(n).Value, DBNull.Value))
    Next
    If t.UsesDatabases Then SystemViews.RefreshDatabases(Db)
    Return c
  End Function

  ' Evaluates a scalar expression (SELECT expr) and converts it to t.
  Public Function Eval(e As ScalarExpression, vars As Dictionary(Of String, Variable), t As SqlType) As Object
    SyncLock Db.Lock
      Dim tr = NewTranslator(vars)
      Dim x = tr.Expr(e, New Scope())
      If t IsNot Nothing Then x = tr.ConvertTo(x, t)
      If x.IsLit Then Return x.Lit
      Using c = Command(tr, "SELECT " & x.Sql, vars)
        Dim v = c.ExecuteScalar()
        Return If(v Is DBNull.Value, Nothing, v)
      End Using
    End SyncLock
  End Function

  Private Function Test(b As BooleanExpression, vars As Dictionary(Of String, Variable)) As Boolean
    SyncLock Db.Lock
      Dim tr = NewTranslator(vars)
      Dim cond = tr.Bool(b, New Scope())
      Using c = Command(tr, $"SELECT CASE WHEN {cond} THEN 1 ELSE 0 END", vars)
        Return CLng(c.ExecuteScalar()) = 1
      End Using
    End SyncLock
  End Function

  Private Sub RunDml(make As Func(Of Translator, String), vars As Dictionary(Of String, Variable), cmd As UShort)
    SyncLock Db.Lock
      Dim tr = NewTranslator(vars)
      Using c = Command(tr, make(tr), vars)
        DoneCount(cmd, c.ExecuteNonQuery())
      End Using
    End SyncLock
  End Sub

  Private Sub RunSelect(s As SelectStatement, vars As Dictionary(Of String, Variable))
    SyncLock Db.Lock
      Dim tr = NewTranslator(vars)
      Dim r = tr.Query(s.QueryExpression, Nothing, s.WithCtesAndXmlNamespaces)
      Dim spec = TryCast(s.QueryExpression, QuerySpecification)
      Dim setVars = spec IsNot Nothing AndAlso spec.SelectElements.Any(Function(e) TypeOf e Is SelectSetVariable)
      If s.Into IsNot Nothing Then
        Ddl.SelectInto(Me, tr, s.Into.BaseIdentifier.Value, r, vars)
        Return
      End If
      Using c = Command(tr, r.Sql, vars)
        Using rd = c.ExecuteReader()
          Dim rows As New List(Of Object())
          While rd.Read()
            Dim vals(rd.FieldCount - 1) As Object
            rd.GetValues(vals)
            For i = 0 To vals.Length - 1
              If vals(i) Is DBNull.Value Then vals(i) = Nothing
            Next
            rows.Add(vals)
          End While
          If setVars Then
            If rows.Count > 0 Then
              Dim last = rows.Last()
              For i = 0 To spec.SelectElements.Count - 1
                Dim sv = CType(spec.SelectElements(i), SelectSetVariable)
                Dim v As Variable = Nothing
                If Not vars.TryGetValue(sv.Variable.Name, v) Then Throw New SqlError($"Must declare the scalar variable ""{sv.Variable.Name}"".", 137)
                v.Value = Conv.ConvertValue(last(i), v.Type, r.Cols(i).Type)
              Next
            End If
            Return
          End If
          Dim cols = r.Cols.Select(Function(col, i) New ColInfo(col.Name, Decide(col.Type, rows, i))).ToList()
          ' the rows are encoded apart first, so that a value that cannot be sent fails the statement cleanly
          Dim part As New TokenWriter()
          part.ColMetadata(cols)
          For Each row In rows
            part.Row(cols, row)
          Next
          _tw.W.Write(part.TakeBytes())
          DoneCount(&HC1, rows.Count)
        End Using
      End Using
    End SyncLock
  End Sub

  ' The type of a column whose SQL Server type is not known from the query: from its values.
  Private Shared Function Decide(t As SqlType, rows As List(Of Object()), i As Integer) As SqlType
    If Not t.IsNull Then Return t
    Dim vals = rows.Select(Function(r) r(i)).Where(Function(v) v IsNot Nothing).ToList()
    If vals.Count = 0 Then Return SqlType.Int
    If vals.All(Function(v) TypeOf v Is Long) Then Return If(vals.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), SqlType.Int, SqlType.BigInt)
    If vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then Return SqlType.Float
    If vals.All(Function(v) TypeOf v Is Byte()) Then Return New SqlType("varbinary", -1)
    Return SqlType.NVarChar(-1)
  End Function

  ' ------------------------------------------------------------------ EXEC
  Private Sub RunExecute(s As ExecuteStatement, vars As Dictionary(Of String, Variable))
    Dim ent = s.ExecuteSpecification.ExecutableEntity
    If TypeOf ent Is ExecutableStringList Then
      Dim sl = CType(ent, ExecutableStringList)
      Dim sql = String.Join("", sl.Strings.Select(Function(x) CStr(Eval(x, vars, SqlType.NVarChar(-1)))))
      RunNested(sql, Nothing)
      Return
    End If
    Dim pr = CType(ent, ExecutableProcedureReference)
    Dim name = pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value
    Dim args As New List(Of (String, Variable))
    For Each p In pr.Parameters
      Dim pv As Object
      Dim pt As SqlType
      If TypeOf p.ParameterValue Is VariableReference AndAlso vars.ContainsKey(CType(p.ParameterValue, VariableReference).Name) Then
        Dim v = vars(CType(p.ParameterValue, VariableReference).Name)
        pv = v.Value : pt = v.Type
      ElseIf TypeOf p.ParameterValue Is ColumnReferenceExpression Then
        pv = CType(p.ParameterValue, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value : pt = SqlType.NVarChar(128)
      Else
        Dim tr = NewTranslator(vars)
        Dim x As Ex
        SyncLock Db.Lock
          x = tr.Expr(p.ParameterValue, New Scope())
        End SyncLock
        pt = x.Type
        pv = Eval(p.ParameterValue, vars, Nothing)
      End If
      ' Each argument becomes a new Variable, so a procedure parameter marked OUTPUT never writes
      ' its value back to the caller's variable, unlike SQL Server.
      args.Add((If(p.Variable?.Name, ""), New Variable With {.Type = pt, .Value = pv}))
    Next
    CallProcedure(name, args)
  End Sub

  Private Sub RunNested(sql As String, vars As Dictionary(Of String, Variable))
    Dim errs As IList(Of ParseError) = Nothing
    Dim saved = _text
    _text = sql
    Try
      Dim script = CType(New TSql160Parser(True).Parse(New IO.StringReader(sql), errs), TSqlScript)
      If errs.Count > 0 Then Throw New SqlError($"{errs(0).Message} (line {errs(0).Line}, column {errs(0).Column})", 102, 15)
      Dim v = If(vars, New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase))
      For Each b In script.Batches
        For Each st In b.Statements
          Run(st, v)
        Next
      Next
    Catch ex As ReturnSignal
    Finally
      _text = saved
    End Try
  End Sub

  Private Sub CallProcedure(name As String, args As List(Of (Name As String, Var As Variable)))
    Select Case name.ToLowerInvariant()
      Case "sp_executesql"
        If args.Count = 0 Then Throw New SqlError("Procedure expects parameter '@statement'.", 201)
        Dim vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
        ' The parameter definition string in the second argument is not read; each bound variable
        ' takes the type of the value passed, not the type declared there as SQL Server would use.
        For i = 2 To args.Count - 1
          vars(args(i).Name) = args(i).Var
        Next
        RunNested(CStr(args(0).Var.Value), vars)
        Return
      Case "sp_databases"
        Dim cols As New List(Of ColInfo) From {New ColInfo("DATABASE_NAME", SqlType.NVarChar(128)), New ColInfo("DATABASE_SIZE", SqlType.Int), New ColInfo("REMARKS", SqlType.VarChar(254))}
        _tw.ColMetadata(cols)
        Dim names = Storage.Names()
        For Each n In names
          Dim f = Storage.FileOf(n)
          _tw.Row(cols, {n, If(f Is Nothing, 8192, New IO.FileInfo(f).Length \ 1024), Nothing})
        Next
        DoneCount(&HC1, names.Count)
        Return
      Case "sp_rename"
        SyncLock Db.Lock
          Ddl.Rename(Me, CStr(args(0).Var.Value), CStr(args(1).Var.Value), If(args.Count > 2, CStr(args(2).Var.Value), Nothing))
        End SyncLock
        Return
      ' These system procedures return no rows and change nothing here, whereas in SQL Server they
      ' report server state or create logins, users and role memberships.
      Case "sp_helpdb", "sp_who", "sp_who2", "sp_configure", "sp_addlogin", "sp_adduser", "sp_grantdbaccess", "sp_addrolemember", "sp_changedbowner", "sp_dboption"
        Log($"EXEC {name} accepted and ignored")
        Return
    End Select
    Dim po = Db.GetObject(name, "P")
    If po Is Nothing Then Throw New SqlError($"Could not find stored procedure '{name}'.", 2812)
    Dim def = Routines.ParseProcedure(po.Definition)
    Dim pvars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
    For i = 0 To def.Parameters.Count - 1
      Dim p = def.Parameters(i)
      Dim pt = Translator.TypeOfRef(p.DataType)
      Dim v As New Variable With {.Type = pt}
      Dim given = args.FirstOrDefault(Function(a) a.Name.Equals(p.VariableName.Value, StringComparison.OrdinalIgnoreCase))
      If given.Var Is Nothing AndAlso i < args.Count AndAlso args(i).Name = "" Then given = args(i)
      If given.Var IsNot Nothing Then
        v.Value = Conv.ConvertValue(given.Var.Value, pt, given.Var.Type)
      ElseIf p.Value IsNot Nothing Then
        v.Value = Eval(p.Value, pvars, pt)
      Else
        Throw New SqlError($"Procedure or function '{name}' expects parameter '{p.VariableName.Value}', which was not supplied.", 201)
      End If
      pvars(p.VariableName.Value) = v
    Next
    Dim saved = _text
    _text = po.Definition
    Try
      For Each st In def.StatementList.Statements
        Run(st, pvars)
      Next
    Catch ex As ReturnSignal
    Finally
      _text = saved
    End Try
  End Sub

  Public Sub Info(msg As String)
    _tw.Message(False, 0, 0, msg)
  End Sub

  Public Sub Done(cmd As UShort, n As Long, counted As Boolean)
    If counted Then DoneCount(cmd, n) Else _tw.Done(1, cmd, 0)
  End Sub
End Class
