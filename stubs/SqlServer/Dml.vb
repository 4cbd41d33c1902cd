' Stand-in for Microsoft SQL Server, written for this program: INSERT, UPDATE and DELETE turned
' into SQLite, with values converted to the declared SQL Server types of their target columns.
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Partial Public Class Translator
  Private Function TargetTable(t As TableReference) As (Meta As TableMeta, Written As String)
    Dim n = TryCast(t, NamedTableReference)
    If n Is Nothing Then Throw Fail("The stand-in can only change named tables.")
    Dim name = n.SchemaObject.BaseIdentifier.Value
    Dim meta = Db.GetTable(name)
    If meta Is Nothing Then Throw Fail($"Invalid object name '{String.Join(".", n.SchemaObject.Identifiers.Select(Function(i) i.Value))}'.", 208)
    ' Any object whose kind is not "U" is rejected here, unlike SQL Server, which can insert into,
    ' update and delete from an updatable view.
    If meta.Kind <> "U" Then Throw Fail($"The stand-in cannot change the view '{name}'.")
    Return (meta, If(n.Alias?.Value, name))
  End Function

  Private Function CteScope(ctes As WithCtesAndXmlNamespaces, ByRef prefix As String) As Scope
    Dim sc As New Scope()
    prefix = ""
    If ctes Is Nothing OrElse ctes.CommonTableExpressions.Count = 0 Then Return sc
    sc.Ctes = New Dictionary(Of String, List(Of ColInfo))(StringComparer.OrdinalIgnoreCase)
    Dim parts As New List(Of String)
    For Each cte In ctes.CommonTableExpressions
      Dim r = Query(cte.QueryExpression, sc)
      Dim cols = If(cte.Columns.Count > 0, cte.Columns.Select(Function(c, i) New ColInfo(c.Value, r.Cols(i).Type)).ToList(),
                    r.Cols.Select(Function(c) New ColInfo(c.Name, c.Type)).ToList())
      sc.Ctes(cte.ExpressionName.Value) = cols
      parts.Add($"{Q(cte.ExpressionName.Value)} AS (SELECT {String.Join(", ", cols.Select(Function(c, i) $"{Q(ColNames.SqlName(r.Cols(i)))} AS {Q(c.Name)}"))} FROM ({r.Sql}))")
    Next
    prefix = "WITH " & String.Join(", ", parts) & " "
    Return sc
  End Function

  Public Function Insert(s As InsertStatement) As String
    ' An OUTPUT clause is never read here, nor in Update or Delete, so the translated statement
    ' returns no changed rows, whereas SQL Server returns them or stores them in the OUTPUT INTO
    ' table.
    Dim spec = s.InsertSpecification
    Dim prefix As String = Nothing
    Dim sc = CteScope(s.WithCtesAndXmlNamespaces, prefix)
    Dim tgt = TargetTable(spec.Target)
    Dim meta = tgt.Meta
    Dim cols As List(Of ColumnMeta)
    If spec.Columns.Count > 0 Then
      cols = New List(Of ColumnMeta)
      For Each c In spec.Columns
        Dim nm = c.MultiPartIdentifier.Identifiers.Last().Value
        Dim cm = meta.Col(nm)
        If cm Is Nothing Then Throw Fail($"Invalid column name '{nm}'.", 207)
        If cm.Computed IsNot Nothing Then Throw Fail($"The column ""{cm.Name}"" cannot be modified because it is either a computed column or is the result of a UNION operator.", 271)
        cols.Add(cm)
      Next
    Else
      cols = meta.Columns.Where(Function(c) Not c.Identity AndAlso c.Computed Is Nothing).ToList()
    End If
    Dim head = $"{prefix}INSERT INTO {Q(meta.Name)} ({String.Join(", ", cols.Select(Function(c) Q(c.Name)))}) "
    Select Case True
      Case TypeOf spec.InsertSource Is ValuesInsertSource AndAlso CType(spec.InsertSource, ValuesInsertSource).IsDefaultValues
        Return $"{prefix}INSERT INTO {Q(meta.Name)} DEFAULT VALUES"
      Case TypeOf spec.InsertSource Is ValuesInsertSource
        Dim rows As New List(Of String)
        For Each rv In CType(spec.InsertSource, ValuesInsertSource).RowValues
          If rv.ColumnValues.Count <> cols.Count AndAlso spec.Columns.Count = 0 Then Throw Fail("Column name or number of supplied values does not match table definition.", 213)
          If rv.ColumnValues.Count <> cols.Count Then
            Throw Fail(If(rv.ColumnValues.Count > cols.Count, "There are more columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.",
                          "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.").Replace("more columns", If(rv.ColumnValues.Count > cols.Count, "fewer columns", "more columns")), 110)
          End If
          Dim vals As New List(Of String)
          For i = 0 To cols.Count - 1
            If TypeOf rv.ColumnValues(i) Is DefaultLiteral Then
              vals.Add(DefaultOf(cols(i)))
            Else
              vals.Add(Assign(Expr(rv.ColumnValues(i), sc), cols(i), meta).Sql)
            End If
          Next
          rows.Add("(" & String.Join(", ", vals) & ")")
        Next
        If cols.Count = 0 Then Return $"{prefix}INSERT INTO {Q(meta.Name)} DEFAULT VALUES"
        Return head & "VALUES " & String.Join(", ", rows)
      Case TypeOf spec.InsertSource Is SelectInsertSource
        Dim r = Query(CType(spec.InsertSource, SelectInsertSource).Select, sc)
        If r.Cols.Count <> cols.Count Then Throw Fail("The select list for the INSERT statement contains " & If(r.Cols.Count > cols.Count, "more", "fewer") & " items than the insert list. The number of SELECT values must match the number of INSERT columns.", 120)
        Dim items = cols.Select(Function(c, i) Assign(New Ex(Q(ColNames.SqlName(r.Cols(i))), r.Cols(i).Type), c, meta).Sql)
        Return head & $"SELECT {String.Join(", ", items)} FROM ({r.Sql}) WHERE 1"
    End Select
    Throw Fail("The stand-in cannot translate this INSERT source: " & spec.InsertSource.GetType().Name)
  End Function

  Private Function DefaultOf(c As ColumnMeta) As String
    If c.DefaultSql Is Nothing Then Return "NULL"
    Return DefaultExpr(c)
  End Function

  Public Function DefaultExpr(c As ColumnMeta) As String
    Dim errs As IList(Of ParseError) = Nothing
    Dim e = New TSql160Parser(True).ParseExpression(New IO.StringReader(c.DefaultSql), errs)
    If errs.Count > 0 Then Throw Fail("The stand-in cannot read the default " & c.DefaultSql)
    Return ConvertTo(Expr(e, New Scope()), c.Type).Sql
  End Function

  ' A value stored into a column: converted to its type; NULL into a NOT NULL column fails.
  Private Function Assign(v As Ex, c As ColumnMeta, meta As TableMeta) As Ex
    If v.IsLit AndAlso v.Lit Is Nothing AndAlso Not c.Nullable AndAlso Not c.Identity Then
      Throw Fail($"Cannot insert the value NULL into column '{c.Name}', table '{Db.Name}.dbo.{meta.Name}'; column does not allow nulls. INSERT fails.", 515)
    End If
    If v.IsLit AndAlso v.Lit IsNot Nothing AndAlso TypeOf v.Lit Is String AndAlso c.Type.Name = "decimal" AndAlso CStr(v.Lit).Trim() = "" Then
      Throw Fail("Error converting data type varchar to numeric.", 8114)
    End If
    Dim r = ConvertTo(v, c.Type)
    If Not v.IsLit AndAlso c.Type.Name = "decimal" AndAlso v.Type.IsNumeric AndAlso Not v.Type.IsInt Then r = New Ex($"round({r.Sql}, {c.Type.Scale})", c.Type)
    Return r
  End Function

  Public Function Update(s As UpdateStatement) As String
    Dim spec = s.UpdateSpecification
    Dim prefix As String = Nothing
    Dim sc = CteScope(s.WithCtesAndXmlNamespaces, prefix)
    Dim n = TryCast(spec.Target, NamedTableReference)
    If n Is Nothing Then Throw Fail("The stand-in can only update named tables.")
    Dim written = n.SchemaObject.BaseIdentifier.Value
    If spec.FromClause Is Nothing Then
      Dim tgt = TargetTable(spec.Target)
      Dim meta = tgt.Meta
      Dim src As New Source With {.ExposedName = tgt.Written, .TableName = meta.Name, .SqlAlias = meta.Name, .HasRowId = True}
      src.Cols.AddRange(meta.Columns.Select(Function(c) New ColInfo(c.Name, c.Type)))
      sc.Sources.Add(src)
      Dim sets = SetList(spec.SetClauses, meta, sc)
      Dim where = If(spec.WhereClause Is Nothing, "", " WHERE " & Bool(spec.WhereClause.SearchCondition, sc))
      If spec.TopRowFilter IsNot Nothing Then
        ' The TOP value is always used as a row count, even when it is written with PERCENT,
        ' whereas SQL Server then changes that percentage of the matching rows.
        where = $" WHERE rowid IN (SELECT rowid FROM {Q(meta.Name)}{where} LIMIT {Expr(spec.TopRowFilter.Expression, sc).Sql})"
      End If
      Return $"{prefix}UPDATE {Q(meta.Name)} SET {sets}{where}"
    End If
    ' UPDATE x SET .. FROM a JOIN b ..: the target row is found through its rowid
    Dim fromSql = String.Join(", ", spec.FromClause.TableReferences.Select(Function(t) TableRef(t, sc)))
    Dim tsrc = sc.Sources.FirstOrDefault(Function(x) x.ExposedName.Equals(written, StringComparison.OrdinalIgnoreCase))
    If tsrc Is Nothing OrElse Not tsrc.HasRowId Then Throw Fail($"The stand-in cannot find the updated table '{written}' in the FROM clause.")
    Dim tmeta = Db.GetTable(tsrc.TableName)
    Dim cond = If(spec.WhereClause Is Nothing, "1", Bool(spec.WhereClause.SearchCondition, sc))
    Dim parts As New List(Of String)
    For Each clause In spec.SetClauses
      Dim a = TryCast(clause, AssignmentSetClause)
      If a Is Nothing OrElse a.Column Is Nothing Then Throw Fail("The stand-in cannot translate this SET clause.")
      Dim cm = tmeta.Col(a.Column.MultiPartIdentifier.Identifiers.Last().Value)
      If cm Is Nothing Then Throw Fail($"Invalid column name '{a.Column.MultiPartIdentifier.Identifiers.Last().Value}'.", 207)
      ' A computed column is not rejected on this path, unlike SetList and SQL Server, which both
      ' raise error 271 when such a column is assigned.
      Dim v = Assign(Compound(a, Expr(a.NewValue, sc), New Ex($"{Q(tsrc.SqlAlias)}.{Q(cm.Name)}", cm.Type)), cm, tmeta)
      parts.Add($"{Q(cm.Name)} = (SELECT {v.Sql} FROM {fromSql} WHERE {Q(tsrc.SqlAlias)}.rowid = __u.rowid AND {cond} LIMIT 1)")
    Next
    ' A TOP clause is not applied when a FROM clause is present, so every matched row is updated,
    ' while SQL Server stops after the TOP count.
    Return $"{prefix}UPDATE {Q(tmeta.Name)} AS __u SET {String.Join(", ", parts)} WHERE __u.rowid IN (SELECT {Q(tsrc.SqlAlias)}.rowid FROM {fromSql} WHERE {cond})"
  End Function

  Private Function Compound(a As AssignmentSetClause, v As Ex, current As Ex) As Ex
    Select Case a.AssignmentKind
      Case AssignmentKind.Equals : Return v
      Case AssignmentKind.AddEquals
        If current.Type.IsString Then Return New Ex($"({current.Sql} || {v.Sql})", current.Type)
        Return New Ex($"({current.Sql} + {v.Sql})", current.Type)
      Case AssignmentKind.SubtractEquals : Return New Ex($"({current.Sql} - {v.Sql})", current.Type)
      Case AssignmentKind.MultiplyEquals : Return New Ex($"({current.Sql} * {v.Sql})", current.Type)
      Case AssignmentKind.DivideEquals : Return New Ex($"({current.Sql} / {v.Sql})", current.Type)
    End Select
    Throw Fail("The stand-in cannot translate this assignment.")
  End Function

  Private Function SetList(clauses As IList(Of SetClause), meta As TableMeta, sc As Scope) As String
    Dim parts As New List(Of String)
    For Each c In clauses
      Dim a = TryCast(c, AssignmentSetClause)
      If a Is Nothing OrElse a.Column Is Nothing Then Throw Fail("The stand-in cannot translate this SET clause.")
      Dim nm = a.Column.MultiPartIdentifier.Identifiers.Last().Value
      Dim cm = meta.Col(nm)
      If cm Is Nothing Then Throw Fail($"Invalid column name '{nm}'.", 207)
      If cm.Computed IsNot Nothing Then Throw Fail($"The column ""{cm.Name}"" cannot be modified because it is either a computed column or is the result of a UNION operator.", 271)
      Dim v = Compound(a, Expr(a.NewValue, sc), New Ex($"{Q(meta.Name)}.{Q(cm.Name)}", cm.Type))
      If v.IsLit AndAlso v.Lit Is Nothing AndAlso Not cm.Nullable Then
        Throw Fail($"Cannot insert the value NULL into column '{cm.Name}', table '{Db.Name}.dbo.{meta.Name}'; column does not allow nulls. UPDATE fails.", 515)
      End If
      parts.Add($"{Q(cm.Name)} = {Assign(v, cm, meta).Sql}")
    Next
    Return String.Join(", ", parts)
  End Function

  Public Function Delete(s As DeleteStatement) As String
    Dim spec = s.DeleteSpecification
    Dim prefix As String = Nothing
    Dim sc = CteScope(s.WithCtesAndXmlNamespaces, prefix)
    Dim n = TryCast(spec.Target, NamedTableReference)
    If n Is Nothing Then Throw Fail("The stand-in can only delete from named tables.")
    Dim written = n.SchemaObject.BaseIdentifier.Value
    If spec.FromClause Is Nothing Then
      Dim tgt = TargetTable(spec.Target)
      Dim src As New Source With {.ExposedName = tgt.Written, .TableName = tgt.Meta.Name, .SqlAlias = tgt.Meta.Name, .HasRowId = True}
      src.Cols.AddRange(tgt.Meta.Columns.Select(Function(c) New ColInfo(c.Name, c.Type)))
      sc.Sources.Add(src)
      Dim where = If(spec.WhereClause Is Nothing, "", " WHERE " & Bool(spec.WhereClause.SearchCondition, sc))
      If spec.TopRowFilter IsNot Nothing Then
        where = $" WHERE rowid IN (SELECT rowid FROM {Q(tgt.Meta.Name)}{where} LIMIT {Expr(spec.TopRowFilter.Expression, sc).Sql})"
      End If
      Return $"{prefix}DELETE FROM {Q(tgt.Meta.Name)}{where}"
    End If
    ' A TOP clause is not applied on this path either, so every row matched through the FROM
    ' clause is deleted, while SQL Server stops after the TOP count.
    Dim fromSql = String.Join(", ", spec.FromClause.TableReferences.Select(Function(t) TableRef(t, sc)))
    Dim tsrc = sc.Sources.FirstOrDefault(Function(x) x.ExposedName.Equals(written, StringComparison.OrdinalIgnoreCase))
    If tsrc Is Nothing OrElse Not tsrc.HasRowId Then Throw Fail($"The stand-in cannot find the table '{written}' in the FROM clause.")
    Dim cond = If(spec.WhereClause Is Nothing, "", " WHERE " & Bool(spec.WhereClause.SearchCondition, sc))
    Return $"{prefix}DELETE FROM {Q(tsrc.TableName)} WHERE rowid IN (SELECT {Q(tsrc.SqlAlias)}.rowid FROM {fromSql}{cond})"
  End Function
End Class
