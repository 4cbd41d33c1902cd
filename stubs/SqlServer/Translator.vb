' Stand-in for Microsoft SQL Server, written for this program: turns T-SQL queries and DML
' (parsed by ScriptDom) into SQLite SQL, giving every expression its SQL Server type so that
' '+' is a join or a sum, literals are converted beside typed columns, and result columns carry
' SQL Server's types and names.
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class Ex
  Public Sql As String
  Public Type As SqlType
  Public IsLit As Boolean
  Public Lit As Object
  Public Sub New(sql As String, type As SqlType)
    Me.Sql = sql : Me.Type = type
  End Sub
  Public Shared Function Literal(v As Object, t As SqlType) As Ex
    Return New Ex(Translator.SqlLit(v), t) With {.IsLit = True, .Lit = v}
  End Function
End Class

Public Class Source
  Public ExposedName As String
  Public TableName As String
  Public SqlAlias As String
  Public Cols As New List(Of ColInfo)
  Public HasRowId As Boolean
End Class

Public Class Scope
  Public Parent As Scope
  Public Sources As New List(Of Source)
  Public Ctes As Dictionary(Of String, List(Of ColInfo))
  Public Function FindCte(name As String) As List(Of ColInfo)
    Dim s = Me
    While s IsNot Nothing
      If s.Ctes IsNot Nothing AndAlso s.Ctes.ContainsKey(name) Then Return s.Ctes(name)
      s = s.Parent
    End While
    Return Nothing
  End Function
End Class

Public Class QueryResult
  Public Sql As String
  Public Cols As List(Of ColInfo)
End Class

Partial Public Class Translator
  Public Db As Database
  Public Vars As Dictionary(Of String, Variable)
  Public Inline As Dictionary(Of String, Ex)
  Public UsedVars As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
  Public UsesDatabases As Boolean
  Private _aliasCount As Integer

  Public Sub New(db As Database, vars As Dictionary(Of String, Variable))
    Me.Db = db : Me.Vars = vars
  End Sub

  Public Shared Function Q(s As String) As String
    Return Database.Q(s)
  End Function

  Public Shared Function Fail(msg As String, Optional number As Integer = 50000) As Exception
    Return New SqlError(msg, number)
  End Function

  Public Shared Function SqlLit(v As Object) As String
    If v Is Nothing OrElse v Is DBNull.Value Then Return "NULL"
    If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
    If TypeOf v Is Long OrElse TypeOf v Is Integer Then Return CLng(v).ToString(Inv)
    If TypeOf v Is Double Then
      Dim s = CDbl(v).ToString("R", Inv)
      If Not s.Contains(".") AndAlso Not s.Contains("E") Then s &= ".0"
      Return s
    End If
    If TypeOf v Is Byte() Then Return "X'" & System.Convert.ToHexString(CType(v, Byte())) & "'"
    Return "'" & v.ToString().Replace("'", "''") & "'"
  End Function

  Private Function NewAlias() As String
    _aliasCount += 1
    Return "__s" & _aliasCount
  End Function

  ' ------------------------------------------------------------------ types
  Public Shared Function TypeOfRef(dt As DataTypeReference) As SqlType
    Dim name = dt.Name.BaseIdentifier.Value.ToLowerInvariant()
    Dim ps = TryCast(dt, ParameterizedDataTypeReference)
    Dim args As New List(Of String)
    If ps IsNot Nothing Then
      For Each p In ps.Parameters
        args.Add(If(TypeOf p Is MaxLiteral, "max", p.Value))
      Next
    End If
    Select Case name
      Case "decimal", "numeric"
        Return New SqlType("decimal", 0, If(args.Count > 0, CInt(args(0)), 18), If(args.Count > 1, CInt(args(1)), 0))
      Case "nvarchar", "varchar", "nchar", "char", "varbinary", "binary"
        ' An omitted length gives 30 here in every context, including variable and parameter
        ' declarations. SQL Server uses 30 only inside CAST and CONVERT, and gives a length of 1
        ' to a declared char, varchar, nchar, nvarchar, binary or varbinary with no length.
        If args.Count = 0 Then Return New SqlType(name, 30)
        Return New SqlType(name, If(args(0) = "max", -1, CInt(args(0))))
      Case "float"
        If args.Count > 0 AndAlso CInt(args(0)) <= 24 Then Return New SqlType("real")
        Return SqlType.Float
      Case Else
        Return New SqlType(name)
    End Select
  End Function

  ' The expression converted to type t (a literal is converted now).
  Public Function ConvertTo(e As Ex, t As SqlType, Optional style As Integer = -1, Optional explicitCast As Boolean = False) As Ex
    If t Is Nothing OrElse t.IsNull Then Return e
    If e.IsLit Then
      If e.Lit Is Nothing Then Return Ex.Literal(Nothing, t)
      Return Ex.Literal(Conv.ConvertValue(e.Lit, t, e.Type, style), t)
    End If
    Dim s = e.Type
    If Not explicitCast AndAlso style = -1 Then
      If s.Name = t.Name AndAlso Not (t.Name = "decimal" AndAlso s.Scale > t.Scale) Then Return New Ex(e.Sql, t)
      If s.IsInt AndAlso t.IsInt AndAlso t.Name <> "bit" Then Return New Ex(e.Sql, t)
      If s.IsString AndAlso t.IsString Then Return New Ex(e.Sql, t)
      If s.IsDate AndAlso t.IsDate AndAlso t.Name <> "date" AndAlso t.Name <> "time" Then Return New Ex(e.Sql, t)
      If s.Name = "unknown" AndAlso t.IsNumeric Then Return New Ex($"t_num({e.Sql})", t)
      If s.Name = "unknown" AndAlso t.IsDate Then Return New Ex($"t_dt({e.Sql})", t)
      If s.Name = "unknown" OrElse s.Name = "null" Then Return New Ex(e.Sql, t)
    End If
    If explicitCast AndAlso s.IsString AndAlso t.IsString AndAlso (t.Length = -1 OrElse (s.Length <> -1 AndAlso s.Length <= t.Length)) Then Return New Ex(e.Sql, t)
    Return New Ex($"t_cvt({e.Sql}, '{t}', {style}, '{If(s.IsNull, "", s.ToString())}')", t)
  End Function

  ' Brings two operands of a comparison to a common type, as SQL Server's precedence does.
  Private Sub Unify(ByRef a As Ex, ByRef b As Ex)
    If a.Type.IsNull OrElse b.Type.IsNull Then
      If a.Type.Name = "unknown" AndAlso b.Type.IsNumeric AndAlso Not b.IsLit Then a = New Ex($"t_num({a.Sql})", b.Type)
      If b.Type.Name = "unknown" AndAlso a.Type.IsNumeric AndAlso Not a.IsLit Then b = New Ex($"t_num({b.Sql})", a.Type)
      If a.Type.Name = "unknown" AndAlso b.Type.IsDate Then a = New Ex($"t_dt({a.Sql})", b.Type)
      If b.Type.Name = "unknown" AndAlso a.Type.IsDate Then b = New Ex($"t_dt({b.Sql})", a.Type)
      Return
    End If
    If a.Type.IsString AndAlso b.Type.IsString Then Return
    If a.Type.IsNumeric AndAlso b.Type.IsNumeric Then Return
    Dim t = SqlType.Higher(a.Type, b.Type)
    If t.IsDate Then t = If(a.Type.IsDate, a.Type, b.Type)
    If t.IsDate AndAlso (t.Name = "date" OrElse t.Name = "time") Then t = SqlType.DateTime
    If Not a.Type.IsDate OrElse Not b.Type.IsDate Then
      If a.Type.Rank < t.Rank OrElse Not a.Type.IsDate AndAlso t.IsDate Then a = Implicit(a, t)
      If b.Type.Rank < t.Rank OrElse Not b.Type.IsDate AndAlso t.IsDate Then b = Implicit(b, t)
    End If
  End Sub

  Private Function Implicit(e As Ex, t As SqlType) As Ex
    If e.IsLit Then
      If t.Name = "decimal" OrElse t.Name = "float" Then
        Dim d As Decimal
        If e.Lit IsNot Nothing AndAlso TypeOf e.Lit Is String AndAlso CStr(e.Lit).Trim() = "" Then
          If t.Name = "decimal" Then Throw Fail("Error converting data type varchar to numeric.", 8114)
        End If
        If TypeOf e.Lit Is String AndAlso IsNumText(CStr(e.Lit), d) Then Return Ex.Literal(CDbl(d), SqlType.Dec(38, 10))
      End If
      If t.IsInt AndAlso TypeOf e.Lit Is String Then
        Dim d As Decimal
        If IsNumText(CStr(e.Lit), d) AndAlso d <> Math.Truncate(d) Then
          Throw Fail($"Conversion failed when converting the varchar value '{e.Lit}' to data type int.", 245)
        End If
      End If
      Return ConvertTo(e, t)
    End If
    If t.IsNumeric AndAlso e.Type.IsString Then Return New Ex($"t_num({e.Sql})", t)
    If t.IsDate AndAlso Not e.Type.IsDate Then Return New Ex($"t_dt({e.Sql})", t)
    Return ConvertTo(e, t)
  End Function

  ' ------------------------------------------------------------------ queries
  Public Function Query(qx As QueryExpression, outer As Scope, Optional ctes As WithCtesAndXmlNamespaces = Nothing) As QueryResult
    Dim sc As New Scope With {.Parent = outer}
    Dim prefix = ""
    If ctes IsNot Nothing AndAlso ctes.CommonTableExpressions.Count > 0 Then
      sc.Ctes = New Dictionary(Of String, List(Of ColInfo))(StringComparer.OrdinalIgnoreCase)
      Dim parts As New List(Of String)
      For Each cte In ctes.CommonTableExpressions
        Dim r = Query(cte.QueryExpression, sc)
        Dim cols = If(cte.Columns.Count > 0, cte.Columns.Select(Function(c, i) New ColInfo(c.Value, r.Cols(i).Type)).ToList(),
                      r.Cols.Select(Function(c) New ColInfo(c.Name, c.Type)).ToList())
        Dim sql = $"SELECT {String.Join(", ", cols.Select(Function(c, i) $"{Q(ColNames.SqlName(r.Cols(i)))} AS {Q(c.Name)}"))} FROM ({r.Sql})"
        sc.Ctes(cte.ExpressionName.Value) = cols
        parts.Add($"{Q(cte.ExpressionName.Value)} AS ({sql})")
      Next
      prefix = "WITH " & String.Join(", ", parts) & " "
    End If
    Dim res = QueryExpr(qx, sc)
    res.Sql = prefix & res.Sql
    Return res
  End Function

  Private Function QueryExpr(qe As QueryExpression, sc As Scope) As QueryResult
    Dim res As QueryResult
    If TypeOf qe Is QuerySpecification Then
      Return Spec(CType(qe, QuerySpecification), sc)
    ElseIf TypeOf qe Is QueryParenthesisExpression Then
      Dim inner = Query(CType(qe, QueryParenthesisExpression).QueryExpression, sc)
      res = New QueryResult With {.Sql = "SELECT * FROM (" & inner.Sql & ")", .Cols = inner.Cols}
    ElseIf TypeOf qe Is BinaryQueryExpression Then
      Dim b = CType(qe, BinaryQueryExpression)
      Dim l = QueryExpr(b.FirstQueryExpression, sc)
      Dim r = QueryExpr(b.SecondQueryExpression, sc)
      If l.Cols.Count <> r.Cols.Count Then Throw Fail("All queries combined using a UNION, INTERSECT or EXCEPT operator must have an equal number of expressions in their target lists.", 205)
      Dim op = If(b.BinaryQueryExpressionType = BinaryQueryExpressionType.Union, If(b.All, "UNION ALL", "UNION"), If(b.BinaryQueryExpressionType = BinaryQueryExpressionType.Except, "EXCEPT", "INTERSECT"))
      Dim cols = l.Cols.Select(Function(c, i)
                                 Dim u As New ColInfo(c.Name, SqlType.Higher(c.Type, r.Cols(i).Type))
                                 ColNames.SqlName(u) = ColNames.SqlName(c)
                                 Return u
                               End Function).ToList()
      res = New QueryResult With {.Sql = $"SELECT * FROM ({l.Sql}) {op} SELECT * FROM ({r.Sql})", .Cols = cols}
    Else
      Throw Fail("The stand-in cannot translate this query form: " & qe.GetType().Name)
    End If
    If qe.OrderByClause IsNot Nothing OrElse qe.OffsetClause IsNot Nothing Then
      Dim terms As New List(Of String)
      If qe.OrderByClause IsNot Nothing Then
        For Each o In qe.OrderByClause.OrderByElements
          Dim idx = -1
          Dim cr = TryCast(o.Expression, ColumnReferenceExpression)
          If cr IsNot Nothing Then
            Dim nm = cr.MultiPartIdentifier.Identifiers.Last().Value
            idx = res.Cols.FindIndex(Function(c) c.Name.Equals(nm, StringComparison.OrdinalIgnoreCase))
          ElseIf TypeOf o.Expression Is IntegerLiteral Then
            idx = CInt(CType(o.Expression, IntegerLiteral).Value) - 1
          End If
          If idx < 0 Then Throw Fail("ORDER BY items must appear in the select list if the statement contains a UNION, INTERSECT or EXCEPT operator.", 104)
          terms.Add((idx + 1).ToString() & If(res.Cols(idx).Type.IsString, " COLLATE CI", "") & If(o.SortOrder = SortOrder.Descending, " DESC", ""))
        Next
      End If
      res.Sql = "SELECT * FROM (" & res.Sql & ")" & If(terms.Count > 0, " ORDER BY " & String.Join(", ", terms), "") & Offset(qe.OffsetClause, sc)
    End If
    Return res
  End Function

  Private Function Offset(o As OffsetClause, sc As Scope) As String
    If o Is Nothing Then Return ""
    Dim fetch = If(o.FetchExpression Is Nothing, "-1", Expr(o.FetchExpression, sc).Sql)
    Return $" LIMIT {fetch} OFFSET {Expr(o.OffsetExpression, sc).Sql}"
  End Function

  Private Function Spec(qs As QuerySpecification, outer As Scope) As QueryResult
    Dim sc As New Scope With {.Parent = outer}
    Dim sb As New Text.StringBuilder("SELECT ")
    If qs.UniqueRowFilter = UniqueRowFilter.Distinct Then sb.Append("DISTINCT ")
    Dim fromSql = ""
    If qs.FromClause IsNot Nothing Then
      fromSql = " FROM " & String.Join(", ", qs.FromClause.TableReferences.Select(Function(t) TableRef(t, sc)))
    End If
    Dim cols As New List(Of ColInfo)
    Dim items As New List(Of String)
    For Each el In qs.SelectElements
      If TypeOf el Is SelectStarExpression Then
        Dim st = CType(el, SelectStarExpression)
        Dim srcs = sc.Sources
        If st.Qualifier IsNot Nothing Then
          Dim qn = st.Qualifier.Identifiers.Last().Value
          srcs = sc.Sources.Where(Function(s) s.ExposedName.Equals(qn, StringComparison.OrdinalIgnoreCase)).ToList()
          If srcs.Count = 0 Then Throw Fail($"The object name '{String.Join(".", st.Qualifier.Identifiers.Select(Function(i) i.Value))}' is not a valid identifier.", 4104)
        End If
        If srcs.Count = 0 Then Throw Fail("SELECT * with no tables specified is not valid.", 263)
        For Each s In srcs
          For Each c In s.Cols
            items.Add($"{Q(s.SqlAlias)}.{Q(c.Name)}")
            cols.Add(New ColInfo(c.Name, c.Type))
          Next
        Next
      ElseIf TypeOf el Is SelectScalarExpression Then
        Dim ss = CType(el, SelectScalarExpression)
        Dim e = Expr(ss.Expression, sc)
        Dim name = ""
        If ss.ColumnName IsNot Nothing Then
          name = ss.ColumnName.Value
        ElseIf TypeOf ss.Expression Is ColumnReferenceExpression Then
          Dim cr = CType(ss.Expression, ColumnReferenceExpression)
          If cr.MultiPartIdentifier IsNot Nothing Then name = cr.MultiPartIdentifier.Identifiers.Last().Value
        End If
        cols.Add(New ColInfo(name, e.Type))
        items.Add(e.Sql)
      ElseIf TypeOf el Is SelectSetVariable Then
        Dim sv = CType(el, SelectSetVariable)
        Dim e = Expr(sv.Expression, sc)
        cols.Add(New ColInfo(sv.Variable.Name, e.Type))
        items.Add(e.Sql)
      Else
        Throw Fail("The stand-in cannot translate this select item: " & el.GetType().Name)
      End If
    Next
    ' result columns get unique SQLite names: the T-SQL name where it is unique, else a generated one
    Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Dim sqlNames As New List(Of String)
    For i = 0 To items.Count - 1
      Dim nm = cols(i).Name
      If nm = "" OrElse seen.Contains(nm) Then nm = "__c" & (i + 1)
      seen.Add(nm)
      items(i) &= " AS " & Q(nm)
      sqlNames.Add(nm)
    Next
    sb.Append(String.Join(", ", items)).Append(fromSql)
    If qs.WhereClause IsNot Nothing Then sb.Append(" WHERE ").Append(Bool(qs.WhereClause.SearchCondition, sc))
    If qs.GroupByClause IsNot Nothing Then
      Dim g As New List(Of String)
      For Each gs In qs.GroupByClause.GroupingSpecifications
        Dim eg = TryCast(gs, ExpressionGroupingSpecification)
        If eg Is Nothing Then Throw Fail("The stand-in cannot translate this GROUP BY form: " & gs.GetType().Name)
        g.Add(Expr(eg.Expression, sc).Sql)
      Next
      sb.Append(" GROUP BY ").Append(String.Join(", ", g))
    End If
    If qs.HavingClause IsNot Nothing Then sb.Append(" HAVING ").Append(Bool(qs.HavingClause.SearchCondition, sc))
    If qs.OrderByClause IsNot Nothing Then
      Dim terms As New List(Of String)
      For Each o In qs.OrderByClause.OrderByElements
        Dim term As String = Nothing, isText = False
        Dim cr = TryCast(o.Expression, ColumnReferenceExpression)
        If cr IsNot Nothing AndAlso cr.MultiPartIdentifier.Identifiers.Count = 1 Then
          Dim nm = cr.MultiPartIdentifier.Identifiers(0).Value
          Dim idx = cols.FindIndex(Function(c) c.Name.Equals(nm, StringComparison.OrdinalIgnoreCase))
          If idx >= 0 AndAlso Not (qs.SelectElements(Math.Min(idx, qs.SelectElements.Count - 1)) Is Nothing) Then
            term = Q(sqlNames(idx)) : isText = cols(idx).Type.IsString
          End If
        ElseIf TypeOf o.Expression Is IntegerLiteral Then
          Dim idx = CInt(CType(o.Expression, IntegerLiteral).Value) - 1
          term = (idx + 1).ToString() : isText = cols(idx).Type.IsString
        End If
        If term Is Nothing Then
          Dim e = Expr(o.Expression, sc)
          term = e.Sql : isText = e.Type.IsString
        End If
        terms.Add(term & If(isText, " COLLATE CI", "") & If(o.SortOrder = SortOrder.Descending, " DESC", ""))
      Next
      sb.Append(" ORDER BY ").Append(String.Join(", ", terms))
    End If
    If qs.TopRowFilter IsNot Nothing Then
      Dim te = Expr(qs.TopRowFilter.Expression, sc)
      If qs.TopRowFilter.Percent Then
        sb.Append($" LIMIT (SELECT CAST(ceil(count(*) * {te.Sql} / 100.0) AS INTEGER) FROM (SELECT 1{fromSql}))")
      Else
        sb.Append(" LIMIT ").Append(te.Sql)
      End If
    End If
    sb.Append(Offset(qs.OffsetClause, sc))
    Dim outCols As New List(Of ColInfo)
    For i = 0 To cols.Count - 1
      Dim c As New ColInfo(cols(i).Name, cols(i).Type)
      ColNames.SqlName(c) = sqlNames(i)
      outCols.Add(c)
    Next
    Return New QueryResult With {.Sql = sb.ToString(), .Cols = outCols}
  End Function

  ' ------------------------------------------------------------------ FROM
  Private Function TableRef(t As TableReference, sc As Scope) As String
    Select Case True
      Case TypeOf t Is NamedTableReference
        Dim n = CType(t, NamedTableReference)
        Dim so = n.SchemaObject
        Dim name = so.BaseIdentifier.Value
        Dim schema = so.SchemaIdentifier?.Value
        If schema = "" Then schema = Nothing
        Dim exposed = If(n.Alias?.Value, name)
        Dim src As New Source With {.ExposedName = exposed, .TableName = name, .SqlAlias = exposed}
        Dim cte = If(schema Is Nothing, sc.FindCte(name), Nothing)
        If cte IsNot Nothing Then
          src.Cols.AddRange(cte)
          sc.Sources.Add(src)
          Return $"{Q(name)} AS {Q(exposed)}"
        End If
        Dim meta As TableMeta = Nothing
        If schema IsNot Nothing AndAlso Not schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then meta = SystemViews.Find(schema, name)
        If meta Is Nothing AndAlso schema Is Nothing Then meta = SystemViews.Find(Nothing, name)
        If meta IsNot Nothing Then
          If SystemViews.NeedsDatabases(meta.SqlName) Then UsesDatabases = True
        Else
          meta = Db.GetTable(name)
        End If
        If meta Is Nothing Then Throw Fail($"Invalid object name '{String.Join(".", so.Identifiers.Select(Function(i) i.Value))}'.", 208)
        src.Cols.AddRange(meta.Columns.Select(Function(c) New ColInfo(c.Name, c.Type)))
        src.HasRowId = meta.Kind = "U"
        sc.Sources.Add(src)
        Return $"{Q(meta.SqlName)} AS {Q(exposed)}"
      Case TypeOf t Is QueryDerivedTable
        Dim d = CType(t, QueryDerivedTable)
        Dim r = Query(d.QueryExpression, sc.Parent)
        Dim nm = If(d.Alias?.Value, NewAlias())
        Dim src As New Source With {.ExposedName = nm, .SqlAlias = nm}
        Dim sql = r.Sql
        If d.Columns.Count > 0 Then
          src.Cols.AddRange(d.Columns.Select(Function(c, i) New ColInfo(c.Value, r.Cols(i).Type)))
          sql = $"SELECT {String.Join(", ", r.Cols.Select(Function(c, i) $"{Q(ColNames.SqlName(c))} AS {Q(d.Columns(i).Value)}"))} FROM ({r.Sql})"
        Else
          For Each c In r.Cols
            If c.Name = "" Then Throw Fail($"No column name was specified for column {r.Cols.IndexOf(c) + 1} of '{nm}'.", 8155)
          Next
          src.Cols.AddRange(r.Cols.Select(Function(c) New ColInfo(c.Name, c.Type)))
          sql = $"SELECT {String.Join(", ", r.Cols.Select(Function(c) $"{Q(ColNames.SqlName(c))} AS {Q(c.Name)}"))} FROM ({r.Sql})"
        End If
        sc.Sources.Add(src)
        Return $"({sql}) AS {Q(nm)}"
      Case TypeOf t Is QualifiedJoin
        Dim j = CType(t, QualifiedJoin)
        Dim l = TableRef(j.FirstTableReference, sc)
        Dim r = TableRef(j.SecondTableReference, sc)
        Dim kind = "JOIN"
        Select Case j.QualifiedJoinType
          Case QualifiedJoinType.LeftOuter : kind = "LEFT JOIN"
          Case QualifiedJoinType.RightOuter : kind = "RIGHT JOIN"
          Case QualifiedJoinType.FullOuter : kind = "FULL JOIN"
        End Select
        Return $"{l} {kind} {r} ON {Bool(j.SearchCondition, sc)}"
      Case TypeOf t Is UnqualifiedJoin
        Dim j = CType(t, UnqualifiedJoin)
        Dim l = TableRef(j.FirstTableReference, sc)
        If j.UnqualifiedJoinType <> UnqualifiedJoinType.CrossJoin Then
          Throw Fail("The stand-in cannot translate CROSS/OUTER APPLY.")
        End If
        Return $"{l} CROSS JOIN {TableRef(j.SecondTableReference, sc)}"
      Case TypeOf t Is JoinParenthesisTableReference
        Return "(" & TableRef(CType(t, JoinParenthesisTableReference).Join, sc) & ")"
      Case TypeOf t Is PivotedTableReference
        Return Pivot(CType(t, PivotedTableReference), sc)
    End Select
    Throw Fail("The stand-in cannot translate this table source: " & t.GetType().Name)
  End Function

  ' PIVOT as conditional aggregation over the source, grouped by its other columns.
  Private Function Pivot(p As PivotedTableReference, sc As Scope) As String
    Dim inner As New Scope With {.Parent = sc.Parent, .Ctes = sc.Ctes}
    Dim srcSql = TableRef(p.TableReference, inner)
    Dim src = inner.Sources.Last()
    Dim pivotCol = p.PivotColumn.MultiPartIdentifier.Identifiers.Last().Value
    Dim valueCols = p.ValueColumns.Select(Function(v) v.MultiPartIdentifier.Identifiers.Last().Value).ToList()
    Dim pc = src.Cols.FirstOrDefault(Function(c) c.Name.Equals(pivotCol, StringComparison.OrdinalIgnoreCase))
    Dim vc = src.Cols.FirstOrDefault(Function(c) c.Name.Equals(valueCols(0), StringComparison.OrdinalIgnoreCase))
    If pc Is Nothing OrElse vc Is Nothing Then Throw Fail($"Invalid column name '{If(pc Is Nothing, pivotCol, valueCols(0))}'.", 207)
    Dim agg = p.AggregateFunctionIdentifier.Identifiers.Last().Value.ToUpperInvariant()
    Dim groups = src.Cols.Where(Function(c) Not c.Name.Equals(pivotCol, StringComparison.OrdinalIgnoreCase) AndAlso Not valueCols.Contains(c.Name, StringComparer.OrdinalIgnoreCase)).ToList()
    Dim aggT = AggType(agg, vc.Type)
    Dim items As New List(Of String)
    For Each g In groups
      items.Add($"{Q(src.SqlAlias)}.{Q(g.Name)} AS {Q(g.Name)}")
    Next
    Dim outCols As New List(Of ColInfo)(groups)
    For Each v In p.InColumns
      Dim key = ConvertTo(Ex.Literal(v.Value, SqlType.NVarChar(v.Value.Length)), pc.Type)
      Dim cmp = $"{Q(src.SqlAlias)}.{Q(pc.Name)} = {key.Sql}" & If(pc.Type.IsString, " COLLATE CI", "")
      Dim fn = If(agg = "COUNT", "count", agg.ToLowerInvariant())
      items.Add($"{fn}(CASE WHEN {cmp} THEN {Q(src.SqlAlias)}.{Q(vc.Name)} END) AS {Q(v.Value)}")
      outCols.Add(New ColInfo(v.Value, aggT))
    Next
    Dim nm = If(p.Alias?.Value, NewAlias())
    Dim sql = $"(SELECT {String.Join(", ", items)} FROM {srcSql}" & If(groups.Count > 0, " GROUP BY " & String.Join(", ", groups.Select(Function(g) $"{Q(src.SqlAlias)}.{Q(g.Name)}")), "") & $") AS {Q(nm)}"
    Dim s As New Source With {.ExposedName = nm, .SqlAlias = nm}
    s.Cols.AddRange(outCols)
    sc.Sources.Add(s)
    Return sql
  End Function

  Private Shared Function AggType(fn As String, t As SqlType) As SqlType
    Select Case fn
      Case "COUNT" : Return SqlType.Int
      Case "COUNT_BIG" : Return SqlType.BigInt
      Case "SUM"
        If t.Name = "decimal" Then Return SqlType.Dec(38, t.Scale)
        If t.Name = "bigint" Then Return SqlType.BigInt
        If t.IsInt Then Return SqlType.Int
        If t.IsNumeric Then Return SqlType.Float
        If t.Name = "unknown" Then Return t
        Return SqlType.Float
      Case "AVG"
        If t.Name = "decimal" Then Return SqlType.Dec(38, Math.Max(t.Scale, 6))
        If t.IsInt Then Return If(t.Name = "bigint", SqlType.BigInt, SqlType.Int)
        If t.Name = "unknown" Then Return t
        Return SqlType.Float
      Case Else
        Return t
    End Select
  End Function

  ' ------------------------------------------------------------------ columns
  Private Function Column(cr As ColumnReferenceExpression, sc As Scope) As Ex
    If cr.ColumnType <> ColumnType.Regular Then Throw Fail("The stand-in cannot translate this column reference.")
    Dim ids = cr.MultiPartIdentifier.Identifiers.Select(Function(i) i.Value).ToList()
    Dim col = ids.Last()
    Dim qual = If(ids.Count >= 2, ids(ids.Count - 2), Nothing)
    Dim s = sc
    While s IsNot Nothing
      Dim found As New List(Of (Source, ColInfo))
      For Each src In s.Sources
        If qual IsNot Nothing AndAlso Not (src.ExposedName.Equals(qual, StringComparison.OrdinalIgnoreCase) OrElse
          (src.TableName IsNot Nothing AndAlso src.ExposedName.Equals(src.TableName, StringComparison.OrdinalIgnoreCase) AndAlso src.TableName.Equals(qual, StringComparison.OrdinalIgnoreCase))) Then Continue For
        Dim c = src.Cols.FirstOrDefault(Function(x) x.Name.Equals(col, StringComparison.OrdinalIgnoreCase))
        If c IsNot Nothing Then found.Add((src, c))
      Next
      If found.Count > 1 Then Throw Fail($"Ambiguous column name '{col}'.", 209)
      If found.Count = 1 Then
        Return New Ex($"{Q(found(0).Item1.SqlAlias)}.{Q(found(0).Item2.Name)}", found(0).Item2.Type)
      End If
      If qual IsNot Nothing AndAlso s.Sources.Any(Function(x) x.ExposedName.Equals(qual, StringComparison.OrdinalIgnoreCase)) Then Exit While
      s = s.Parent
    End While
    If qual Is Nothing AndAlso sc.Sources.Count = 0 AndAlso sc.Parent Is Nothing AndAlso BareColumns IsNot Nothing Then
      Dim c = BareColumns.FirstOrDefault(Function(x) x.Name.Equals(col, StringComparison.OrdinalIgnoreCase))
      If c IsNot Nothing Then Return New Ex(Q(c.Name), c.Type)
    End If
    If qual IsNot Nothing Then Throw Fail($"The multi-part identifier ""{String.Join(".", ids)}"" could not be bound.", 4104)
    Throw Fail($"Invalid column name '{col}'.", 207)
  End Function

  ' columns of the table a computed column or default belongs to (referenced without a table)
  Public BareColumns As List(Of ColInfo)

  ' ------------------------------------------------------------------ scalar expressions
  Public Function Expr(e As ScalarExpression, sc As Scope) As Ex
    Select Case True
      Case TypeOf e Is ColumnReferenceExpression : Return Column(CType(e, ColumnReferenceExpression), sc)
      Case TypeOf e Is IntegerLiteral
        Dim v = Long.Parse(CType(e, IntegerLiteral).Value, Inv)
        ' An integer literal outside the int range is always typed decimal(19,0) in this stub. SQL
        ' Server gives it a numeric whose precision is its digit count, so 3000000000 is
        ' numeric(10,0) there.
        Return Ex.Literal(v, If(v > Integer.MaxValue OrElse v < Integer.MinValue, SqlType.Dec(19, 0), SqlType.Int))
      Case TypeOf e Is NumericLiteral
        Dim s = CType(e, NumericLiteral).Value
        Dim dot = s.IndexOf("."c)
        Dim scale = If(dot < 0, 0, s.Length - dot - 1)
        Return Ex.Literal(Double.Parse(s, Inv), SqlType.Dec(Math.Max(s.Replace(".", "").TrimStart("0"c).Length, scale + 1), scale))
      Case TypeOf e Is RealLiteral : Return Ex.Literal(Double.Parse(CType(e, RealLiteral).Value, Inv), SqlType.Float)
      Case TypeOf e Is MoneyLiteral : Return Ex.Literal(Double.Parse(CType(e, MoneyLiteral).Value.TrimStart("$"c), Inv), SqlType.Dec(19, 4))
      Case TypeOf e Is StringLiteral
        Dim sl = CType(e, StringLiteral)
        Return Ex.Literal(sl.Value, New SqlType(If(sl.IsNational, "nvarchar", "varchar"), Math.Max(1, sl.Value.Length)))
      Case TypeOf e Is NullLiteral : Return Ex.Literal(Nothing, SqlType.NullType)
      Case TypeOf e Is BinaryLiteral
        Dim h = CType(e, BinaryLiteral).Value.Substring(2)
        If h.Length Mod 2 = 1 Then h = "0" & h
        Return Ex.Literal(System.Convert.FromHexString(h), New SqlType("varbinary", Math.Max(1, h.Length \ 2)))
      Case TypeOf e Is VariableReference : Return Var(CType(e, VariableReference).Name)
      Case TypeOf e Is GlobalVariableExpression : Return GlobalVar(CType(e, GlobalVariableExpression).Name)
      Case TypeOf e Is ParenthesisExpression
        Dim x = Expr(CType(e, ParenthesisExpression).Expression, sc)
        Return New Ex("(" & x.Sql & ")", x.Type) With {.IsLit = x.IsLit, .Lit = x.Lit}
      Case TypeOf e Is UnaryExpression
        Dim u = CType(e, UnaryExpression)
        Dim x = Expr(u.Expression, sc)
        If x.Type.IsString Then x = Implicit(x, SqlType.Float)
        Select Case u.UnaryExpressionType
          Case UnaryExpressionType.Negative
            If x.IsLit AndAlso x.Lit IsNot Nothing Then
              Return Ex.Literal(If(TypeOf x.Lit Is Long, CObj(-CLng(x.Lit)), CObj(-CDbl(x.Lit))), x.Type)
            End If
            Return New Ex("(-" & x.Sql & ")", x.Type)
          Case UnaryExpressionType.BitwiseNot : Return New Ex("(~" & x.Sql & ")", x.Type)
          Case Else : Return x
        End Select
      Case TypeOf e Is BinaryExpression : Return Binary(CType(e, BinaryExpression), sc)
      Case TypeOf e Is ScalarSubquery
        Dim r = Query(CType(e, ScalarSubquery).QueryExpression, sc)
        If r.Cols.Count <> 1 Then Throw Fail("Only one expression can be specified in the select list when the subquery is not introduced with EXISTS.", 116)
        Return New Ex("(" & r.Sql & ")", r.Cols(0).Type)
      Case TypeOf e Is SearchedCaseExpression
        Dim c = CType(e, SearchedCaseExpression)
        Dim whens = c.WhenClauses.Select(Function(w) (Bool(w.WhenExpression, sc), Expr(w.ThenExpression, sc))).ToList()
        Dim els = If(c.ElseExpression Is Nothing, Nothing, Expr(c.ElseExpression, sc))
        Return CaseOf(whens, els)
      Case TypeOf e Is SimpleCaseExpression
        Dim c = CType(e, SimpleCaseExpression)
        Dim input = Expr(c.InputExpression, sc)
        Dim whens = c.WhenClauses.Select(Function(w)
                                           Dim a = input, b = Expr(w.WhenExpression, sc)
                                           Unify(a, b)
                                           Return (Compare(a, "=", b), Expr(w.ThenExpression, sc))
                                         End Function).ToList()
        Dim els = If(c.ElseExpression Is Nothing, Nothing, Expr(c.ElseExpression, sc))
        Return CaseOf(whens, els)
      Case TypeOf e Is IIfCall
        Dim c = CType(e, IIfCall)
        Return CaseOf({(Bool(c.Predicate, sc), Expr(c.ThenExpression, sc))}.ToList(), Expr(c.ElseExpression, sc))
      Case TypeOf e Is CoalesceExpression
        Dim xs = CType(e, CoalesceExpression).Expressions.Select(Function(x) Expr(x, sc)).ToList()
        Dim t = xs.Select(Function(x) x.Type).Aggregate(Function(a, b) SqlType.Higher(a, b))
        Return New Ex("COALESCE(" & String.Join(", ", xs.Select(Function(x) ConvertTo(x, t).Sql)) & ")", t)
      Case TypeOf e Is NullIfExpression
        Dim n = CType(e, NullIfExpression)
        Dim a = Expr(n.FirstExpression, sc), b = Expr(n.SecondExpression, sc)
        Dim t = a.Type
        Unify(a, b)
        Return New Ex($"CASE WHEN {Compare(a, "=", b)} THEN NULL ELSE {a.Sql} END", t)
      Case TypeOf e Is CastCall
        Dim c = CType(e, CastCall)
        Return ConvertTo(Expr(c.Parameter, sc), TypeOfRef(c.DataType), -1, True)
      Case TypeOf e Is ConvertCall
        Dim c = CType(e, ConvertCall)
        Dim style = -1
        If c.Style IsNot Nothing Then
          Dim st = Expr(c.Style, sc)
          If Not st.IsLit Then Throw Fail("The stand-in needs a literal CONVERT style.")
          style = CInt(st.Lit)
        End If
        Return ConvertTo(Expr(c.Parameter, sc), TypeOfRef(c.DataType), style, True)
      Case TypeOf e Is TryConvertCall
        Dim c = CType(e, TryConvertCall)
        Dim x = ConvertTo(Expr(c.Parameter, sc), TypeOfRef(c.DataType), -1, True)
        Return New Ex(x.Sql.Replace("t_cvt(", "t_trycvt("), x.Type)
      Case TypeOf e Is TryCastCall
        Dim c = CType(e, TryCastCall)
        Dim x = ConvertTo(Expr(c.Parameter, sc), TypeOfRef(c.DataType), -1, True)
        Return New Ex(x.Sql.Replace("t_cvt(", "t_trycvt("), x.Type)
      Case TypeOf e Is LeftFunctionCall
        Return Fn("LEFT", CType(e, LeftFunctionCall).Parameters.ToList(), sc, Nothing, Nothing)
      Case TypeOf e Is RightFunctionCall
        Return Fn("RIGHT", CType(e, RightFunctionCall).Parameters.ToList(), sc, Nothing, Nothing)
      Case TypeOf e Is FunctionCall
        Dim f = CType(e, FunctionCall)
        Dim target As String = Nothing
        Dim mc = TryCast(f.CallTarget, MultiPartIdentifierCallTarget)
        If mc IsNot Nothing Then target = String.Join(".", mc.MultiPartIdentifier.Identifiers.Select(Function(i) i.Value))
        Return Fn(f.FunctionName.Value.ToUpperInvariant(), f.Parameters.ToList(), sc, f, target)
      Case TypeOf e Is ParameterlessCall
        Select Case CType(e, ParameterlessCall).ParameterlessCallType
          Case ParameterlessCallType.CurrentTimestamp : Return New Ex("t_now()", SqlType.DateTime)
          ' Every parameterless call other than CURRENT_TIMESTAMP gives the same connection user
          ' name in this stub. SQL Server returns the database user name for CURRENT_USER,
          ' SESSION_USER and USER, and the login name only for SYSTEM_USER.
          Case Else : Return Ex.Literal(TdsServer.User, SqlType.NVarChar(128))
        End Select
      Case TypeOf e Is DefaultLiteral
        Return New Ex("DEFAULT", SqlType.NullType)
    End Select
    Throw Fail("The stand-in cannot translate this expression: " & e.GetType().Name)
  End Function

  Private Function CaseOf(whens As List(Of (String, Ex)), els As Ex) As Ex
    Dim t As SqlType = Nothing
    For Each w In whens
      If Not w.Item2.Type.IsNull OrElse t Is Nothing Then t = SqlType.Higher(t, w.Item2.Type)
    Next
    If els IsNot Nothing AndAlso (Not els.Type.IsNull OrElse t Is Nothing) Then t = SqlType.Higher(t, els.Type)
    Dim sb As New Text.StringBuilder("CASE")
    For Each w In whens
      sb.Append($" WHEN {w.Item1} THEN {ConvertTo(w.Item2, t).Sql}")
    Next
    If els IsNot Nothing Then sb.Append($" ELSE {ConvertTo(els, t).Sql}")
    sb.Append(" END")
    Return New Ex(sb.ToString(), t)
  End Function

  Private Function Var(name As String) As Ex
    If Inline IsNot Nothing AndAlso Inline.ContainsKey(name) Then Return Inline(name)
    Dim v As Variable = Nothing
    If Vars Is Nothing OrElse Not Vars.TryGetValue(name, v) Then Throw Fail($"Must declare the scalar variable ""{name}"".", 137)
    UsedVars.Add(name)
    Return New Ex(name, v.Type)
  End Function

  Private Function GlobalVar(name As String) As Ex
    Select Case name.ToUpperInvariant()
      Case "@@VERSION" : Return Ex.Literal("Microsoft SQL Server 2019 (RTM) - 15.0.2000.5 (X64) (stand-in over SQLite)", SqlType.NVarChar(300))
      Case "@@SERVERNAME" : Return Ex.Literal(Environment.MachineName, SqlType.NVarChar(128))
      ' @@SPID is the fixed value 51 here for every connection, while SQL Server returns each
      ' session's own id.
      Case "@@SPID" : Return Ex.Literal(51L, New SqlType("smallint"))
      ' SQLite's changes() counts only rows changed by the last INSERT, UPDATE or DELETE. SQL
      ' Server's @@ROWCOUNT also counts rows returned by a SELECT and is reset by most other
      ' statements, so after a SELECT the two differ.
      Case "@@ROWCOUNT" : Return New Ex("changes()", SqlType.Int)
      ' @@IDENTITY reads the newest row of the same __ident table as SCOPE_IDENTITY below. The two
      ' give the same value here, although SQL Server's @@IDENTITY also sees identities generated
      ' by triggers in other scopes.
      Case "@@IDENTITY" : Return New Ex("(SELECT last FROM __ident ORDER BY rowid DESC LIMIT 1)", SqlType.Dec(38, 0))
      ' Both are the fixed literal 0 in this stub. SQL Server's @@TRANCOUNT counts the open nested
      ' transactions of the session, and its @@ERROR holds the number of the last statement's
      ' error.
      Case "@@TRANCOUNT", "@@ERROR" : Return Ex.Literal(0L, SqlType.Int)
      Case "@@MICROSOFTVERSION" : Return Ex.Literal(251660240L, SqlType.Int)
      Case "@@LANGUAGE" : Return Ex.Literal("us_english", SqlType.NVarChar(128))
      Case "@@SERVICENAME" : Return Ex.Literal("MSSQLSERVER", SqlType.NVarChar(128))
    End Select
    Throw Fail($"The stand-in does not know {name}.")
  End Function

  Private Function Binary(b As BinaryExpression, sc As Scope) As Ex
    Dim a = Expr(b.FirstExpression, sc), c = Expr(b.SecondExpression, sc)
    Dim op As String
    Select Case b.BinaryExpressionType
      Case BinaryExpressionType.Add : op = "+"
      Case BinaryExpressionType.Subtract : op = "-"
      Case BinaryExpressionType.Multiply : op = "*"
      Case BinaryExpressionType.Divide : op = "/"
      Case BinaryExpressionType.Modulo : op = "%"
      Case BinaryExpressionType.BitwiseAnd : op = "&"
      Case BinaryExpressionType.BitwiseOr : op = "|"
      Case Else : Throw Fail("The stand-in cannot translate operator " & b.BinaryExpressionType.ToString())
    End Select
    Dim ta = a.Type, tc = c.Type
    ' string concatenation
    If op = "+" AndAlso (ta.IsString OrElse ta.IsNull) AndAlso (tc.IsString OrElse tc.IsNull) AndAlso Not (ta.Name = "unknown" OrElse tc.Name = "unknown") Then
      Dim t = If(ta.IsNull, tc, If(tc.IsNull, ta, SqlType.Higher(ta, tc)))
      If t.IsNull Then t = SqlType.VarChar(1)
      Dim n = If(ta.Length = -1 OrElse tc.Length = -1 OrElse ta.Length + tc.Length > 8000, -1, ta.Length + tc.Length)
      Return New Ex($"({a.Sql} || {c.Sql})", New SqlType(If(t.IsUnicode, "nvarchar", "varchar"), n))
    End If
    If op = "+" AndAlso (ta.Name = "unknown" OrElse tc.Name = "unknown") AndAlso Not ta.IsNumeric AndAlso Not tc.IsNumeric AndAlso Not ta.IsDate AndAlso Not tc.IsDate Then
      Return New Ex($"t_plus({a.Sql}, {c.Sql})", If(ta.Name = "unknown", If(tc.Name = "unknown", SqlType.Unknown, tc), ta))
    End If
    ' dates
    If (op = "+" OrElse op = "-") AndAlso (ta.IsDate OrElse tc.IsDate) Then
      If ta.IsDate AndAlso tc.IsDate Then
        Return New Ex($"t_dtplus({a.Sql}, {c.Sql}, {If(op = "+", 1, -1)})", SqlType.DateTime)
      End If
      Dim d = If(ta.IsDate, a, c), n = If(ta.IsDate, c, a)
      If n.Type.IsString Then n = Implicit(n, SqlType.DateTime) : Return New Ex($"t_dtplus({d.Sql}, {n.Sql}, {If(op = "+", 1, -1)})", SqlType.DateTime)
      Return New Ex($"t_dtplus({d.Sql}, {n.Sql}, {If(op = "+", 1, -1)})", d.Type)
    End If
    ' arithmetic: a string operand is converted to the numeric type of the other
    If ta.IsString Then a = Implicit(a, If(tc.IsNumeric, tc, SqlType.Int)) : ta = a.Type
    If tc.IsString Then c = Implicit(c, If(ta.IsNumeric, ta, SqlType.Int)) : tc = c.Type
    If ta.Name = "unknown" Then a = New Ex($"t_num({a.Sql})", SqlType.Unknown)
    If tc.Name = "unknown" Then c = New Ex($"t_num({c.Sql})", SqlType.Unknown)
    Dim rt = ArithType(op, ta, tc)
    If op = "/" Then
      If rt.IsInt Then
        Return New Ex($"({a.Sql} / NULLIF({c.Sql}, 0) + t_error(CASE WHEN {c.Sql} = 0 THEN 'Divide by zero error encountered.' END))", rt)
      End If
      If rt.Name = "decimal" Then Return New Ex($"round(CAST({a.Sql} AS REAL) / {c.Sql}, {rt.Scale})", rt).DivCheck(c.Sql)
      Return New Ex($"(CAST({a.Sql} AS REAL) / {c.Sql})", rt).DivCheck(c.Sql)
    End If
    If op = "%" AndAlso Not rt.IsInt Then Return New Ex($"(CAST({a.Sql} AS REAL) - CAST({c.Sql} AS REAL) * CAST(CAST({a.Sql} AS REAL) / {c.Sql} AS INTEGER))", rt)
    ' decimal arithmetic is exact in SQL Server: the REAL result is rounded to the result's scale
    If rt.Name = "decimal" Then Return New Ex($"round({a.Sql} {op} {c.Sql}, {rt.Scale})", rt)
    Return New Ex($"({a.Sql} {op} {c.Sql})", rt)
  End Function

  Private Shared Function AsDec(t As SqlType) As SqlType
    Select Case t.Name
      Case "decimal" : Return t
      Case "bigint" : Return SqlType.Dec(19, 0)
      Case "int" : Return SqlType.Dec(10, 0)
      Case "smallint" : Return SqlType.Dec(5, 0)
      Case "tinyint" : Return SqlType.Dec(3, 0)
      Case "bit" : Return SqlType.Dec(1, 0)
      Case Else : Return SqlType.Dec(18, 0)
    End Select
  End Function

  ' SQL Server's result type of an arithmetic operator.
  Private Shared Function ArithType(op As String, a As SqlType, b As SqlType) As SqlType
    If a.IsNull AndAlso b.IsNull Then Return SqlType.Int
    If a.IsNull Then Return b
    If b.IsNull Then Return a
    If a.Name = "float" OrElse b.Name = "float" OrElse a.Name = "real" OrElse b.Name = "real" Then Return SqlType.Float
    If a.IsInt AndAlso b.IsInt Then
      If a.Name = "bigint" OrElse b.Name = "bigint" Then Return SqlType.BigInt
      Return SqlType.Int
    End If
    Dim x = AsDec(a), y = AsDec(b)
    Dim p1 = x.Precision, s1 = x.Scale, p2 = y.Precision, s2 = y.Scale
    Dim p, s As Integer
    Select Case op
      Case "+", "-" : s = Math.Max(s1, s2) : p = Math.Max(p1 - s1, p2 - s2) + s + 1
      Case "*" : p = p1 + p2 + 1 : s = s1 + s2
      Case "/" : s = Math.Max(6, s1 + p2 + 1) : p = p1 - s1 + s2 + s
      Case Else : s = Math.Max(s1, s2) : p = Math.Min(p1 - s1, p2 - s2) + s
    End Select
    If p > 38 Then
      Dim intDigits = p - s
      s = Math.Max(Math.Min(s, 6), 38 - intDigits)
      If s < 0 Then s = 0
      p = 38
      If op = "*" OrElse op = "/" Then s = Math.Min(s, Math.Max(6, 38 - intDigits))
    End If
    Return SqlType.Dec(p, s)
  End Function

  ' ------------------------------------------------------------------ functions
  Private Function Fn(name As String, ps As List(Of ScalarExpression), sc As Scope, f As FunctionCall, target As String) As Ex
    If target IsNot Nothing Then Return UserFunction(target & "." & name, ps, sc)
    Dim A = Function(i As Integer) Expr(ps(i), sc)
    Dim Txt = Function(x As Ex) As String
                If x.Type.IsDate OrElse x.Type.Name = "decimal" Then Return ConvertTo(x, SqlType.VarChar(-1), -1, True).Sql
                Return x.Sql
              End Function
    Dim StrType = Function(x As Ex, n As Integer) New SqlType(If(x.Type.IsUnicode, "nvarchar", "varchar"), n)
    Dim Arity = Sub(n As Integer)
                  If ps.Count <> n Then Throw Fail($"The {name.ToLowerInvariant()} function requires {n} argument(s).", 174)
                End Sub
    If f IsNot Nothing AndAlso f.OverClause IsNot Nothing Then Return Window(name, ps, sc, f)
    Select Case name
      Case "COUNT", "COUNT_BIG"
        Dim distinct = f IsNot Nothing AndAlso f.UniqueRowFilter = UniqueRowFilter.Distinct
        Dim arg = If(ps.Count = 0 OrElse (TypeOf ps(0) Is ColumnReferenceExpression AndAlso CType(ps(0), ColumnReferenceExpression).ColumnType = ColumnType.Wildcard), "*", A(0).Sql)
        Return New Ex($"count({If(distinct, "DISTINCT ", "")}{arg})", If(name = "COUNT", SqlType.Int, SqlType.BigInt))
      Case "SUM", "AVG", "MIN", "MAX"
        Dim x = A(0)
        Dim distinct = f IsNot Nothing AndAlso f.UniqueRowFilter = UniqueRowFilter.Distinct
        Dim t = AggType(name, x.Type)
        Dim arg = x.Sql
        If x.Type.IsString AndAlso (name = "SUM" OrElse name = "AVG") Then arg = $"t_num({arg})" : t = SqlType.Float
        If x.Type.Name = "unknown" AndAlso (name = "SUM" OrElse name = "AVG") Then arg = $"t_num({arg})"
        Dim sql = $"{If(name = "SUM", "sum", name.ToLowerInvariant())}({If(distinct, "DISTINCT ", "")}{arg})"
        If name = "AVG" AndAlso t.IsInt Then sql = $"CAST({sql} AS INTEGER)"
        If (name = "SUM" OrElse name = "AVG") AndAlso t.Name = "decimal" Then sql = $"round({sql}, {t.Scale})"
        If (name = "MIN" OrElse name = "MAX") AndAlso x.Type.IsString Then sql = $"{name.ToLowerInvariant()}({If(distinct, "DISTINCT ", "")}{arg} COLLATE CI)"
        Return New Ex(sql, t)
      Case "ISNULL"
        Arity(2)
        Dim a0 = A(0), b = A(1)
        Dim t = If(a0.Type.IsNull, b.Type, a0.Type)
        Return New Ex($"COALESCE({a0.Sql}, {ConvertTo(b, t).Sql})", t)
      Case "GETDATE", "SYSDATETIME", "CURRENT_TIMESTAMP" : Return New Ex("t_now()", If(name = "SYSDATETIME", New SqlType("datetime2"), SqlType.DateTime))
      Case "GETUTCDATE", "SYSUTCDATETIME" : Return New Ex("t_utcnow()", SqlType.DateTime)
      Case "DATEADD"
        Arity(3)
        Dim d = A(2)
        If Not d.Type.IsDate Then d = Implicit(d, SqlType.DateTime)
        Return New Ex($"t_dateadd('{PartName(ps(0))}', {A(1).Sql}, {d.Sql})", If(d.Type.IsDate, d.Type, SqlType.DateTime))
      Case "DATEDIFF", "DATEDIFF_BIG"
        Arity(3)
        Return New Ex($"t_datediff('{PartName(ps(0))}', {A(1).Sql}, {A(2).Sql})", If(name = "DATEDIFF", SqlType.Int, SqlType.BigInt))
      Case "DATEPART" : Arity(2) : Return New Ex($"t_datepart('{PartName(ps(0))}', {A(1).Sql})", SqlType.Int)
      Case "DATENAME" : Arity(2) : Return New Ex($"t_datename('{PartName(ps(0))}', {A(1).Sql})", SqlType.NVarChar(30))
      Case "YEAR", "MONTH", "DAY" : Arity(1) : Return New Ex($"t_datepart('{name.ToLowerInvariant()}', {A(0).Sql})", SqlType.Int)
      ' Only the first argument is used. The optional second argument of SQL Server's EOMONTH, a
      ' number of months added before taking the month end, is ignored here.
      Case "EOMONTH" : Return New Ex($"t_eomonth({A(0).Sql})", New SqlType("date"))
      Case "LEN" : Arity(1) : Return New Ex($"t_len({Txt(A(0))})", SqlType.Int)
      Case "DATALENGTH" : Dim x = A(0) : Return New Ex($"t_datalength({x.Sql}, {If(x.Type.IsUnicode, 1, 0)})", SqlType.Int)
      Case "LEFT", "RIGHT"
        Arity(2)
        Dim x = A(0)
        Return New Ex($"t_{name.ToLowerInvariant()}({Txt(x)}, {A(1).Sql})", StrType(x, If(x.Type.IsString, x.Type.Length, 30)))
      Case "SUBSTRING"
        Arity(3)
        Dim x = A(0)
        Return New Ex($"t_substring({Txt(x)}, {A(1).Sql}, {A(2).Sql})", StrType(x, If(x.Type.IsString, x.Type.Length, 30)))
      Case "CHARINDEX"
        Return New Ex($"t_charindex({Txt(A(0))}, {Txt(A(1))}, {If(ps.Count > 2, A(2).Sql, "1")})", SqlType.Int)
      Case "PATINDEX" : Return New Ex($"t_patindex({A(0).Sql}, {Txt(A(1))})", SqlType.Int)
      Case "REPLACE"
        Arity(3)
        Dim x = A(0)
        Return New Ex($"t_replace({Txt(x)}, {Txt(A(1))}, {Txt(A(2))})", StrType(x, If(x.Type.IsString AndAlso x.Type.Length <> -1, 8000, -1)))
      Case "LTRIM", "RTRIM", "UPPER", "LOWER", "REVERSE"
        Arity(1)
        Dim x = A(0)
        Return New Ex($"t_{name.ToLowerInvariant()}({Txt(x)})", StrType(x, If(x.Type.IsString, x.Type.Length, 30)))
      Case "TRIM" : Dim x = A(0) : Return New Ex($"t_rtrim(t_ltrim({Txt(x)}))", StrType(x, If(x.Type.IsString, x.Type.Length, 30)))
      Case "REPLICATE" : Dim x = A(0) : Return New Ex($"t_replicate({Txt(x)}, {A(1).Sql})", StrType(x, -1))
      Case "SPACE" : Return New Ex($"t_replicate(' ', {A(0).Sql})", SqlType.VarChar(8000))
      Case "STUFF" : Dim x = A(0) : Return New Ex($"t_stuff({Txt(x)}, {A(1).Sql}, {A(2).Sql}, {Txt(A(3))})", StrType(x, -1))
      Case "CONCAT"
        Dim xs = ps.Select(Function(p) Expr(p, sc)).ToList()
        Dim uni = xs.Any(Function(x) x.Type.IsUnicode)
        Return New Ex("(" & String.Join(" || ", xs.Select(Function(x) $"COALESCE({Txt(x)}, '')")) & ")", New SqlType(If(uni, "nvarchar", "varchar"), -1))
      Case "STR"
        Dim len = If(ps.Count > 1, A(1).Sql, "10"), dec = If(ps.Count > 2, A(2).Sql, "0")
        Return New Ex($"printf('%*.*f', {len}, {dec}, {A(0).Sql})", SqlType.VarChar(10))
      Case "ISNUMERIC" : Return New Ex($"t_isnumeric({A(0).Sql})", SqlType.Int)
      Case "ISDATE" : Return New Ex($"t_isdate({A(0).Sql})", SqlType.Int)
      Case "ROUND"
        Dim x = A(0)
        Dim t = If(x.Type.IsInt OrElse x.Type.Name = "decimal" OrElse x.Type.IsDate, x.Type, SqlType.Float)
        If x.Type.Name = "decimal" Then t = SqlType.Dec(Math.Min(38, x.Type.Precision + 1), x.Type.Scale)
        Return New Ex($"t_round({x.Sql}, {A(1).Sql}, {If(ps.Count > 2, A(2).Sql, "0")})", t)
      Case "ABS" : Dim x = A(0) : Return New Ex($"abs({x.Sql})", x.Type)
      Case "CEILING", "FLOOR"
        Dim x = A(0)
        Dim t = If(x.Type.Name = "decimal", SqlType.Dec(x.Type.Precision, 0), x.Type)
        Return New Ex($"{If(name = "CEILING", "ceil", "floor")}({x.Sql})", t)
      Case "SIGN" : Dim x = A(0) : Return New Ex($"sign({x.Sql})", x.Type)
      ' A non-integer first argument makes the result float here. SQL Server keeps the first
      ' argument's type family for POWER, so a decimal(p, s) base gives decimal(38, s) there.
      Case "POWER" : Dim x = A(0) : Return New Ex($"power({x.Sql}, {A(1).Sql})", If(x.Type.IsInt, x.Type, SqlType.Float))
      Case "SQRT", "EXP", "LOG", "LOG10", "SIN", "COS", "TAN" : Return New Ex($"{name.ToLowerInvariant()}({A(0).Sql})", SqlType.Float)
      Case "PI" : Return New Ex("pi()", SqlType.Float)
      Case "NEWID" : Return New Ex("lower(hex(randomblob(4)) || '-' || hex(randomblob(2)) || '-4' || substr(hex(randomblob(2)),2) || '-' || substr('89ab', abs(random()) % 4 + 1, 1) || substr(hex(randomblob(2)),2) || '-' || hex(randomblob(6)))", New SqlType("uniqueidentifier"))
      Case "DB_NAME" : Return New Ex("t_dbname()", SqlType.NVarChar(128))
      ' DB_ID is the fixed value 5 here whatever database name is passed, and its argument is
      ' never translated. SQL Server returns the id of the named or current database, or NULL for
      ' an unknown name.
      Case "DB_ID" : Return Ex.Literal(5L, New SqlType("smallint"))
      ' Arguments are ignored. Names beginning with S give the connection user and the others give
      ' dbo, so USER_NAME(id) and SUSER_SNAME(sid) return the same value for any id, whereas SQL
      ' Server looks the given id up.
      Case "USER_NAME", "SUSER_SNAME", "SUSER_NAME", "CURRENT_USER", "SYSTEM_USER" : Return Ex.Literal(If(name.StartsWith("S"), TdsServer.User, "dbo"), SqlType.NVarChar(128))
      Case "HOST_NAME" : Return Ex.Literal(Environment.MachineName, SqlType.NVarChar(128))
      ' APP_NAME is always the empty string here, while SQL Server returns the application name
      ' the client sent when it connected.
      Case "APP_NAME" : Return Ex.Literal("", SqlType.NVarChar(128))
      ' SCHEMA_NAME ignores its argument and is always dbo here. SQL Server returns the name of
      ' the schema with the given id, or NULL when no such schema exists.
      Case "SCHEMA_NAME" : Return Ex.Literal("dbo", SqlType.NVarChar(128))
      ' Both functions read the newest row of one shared __ident table, and IDENT_CURRENT's
      ' table-name argument is ignored. In SQL Server, SCOPE_IDENTITY is limited to the current
      ' scope and session, and IDENT_CURRENT returns the last identity of the named table from any
      ' session.
      Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return New Ex("(SELECT last FROM __ident ORDER BY rowid DESC LIMIT 1)", SqlType.Dec(38, 0))
      Case "SERVERPROPERTY"
        Dim p = CStr(A(0).Lit).ToLowerInvariant()
        Dim v As Object = Nothing
        Select Case p
          Case "productversion" : v = "15.0.2000.5"
          Case "productlevel" : v = "RTM"
          Case "edition" : v = "Express Edition (64-bit)"
          Case "engineedition" : v = 4L
          Case "servername", "machinename" : v = Environment.MachineName
          Case "instancename" : v = Nothing
          Case "collation" : v = "SQL_Latin1_General_CP1_CI_AS"
          Case "isintegratedsecurityonly" : v = 0L
        End Select
        Return Ex.Literal(v, If(TypeOf v Is Long, SqlType.Int, SqlType.NVarChar(128)))
      Case "OBJECT_ID"
        Dim x = A(0)
        Dim kinds = If(ps.Count > 1, $" AND kind = {ConvertTo(A(1), SqlType.VarChar(2)).Sql} COLLATE CI", "")
        If x.IsLit AndAlso x.Lit IsNot Nothing Then
          Dim nm = ObjName(CStr(x.Lit))
          ' ObjName keeps only the last dotted part, so a name such as tempdb..#t also reaches
          ' this branch. Any temporary-table name gives NULL here, while SQL Server returns the id
          ' of an existing temporary table named through tempdb.
          If nm.StartsWith("#") Then Return Ex.Literal(Nothing, SqlType.Int)
          Return New Ex($"(SELECT id FROM __objects WHERE name = {SqlLit(nm)} COLLATE CI{kinds} LIMIT 1)", SqlType.Int)
        End If
        Return New Ex($"(SELECT id FROM __objects WHERE name = {x.Sql} COLLATE CI{kinds} LIMIT 1)", SqlType.Int)
      Case "OBJECT_NAME" : Return New Ex($"(SELECT name FROM __objects WHERE id = {A(0).Sql})", SqlType.NVarChar(128))
      Case "COL_LENGTH"
        Return New Ex($"(SELECT CASE WHEN len = -1 THEN -1 WHEN tname IN ('nvarchar','nchar') THEN len * 2 WHEN len IS NOT NULL THEN len ELSE 8 END FROM __columns WHERE tbl = {SqlLit(ObjName(CStr(A(0).Lit)))} AND name = {A(1).Sql})", New SqlType("smallint"))
      Case "CHAR", "NCHAR" : Return New Ex($"char({A(0).Sql})", If(name = "CHAR", SqlType.VarChar(1), SqlType.NVarChar(1)))
      Case "ASCII", "UNICODE" : Return New Ex($"unicode({A(0).Sql})", SqlType.Int)
      Case "FORMAT" : Throw Fail("The stand-in cannot translate FORMAT().")
    End Select
    Throw Fail($"'{name}' is not a recognized built-in function name.", 195)
  End Function

  Public Shared Function ObjName(s As String) As String
    Return s.Split("."c).Select(Function(p) p.Trim().Trim("["c, "]"c)).Last()
  End Function

  Private Shared Function PartName(e As ScalarExpression) As String
    If TypeOf e Is ColumnReferenceExpression Then Return CType(e, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value.ToLowerInvariant()
    If TypeOf e Is Literal Then Return CType(e, Literal).Value.ToLowerInvariant()
    Throw Fail("Invalid date part: " & e.GetType().Name)
  End Function

  Private Function Window(name As String, ps As List(Of ScalarExpression), sc As Scope, f As FunctionCall) As Ex
    Dim o = f.OverClause
    Dim parts As New List(Of String)
    If o.Partitions IsNot Nothing AndAlso o.Partitions.Count > 0 Then parts.Add("PARTITION BY " & String.Join(", ", o.Partitions.Select(Function(p) Expr(p, sc).Sql)))
    If o.OrderByClause IsNot Nothing Then
      parts.Add("ORDER BY " & String.Join(", ", o.OrderByClause.OrderByElements.Select(Function(x)
                                                                                          Dim e = Expr(x.Expression, sc)
                                                                                          Return e.Sql & If(e.Type.IsString, " COLLATE CI", "") & If(x.SortOrder = SortOrder.Descending, " DESC", "")
                                                                                        End Function)))
    End If
    Dim over = " OVER (" & String.Join(" ", parts) & ")"
    Select Case name
      Case "ROW_NUMBER" : Return New Ex("row_number()" & over, SqlType.BigInt)
      Case "RANK", "DENSE_RANK" : Return New Ex(name.ToLowerInvariant() & "()" & over, SqlType.BigInt)
      Case "NTILE" : Return New Ex($"ntile({Expr(ps(0), sc).Sql})" & over, SqlType.BigInt)
      Case "SUM", "AVG", "MIN", "MAX", "COUNT"
        Dim inner = Fn(name, ps, sc, Nothing, Nothing)
        Dim w = inner.Sql
        Dim m = Text.RegularExpressions.Regex.Match(w, "^round\((.*), (\d+)\)$", Text.RegularExpressions.RegexOptions.Singleline)
        If m.Success Then Return New Ex($"round({m.Groups(1).Value}{over}, {m.Groups(2).Value})", inner.Type)
        m = Text.RegularExpressions.Regex.Match(w, "^CAST\((.*) AS INTEGER\)$", Text.RegularExpressions.RegexOptions.Singleline)
        If m.Success Then Return New Ex($"CAST({m.Groups(1).Value}{over} AS INTEGER)", inner.Type)
        Return New Ex(w & over, inner.Type)
    End Select
    Throw Fail($"The stand-in cannot translate the window function {name}.")
  End Function

  ' dbo.f(args): removechar is done natively; any other scalar function whose body is one RETURN is inlined.
  Private Function UserFunction(full As String, ps As List(Of ScalarExpression), sc As Scope) As Ex
    Dim name = ObjName(full)
    Dim fo = Db.GetObject(name, "FN")
    If fo Is Nothing Then Throw Fail($"Cannot find either column ""dbo"" or the user-defined function or aggregate ""{full}"", or the name is ambiguous.", 4121)
    Dim def = Routines.ParseFunction(fo.Definition)
    Dim rt = TypeOfRef(CType(def.ReturnType, ScalarFunctionReturnType).DataType)
    Dim args = ps.Select(Function(p) Expr(p, sc)).ToList()
    If name.Equals("removechar", StringComparison.OrdinalIgnoreCase) Then
      If rt.IsNumeric Then Return New Ex($"t_digitsnum({args(0).Sql})", rt)
      Return New Ex($"t_digits({args(0).Sql})", rt)
    End If
    Dim ret = Routines.SingleReturn(def)
    If ret Is Nothing Then Throw Fail($"The stand-in can only run scalar functions whose body is one RETURN: {name}.")
    Dim saved = Inline
    Inline = New Dictionary(Of String, Ex)(StringComparer.OrdinalIgnoreCase)
    For i = 0 To def.Parameters.Count - 1
      Dim pt = TypeOfRef(def.Parameters(i).DataType)
      Inline(def.Parameters(i).VariableName.Value) = ConvertTo(If(i < args.Count, args(i), Ex.Literal(Nothing, pt)), pt)
    Next
    Try
      Dim body = Expr(ret, New Scope())
      Return ConvertTo(New Ex("(" & body.Sql & ")", body.Type), rt)
    Finally
      Inline = saved
    End Try
  End Function

  ' ------------------------------------------------------------------ predicates
  Private Function Compare(a As Ex, op As String, b As Ex) As String
    Dim coll = If(a.Type.IsString AndAlso b.Type.IsString, " COLLATE CI", "")
    Return $"{a.Sql} {op} {b.Sql}{coll}"
  End Function

  Public Function Bool(b As BooleanExpression, sc As Scope) As String
    Select Case True
      Case TypeOf b Is BooleanComparisonExpression
        Dim c = CType(b, BooleanComparisonExpression)
        Dim x = Expr(c.FirstExpression, sc), y = Expr(c.SecondExpression, sc)
        Unify(x, y)
        Dim op As String
        Select Case c.ComparisonType
          Case BooleanComparisonType.Equals : op = "="
          Case BooleanComparisonType.GreaterThan : op = ">"
          Case BooleanComparisonType.LessThan : op = "<"
          Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : op = ">="
          Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : op = "<="
          Case Else : op = "<>"
        End Select
        Return "(" & Compare(x, op, y) & ")"
      Case TypeOf b Is BooleanBinaryExpression
        Dim c = CType(b, BooleanBinaryExpression)
        Return $"({Bool(c.FirstExpression, sc)} {If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, "AND", "OR")} {Bool(c.SecondExpression, sc)})"
      Case TypeOf b Is BooleanNotExpression : Return $"(NOT {Bool(CType(b, BooleanNotExpression).Expression, sc)})"
      Case TypeOf b Is BooleanParenthesisExpression : Return Bool(CType(b, BooleanParenthesisExpression).Expression, sc)
      Case TypeOf b Is BooleanIsNullExpression
        Dim c = CType(b, BooleanIsNullExpression)
        Return $"({Expr(c.Expression, sc).Sql} IS {If(c.IsNot, "NOT ", "")}NULL)"
      Case TypeOf b Is LikePredicate
        Dim c = CType(b, LikePredicate)
        Dim x = Expr(c.FirstExpression, sc), p = Expr(c.SecondExpression, sc)
        Dim xs = If(x.Type.IsString, x.Sql, ConvertTo(x, SqlType.VarChar(-1), -1, True).Sql)
        Dim ps = If(p.Type.IsString, p.Sql, ConvertTo(p, SqlType.VarChar(-1), -1, True).Sql)
        Dim esc = If(c.EscapeExpression IsNot Nothing, " ESCAPE " & Expr(c.EscapeExpression, sc).Sql, "")
        If p.IsLit AndAlso p.Lit IsNot Nothing AndAlso CStr(p.Lit).Contains("[") AndAlso esc = "" Then
          Return $"({If(c.NotDefined, "NOT ", "")}t_like({xs}, {ps}))"
        End If
        Return $"({xs} {If(c.NotDefined, "NOT ", "")}LIKE {ps}{esc})"
      Case TypeOf b Is InPredicate
        Dim c = CType(b, InPredicate)
        Dim x = Expr(c.Expression, sc)
        Dim notS = If(c.NotDefined, "NOT ", "")
        If c.Subquery IsNot Nothing Then
          Dim r = Query(c.Subquery.QueryExpression, sc)
          Dim inner As New Ex(Q(ColNames.SqlName(r.Cols(0))), r.Cols(0).Type)
          Unify(x, inner)
          Dim coll = If(x.Type.IsString AndAlso inner.Type.IsString, " COLLATE CI", "")
          Return $"({x.Sql}{coll} {notS}IN (SELECT {inner.Sql} FROM ({r.Sql})))"
        End If
        Dim vals As New List(Of String)
        For Each v In c.Values
          Dim y = Expr(v, sc)
          Unify(x, y)
          vals.Add(y.Sql)
        Next
        Return $"({x.Sql}{If(x.Type.IsString, " COLLATE CI", "")} {notS}IN ({String.Join(", ", vals)}))"
      Case TypeOf b Is ExistsPredicate
        Dim r = Query(CType(b, ExistsPredicate).Subquery.QueryExpression, sc)
        Return $"(EXISTS ({r.Sql}))"
      Case TypeOf b Is BooleanTernaryExpression
        Dim c = CType(b, BooleanTernaryExpression)
        Dim x = Expr(c.FirstExpression, sc), lo = Expr(c.SecondExpression, sc), hi = Expr(c.ThirdExpression, sc)
        Dim x1 = x, x2 = x
        Unify(x1, lo) : Unify(x2, hi)
        Dim coll = If(x1.Type.IsString AndAlso lo.Type.IsString, " COLLATE CI", "")
        Dim notS = If(c.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, "NOT ", "")
        Return $"({notS}({x1.Sql} >= {lo.Sql}{coll} AND {x2.Sql} <= {hi.Sql}{coll}))"
    End Select
    Throw Fail("The stand-in cannot translate this condition: " & b.GetType().Name)
  End Function
End Class

' The SQLite name of each result column, where it differs from the name SQL Server reports.
Public Module ColNames
  Private ReadOnly Map As New System.Runtime.CompilerServices.ConditionalWeakTable(Of ColInfo, String)
  Public Property SqlName(c As ColInfo) As String
    Get
      Dim s As String = Nothing
      If Map.TryGetValue(c, s) Then Return s
      Return c.Name
    End Get
    Set(value As String)
      Map.AddOrUpdate(c, value)
    End Set
  End Property
End Module

Friend Module ExExtensions
  <Runtime.CompilerServices.Extension>
  Function DivCheck(e As Ex, divisor As String) As Ex
    Return New Ex($"({e.Sql} + t_error(CASE WHEN {divisor} = 0 THEN 'Divide by zero error encountered.' END))", e.Type)
  End Function
End Module
