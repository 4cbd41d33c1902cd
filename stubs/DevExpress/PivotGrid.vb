' Stand-in for DevExpress (XtraPivotGrid: a pivot grid computing a cross-tab with totals from its data source, shown in a DataGridView), written for this program.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.Native

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea = 0
        ColumnArea = 1
        FilterArea = 2
        DataArea = 3
    End Enum

    Public Class PivotGridField
        Inherits Component

        Friend Owner As PivotGridControl
        Private _area As PivotArea = PivotArea.FilterArea
        Private _areaIndex As Integer = -1
        Private _fieldName As String = ""
        Private _caption As String = ""
        Private ReadOnly _cellFormat As New FormatInfo()

        Public Sub New()
            AddHandler _cellFormat.Changed, Sub() Changed()
        End Sub

        Public Sub New(fieldName As String, area As PivotArea)
            Me.New()
            _fieldName = fieldName : _area = area
        End Sub

        Public Property Name As String = ""
        Public Property Width As Integer = 100

        Public Property Area As PivotArea
            Get
                Return _area
            End Get
            Set(value As PivotArea)
                _area = value : Changed()
            End Set
        End Property

        Public Property AreaIndex As Integer
            Get
                Return _areaIndex
            End Get
            Set(value As Integer)
                _areaIndex = value : Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "") : Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return If(_caption <> "", _caption, _fieldName)
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property

        Public ReadOnly Property CellFormat As FormatInfo
            Get
                Return _cellFormat
            End Get
        End Property

        Friend Function FormatCell(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Dim fs = _cellFormat.FormatString.Trim().Trim(""""c)
            If fs <> "" AndAlso TypeOf v Is IFormattable Then
                Try
                    Dim m = Regex.Match(fs, "^\{(?:0)?:?([^{}]+)\}$")
                    If m.Success Then Return CType(v, IFormattable).ToString(m.Groups(1).Value, Nothing)
                    If fs.Contains("{0") Then Return String.Format(fs, v)
                    Return CType(v, IFormattable).ToString(fs, Nothing)
                Catch
                End Try
            End If
            If TypeOf v Is Decimal Then Return CDec(v).ToString("0.##")
            Return v.ToString()
        End Function

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate(True) : Owner.ScheduleCompute()
        End Sub
    End Class

    Public Class PivotGridFieldCollection
        Inherits CollectionBase

        Friend Owner As PivotGridControl

        Default Public ReadOnly Property Item(index As Integer) As PivotGridField
            Get
                Return CType(List(index), PivotGridField)
            End Get
        End Property

        Default Public ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                For Each f As PivotGridField In List
                    If String.Equals(f.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(f.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                Return Nothing
            End Get
        End Property

        Public Function Add(field As PivotGridField) As Integer
            Return List.Add(field)
        End Function

        Public Function Add(fieldName As String, area As PivotArea) As PivotGridField
            Dim f As New PivotGridField(fieldName, area)
            Add(f)
            Return f
        End Function

        Public Sub AddRange(fields As PivotGridField())
            For Each f In fields
                Add(f)
            Next
        End Sub

        Public Sub Remove(field As PivotGridField)
            If List.Contains(field) Then List.Remove(field)
        End Sub

        Friend Function IndexOf(field As PivotGridField) As Integer
            Return List.IndexOf(field)
        End Function

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            CType(value, PivotGridField).Owner = Owner
            If Owner IsNot Nothing Then Owner.ScheduleCompute()
        End Sub

        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            CType(value, PivotGridField).Owner = Nothing
            If Owner IsNot Nothing Then Owner.ScheduleCompute()
        End Sub

        Protected Overrides Sub OnClearComplete()
            If Owner IsNot Nothing Then Owner.ScheduleCompute()
        End Sub
    End Class

    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize, DevExpress.XtraGrid.IPrintTableSource

        Private Enum RowKind
            Data
            SubTotal
            GrandTotal
        End Enum

        Private ReadOnly _fields As New PivotGridFieldCollection()
        Private ReadOnly _grid As New DataGridView()
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _bound As IBindingList
        Private _pending As Boolean
        Private _initCount As Integer
        Private _dirty As Boolean = True
        Private _table As PrintTable
        Private _kinds As New List(Of RowKind)

        Public Sub New()
            _fields.Owner = Me
            With _grid
                .Dock = DockStyle.Fill
                .ReadOnly = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .RowHeadersVisible = False
                .BackgroundColor = Color.White
                .BorderStyle = BorderStyle.None
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .VirtualMode = True
            End With
            AddHandler _grid.CellValueNeeded, AddressOf Grid_CellValueNeeded
            AddHandler _grid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler _grid.Click, Sub(s, e) OnClick(e)
            AddHandler _grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            Controls.Add(_grid)
        End Sub

        Public ReadOnly Property Fields As PivotGridFieldCollection
            Get
                Return _fields
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Rebind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Rebind()
            End Set
        End Property

        Public Sub RefreshData()
            _dirty = True
            ScheduleCompute()
        End Sub

        Private Sub Rebind()
            If _bound IsNot Nothing Then RemoveHandler _bound.ListChanged, AddressOf OnListChanged
            _bound = TryCast(ResolveList(), IBindingList)
            If _bound IsNot Nothing Then AddHandler _bound.ListChanged, AddressOf OnListChanged
            ScheduleCompute()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            ScheduleCompute()
        End Sub

        Private Function ResolveList() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
            Catch
                Return Nothing
            End Try
        End Function

        Friend Sub ScheduleCompute()
            _dirty = True
            If _initCount > 0 OrElse _pending Then Return
            If IsHandleCreated AndAlso Not IsDisposed Then
                _pending = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  _pending = False
                                                  ShowTable()
                                              End Sub))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ShowTable()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initCount = Math.Max(0, _initCount - 1)
            If _initCount = 0 Then ScheduleCompute()
        End Sub

        ''' <summary>
        ''' The result is shown as a flat, read-only DataGridView, so users cannot drag field
        ''' headers between areas or collapse groups as they can in the DevExpress pivot grid.
        ''' </summary>
        Private Sub ShowTable()
            Dim t = GetTable()
            _grid.RowCount = 0
            _grid.Columns.Clear()
            For Each c In t.Columns
                Dim dc As New DataGridViewTextBoxColumn With {.HeaderText = c.Caption, .Width = CInt(c.Width), .SortMode = DataGridViewColumnSortMode.NotSortable}
                dc.DefaultCellStyle.Alignment = If(c.IsNumeric, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
                _grid.Columns.Add(dc)
            Next
            If t.Columns.Count > 0 Then _grid.RowCount = t.Rows.Count
            _grid.Invalidate()
        End Sub

        Private Sub Grid_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            If _table Is Nothing OrElse e.RowIndex >= _table.Rows.Count Then Return
            Dim r = _table.Rows(e.RowIndex)
            If e.ColumnIndex < r.Length Then e.Value = r(e.ColumnIndex)
        End Sub

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _kinds.Count Then Return
            If _kinds(e.RowIndex) <> RowKind.Data Then
                e.CellStyle.Font = New Font(_grid.Font, FontStyle.Bold)
                e.CellStyle.BackColor = If(_kinds(e.RowIndex) = RowKind.GrandTotal, Color.FromArgb(225, 228, 235), Color.FromArgb(240, 242, 246))
            End If
        End Sub

        ' ---------- the cross-tab ----------

        Private Function Ordered(area As PivotArea) As List(Of PivotGridField)
            Return _fields.Cast(Of PivotGridField)().Where(Function(f) f.Area = area).
                OrderBy(Function(f) If(f.AreaIndex < 0, Integer.MaxValue, f.AreaIndex)).ThenBy(Function(f) _fields.IndexOf(f)).ToList()
        End Function

        Private Shared Function ToNumber(v As Object, ByRef d As Decimal) As Boolean
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            If TypeOf v Is String Then Return Decimal.TryParse(CStr(v), d)
            Try
                d = Convert.ToDecimal(v)
                Return True
            Catch
                Return False
            End Try
        End Function

        Private Shared Function KeyText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            Return v.ToString()
        End Function

        Private Class PathNode
            Public Value As Object
            Public Text As String
            Public Key As String
            Public ReadOnly Children As New List(Of PathNode)
            Public ReadOnly Index As New Dictionary(Of String, PathNode)
        End Class

        Private Shared Function AddPath(root As PathNode, values As Object()) As String
            Dim node = root
            Dim key = ""
            For Each v In values
                Dim t = KeyText(v)
                key &= ChrW(1) & t
                Dim child As PathNode = Nothing
                If Not node.Index.TryGetValue(t, child) Then
                    child = New PathNode With {.Value = v, .Text = t, .Key = key}
                    node.Index(t) = child
                    node.Children.Add(child)
                End If
                node = child
            Next
            Return key
        End Function

        Private Shared Sub SortTree(n As PathNode)
            ' Every level is sorted ascending by value; DevExpress lets each field set its own
            ' sort order.
            n.Children.Sort(Function(a, b) DevExpress.XtraGrid.Views.Base.ColumnView.CompareValues(a.Value, b.Value))
            For Each c In n.Children
                SortTree(c)
            Next
        End Sub

        Private Shared Sub Leaves(n As PathNode, res As List(Of PathNode))
            If n.Children.Count = 0 Then res.Add(n) : Return
            For Each c In n.Children
                Leaves(c, res)
            Next
        End Sub

        Friend Function GetTable() As PrintTable
            If Not _dirty AndAlso _table IsNot Nothing Then Return _table
            _dirty = False
            Dim t As New PrintTable()
            Dim kinds As New List(Of RowKind)
            ' Only row, column and data fields are used; filter-area fields are ignored, while
            ' DevExpress shows them as header buttons that filter the source rows.
            Dim rowF = Ordered(PivotArea.RowArea), colF = Ordered(PivotArea.ColumnArea), dataF = Ordered(PivotArea.DataArea)
            Dim list = ResolveList()
            Dim props = If(list Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(list))
            Dim sums As New Dictionary(Of String, Decimal?())
            Dim rowRoot As New PathNode With {.Key = ""}, colRoot As New PathNode With {.Key = ""}
            If list IsNot Nothing AndAlso props IsNot Nothing Then
                Dim pr = rowF.Select(Function(f) props.Find(f.FieldName, True)).ToArray()
                Dim pc = colF.Select(Function(f) props.Find(f.FieldName, True)).ToArray()
                Dim pd = dataF.Select(Function(f) props.Find(f.FieldName, True)).ToArray()
                For Each item In list
                    Dim rv = pr.Select(Function(p) If(p Is Nothing, Nothing, p.GetValue(item))).ToArray()
                    Dim cv = pc.Select(Function(p) If(p Is Nothing, Nothing, p.GetValue(item))).ToArray()
                    AddPath(rowRoot, rv) : AddPath(colRoot, cv)
                    Dim vals(pd.Length - 1) As Decimal?
                    For i = 0 To pd.Length - 1
                        Dim d As Decimal
                        ' Data fields are always summed, and values that don't convert to Decimal
                        ' are skipped; DevExpress lets each field pick another summary type such
                        ' as count, average, minimum or maximum.
                        If pd(i) IsNot Nothing AndAlso ToNumber(pd(i).GetValue(item), d) Then vals(i) = d
                    Next
                    ' Add to every row prefix x column prefix, for the totals.
                    Dim rks As New List(Of String) From {""}, cks As New List(Of String) From {""}
                    Dim acc = ""
                    For Each v In rv
                        acc &= ChrW(1) & KeyText(v) : rks.Add(acc)
                    Next
                    acc = ""
                    For Each v In cv
                        acc &= ChrW(1) & KeyText(v) : cks.Add(acc)
                    Next
                    For Each a In rks
                        For Each b In cks
                            Dim k = a & ChrW(2) & b
                            Dim s As Decimal?() = Nothing
                            If Not sums.TryGetValue(k, s) Then
                                ReDim s(pd.Length - 1)
                                sums(k) = s
                            End If
                            For i = 0 To pd.Length - 1
                                If vals(i).HasValue Then s(i) = s(i).GetValueOrDefault() + vals(i).Value
                            Next
                        Next
                    Next
                Next
            End If
            SortTree(rowRoot)
            SortTree(colRoot)
            Dim colLeaves As New List(Of PathNode)
            ' Only the deepest column combinations get columns, plus one grand total per data
            ' field; with two or more column fields there are no column subtotals, which
            ' DevExpress shows for each outer column value by default.
            If colF.Count > 0 Then Leaves(colRoot, colLeaves)
            ' Columns: one per row field, then data fields per column value, then grand totals.
            For Each f In rowF
                t.Columns.Add(New PrintColumn With {.Caption = f.Caption, .Width = Math.Max(40, f.Width)})
            Next
            Dim dataCols As New List(Of Tuple(Of String, Integer))
            For Each cl In colLeaves
                For i = 0 To dataF.Count - 1
                    Dim cap = cl.Key.Replace(ChrW(1), " ").Trim()
                    If dataF.Count > 1 Then cap &= " | " & dataF(i).Caption
                    dataCols.Add(Tuple.Create(cl.Key, i))
                    t.Columns.Add(New PrintColumn With {.Caption = cap, .Width = Math.Max(60, dataF(i).Width), .IsNumeric = True, .Alignment = StringAlignment.Far})
                Next
            Next
            For i = 0 To dataF.Count - 1
                dataCols.Add(Tuple.Create("", i))
                Dim cap = If(colF.Count > 0, "Grand Total" & If(dataF.Count > 1, " | " & dataF(i).Caption, ""), dataF(i).Caption)
                t.Columns.Add(New PrintColumn With {.Caption = cap, .Width = Math.Max(60, dataF(i).Width), .IsNumeric = True, .Alignment = StringAlignment.Far})
            Next
            If t.Columns.Count = 0 Then
                _table = t : _kinds = kinds
                Return t
            End If
            Dim addRow = Sub(rowKey As String, labels As String(), kind As RowKind)
                             Dim texts(t.Columns.Count - 1) As String
                             Dim vals(t.Columns.Count - 1) As Object
                             For i = 0 To rowF.Count - 1
                                 texts(i) = If(i < labels.Length, labels(i), "")
                             Next
                             For j = 0 To dataCols.Count - 1
                                 Dim s As Decimal?() = Nothing
                                 If sums.TryGetValue(rowKey & ChrW(2) & dataCols(j).Item1, s) AndAlso s(dataCols(j).Item2).HasValue Then
                                     vals(rowF.Count + j) = s(dataCols(j).Item2).Value
                                     texts(rowF.Count + j) = dataF(dataCols(j).Item2).FormatCell(s(dataCols(j).Item2).Value)
                                 Else
                                     texts(rowF.Count + j) = ""
                                 End If
                             Next
                             t.Rows.Add(texts)
                             t.Values.Add(vals)
                             kinds.Add(kind)
                         End Sub
            Dim walk As Action(Of PathNode, Integer, String()) = Nothing
            walk = Sub(n As PathNode, level As Integer, labels As String())
                       For Each c In n.Children
                           Dim lab = CType(labels.Clone(), String())
                           lab(level) = c.Text
                           If c.Children.Count = 0 Then
                               addRow(c.Key, lab, RowKind.Data)
                           Else
                               walk(c, level + 1, lab)
                               Dim tl(rowF.Count - 1) As String
                               For i = 0 To level - 1
                                   tl(i) = lab(i)
                               Next
                               ' Total captions are fixed English text here, while DevExpress
                               ' takes them from its localizer.
                               tl(level) = c.Text & " Total"
                               addRow(c.Key, tl, RowKind.SubTotal)
                           End If
                       Next
                   End Sub
            If rowF.Count > 0 Then
                Dim empty(rowF.Count - 1) As String
                walk(rowRoot, 0, empty)
                Dim gl(rowF.Count - 1) As String
                gl(0) = "Grand Total"
                addRow("", gl, RowKind.GrandTotal)
            Else
                addRow("", New String() {}, RowKind.GrandTotal)
            End If
            _table = t
            _kinds = kinds
            Return t
        End Function

        Friend Function BuildTable() As PrintTable Implements DevExpress.XtraGrid.IPrintTableSource.BuildTable
            Return GetTable()
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _bound IsNot Nothing Then RemoveHandler _bound.ListChanged, AddressOf OnListChanged
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
