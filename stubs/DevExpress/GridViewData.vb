' Stand-in for DevExpress (XtraGrid base views: binding, row handles, sorting, grouping, filtering, summaries), written for this program.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum GridAnimationType
        [Default] = 0
        AnimateAllContent = 1
        AnimateFocusedItem = 2
        NeverAnimate = 3
    End Enum

    Public Class ViewFilter
        Friend View As ColumnView
        Public Sub Clear()
            If View IsNot Nothing Then View.ActiveFilterString = ""
        End Sub
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Friend InitCount As Integer
        Friend UpdateCount As Integer

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If value Is _grid Then Return
                _grid = value
                If value IsNot Nothing Then
                    If Not value.ViewCollection.Contains(Me) Then value.ViewCollection.Add(Me)
                    If value.MainView Is Nothing Then value.MainView = Me
                End If
            End Set
        End Property

        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event PrintInitialize As PrintInitializeEventHandler

        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub
        Friend Sub RaisePrintInitialize(e As PrintInitializeEventArgs)
            RaiseEvent PrintInitialize(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            InitCount = Math.Max(0, InitCount - 1)
            If InitCount = 0 Then OnLayoutChanged(True)
        End Sub

        Public Sub BeginUpdate()
            UpdateCount += 1
        End Sub

        Public Sub EndUpdate()
            UpdateCount = Math.Max(0, UpdateCount - 1)
            If UpdateCount = 0 Then OnLayoutChanged(True)
        End Sub

        Friend MustOverride Sub SetDataSource(list As IList)
        Friend MustOverride Sub OnLayoutChanged(dataShape As Boolean)
        Friend MustOverride Sub AttachTo(grid As GridControl)
        Friend MustOverride Sub DetachFrom(grid As GridControl)
        Friend MustOverride Function BuildTable() As DevExpress.XtraPrinting.Native.PrintTable
    End Class

    ' A group of data rows with the same key in the grouped columns.
    Friend Class GroupInfo
        Public Handle As Integer
        Public Level As Integer
        Public Column As GridColumn
        Public Value As Object
        Public Path As String
        Public Parent As GroupInfo
        Public ReadOnly Children As New List(Of GroupInfo)
        Public ReadOnly Members As New List(Of Integer)
    End Class

    Friend Enum DisplayKind
        Data
        Group
        GroupFooter
    End Enum

    Friend Structure DisplayRow
        Public Kind As DisplayKind
        Public Handle As Integer
        Public Group As GroupInfo
    End Structure

    Public Class ColumnView
        Inherits BaseView

        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Private ReadOnly _columns As New GridColumnCollection()
        Private ReadOnly _filter As New ViewFilter()
        Private _filterString As String = ""
        Friend List As IList
        Friend Props As PropertyDescriptorCollection
        Private _bindingList As IBindingList
        Friend ReadOnly HandleToList As New List(Of Integer)
        Private ReadOnly _listToHandle As New Dictionary(Of Integer, Integer)
        Friend ReadOnly Groups As New List(Of GroupInfo)
        Friend ReadOnly AllGroups As New List(Of GroupInfo)
        Friend ReadOnly ExpandedPaths As New HashSet(Of String)
        Friend ExpandAllByDefault As Boolean
        Private ReadOnly _unbound As New Dictionary(Of GridColumn, Dictionary(Of Integer, Object))
        Private _dataDirty As Boolean = True
        Private _building As Boolean
        Friend SuppressListChanged As Boolean
        Private _focused As Integer = InvalidRowHandle
        Private _focusedColumn As GridColumn

        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler

        Public Sub New()
            _columns.View = Me
            _filter.View = Me
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property ActiveFilter As ViewFilter
            Get
                Return _filter
            End Get
        End Property

        Public Property ActiveFilterString As String
            Get
                Return _filterString
            End Get
            Set(value As String)
                value = If(value, "")
                If value = _filterString Then Return
                _filterString = value
                MarkDataDirty()
            End Set
        End Property

        ' ---------- binding ----------

        Friend Overrides Sub SetDataSource(newList As IList)
            If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
            List = newList
            _bindingList = TryCast(newList, IBindingList)
            If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf OnListChanged
            Props = If(newList Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(newList))
            _unbound.Clear()
            If newList IsNot Nothing AndAlso _columns.Count = 0 Then PopulateColumnsCore()
            _focused = InvalidRowHandle
            MarkDataDirty()
            EnsureData()
            If HandleToList.Count > 0 Then _focused = 0
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If SuppressListChanged Then Return
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then
                Props = ListBindingHelper.GetListItemProperties(List)
            End If
            If e.ListChangedType = ListChangedType.ItemChanged Then
                OnLayoutChanged(False)
            Else
                MarkDataDirty()
            End If
        End Sub

        Friend Sub MarkDataDirty()
            _dataDirty = True
            OnLayoutChanged(True)
        End Sub

        Friend Overrides Sub OnLayoutChanged(dataShape As Boolean)
            If dataShape Then _dataDirty = True
            If InitCount > 0 OrElse UpdateCount > 0 Then Return
            If GridControl IsNot Nothing Then GridControl.ScheduleSync()
        End Sub

        Friend Overrides Sub AttachTo(grid As GridControl)
        End Sub

        Friend Overrides Sub DetachFrom(grid As GridControl)
        End Sub

        Friend Overrides Function BuildTable() As DevExpress.XtraPrinting.Native.PrintTable
            Return New DevExpress.XtraPrinting.Native.PrintTable()
        End Function

        Friend Function FindProperty(fieldName As String) As PropertyDescriptor
            If Props Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return Props.Find(fieldName, True)
        End Function

        Friend Function GetColumnType(col As GridColumn) As Type
            If col.UnboundType <> UnboundColumnType.Bound Then
                Select Case col.UnboundType
                    Case UnboundColumnType.Integer : Return GetType(Integer)
                    Case UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case UnboundColumnType.DateTime : Return GetType(Date)
                    Case UnboundColumnType.Boolean : Return GetType(Boolean)
                    Case UnboundColumnType.String : Return GetType(String)
                End Select
                Return GetType(Object)
            End If
            Dim p = FindProperty(col.FieldName)
            If p Is Nothing Then Return Nothing
            Return If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
        End Function

        Public Sub PopulateColumns()
            PopulateColumnsCore()
        End Sub

        Private Sub PopulateColumnsCore()
            _columns.Clear()
            If Props Is Nothing Then Return
            Dim i As Integer = 0
            For Each p As PropertyDescriptor In Props
                If GetType(IList).IsAssignableFrom(p.PropertyType) AndAlso p.PropertyType IsNot GetType(Byte()) Then Continue For
                Dim c As New GridColumn()
                c.FieldName = p.Name
                c.Name = "col" & GridColumnNames.Clean(p.Name)
                c.RawVisible = True
                c.RawVisibleIndex = i
                _columns.Add(c)
                i += 1
            Next
            OnLayoutChanged(True)
        End Sub

        Public Sub RefreshData()
            MarkDataDirty()
        End Sub

        ' ---------- column bookkeeping ----------

        Friend Sub OnColumnAdded(c As GridColumn)
            If c.RawVisible Then OnColumnVisibleIndexChanged(c, If(c.RawVisibleIndex < 0, Integer.MaxValue, c.RawVisibleIndex))
            OnLayoutChanged(True)
        End Sub

        Friend Sub OnColumnsChanged()
            OnLayoutChanged(True)
        End Sub

        Friend Sub OnColumnChanged(c As GridColumn, dataShape As Boolean)
            OnLayoutChanged(dataShape)
        End Sub

        Friend Sub OnSummaryChanged()
            OnLayoutChanged(False)
        End Sub

        Friend Function VisibleColumnsOrdered() As List(Of GridColumn)
            Dim l As New List(Of GridColumn)
            For Each c As GridColumn In _columns
                If c.RawVisible AndAlso c.RawVisibleIndex >= 0 Then l.Add(c)
            Next
            Return l.OrderBy(Function(c) c.RawVisibleIndex).ThenBy(Function(c) _columns.IndexOf(c)).ToList()
        End Function

        Private Sub Renumber(l As List(Of GridColumn))
            For i = 0 To l.Count - 1
                l(i).RawVisibleIndex = i
            Next
        End Sub

        Friend Sub OnColumnVisibleChanged(c As GridColumn)
            Dim l = VisibleColumnsOrdered()
            l.Remove(c)
            If c.RawVisible Then
                c.RawVisibleIndex = l.Count
                l.Add(c)
            Else
                c.RawVisibleIndex = -1
            End If
            Renumber(l)
        End Sub

        Friend Sub OnColumnVisibleIndexChanged(c As GridColumn, index As Integer)
            Dim l = VisibleColumnsOrdered()
            l.Remove(c)
            If index < 0 Then
                c.RawVisible = False
                c.RawVisibleIndex = -1
            Else
                c.RawVisible = True
                l.Insert(Math.Min(index, l.Count), c)
            End If
            Renumber(l)
        End Sub

        Friend Function GroupedColumns() As List(Of GridColumn)
            Dim l As New List(Of GridColumn)
            For Each c As GridColumn In _columns
                If c.RawGroupIndex >= 0 Then l.Add(c)
            Next
            Return l.OrderBy(Function(c) c.RawGroupIndex).ToList()
        End Function

        Public ReadOnly Property GroupCount As Integer
            Get
                Return GroupedColumns().Count
            End Get
        End Property

        Friend Sub OnColumnGroupIndexChanged(c As GridColumn, index As Integer)
            Dim l = GroupedColumns()
            l.Remove(c)
            If index >= 0 Then l.Insert(Math.Min(index, l.Count), c) Else c.RawGroupIndex = -1
            For i = 0 To l.Count - 1
                l(i).RawGroupIndex = i
            Next
        End Sub

        Friend Function NextSortIndex() As Integer
            Dim m = -1
            For Each c As GridColumn In _columns
                m = Math.Max(m, c.SortIndex)
            Next
            Return m + 1
        End Function

        Public Sub ClearSorting()
            For Each c As GridColumn In _columns
                c.ClearSortRaw()
            Next
            MarkDataDirty()
        End Sub

        ' ---------- building row handles ----------

        Friend Sub EnsureData()
            If _dataDirty AndAlso Not _building Then RebuildData()
        End Sub

        Private Function FilteredIndices() As List(Of Integer)
            Dim res As New List(Of Integer)
            If List Is Nothing Then Return res
            Dim n = List.Count
            Dim keep As HashSet(Of DataRow) = Nothing
            ' The filter string is applied only when the bound list holds DataRowView items, after
            ' turning Contains, StartsWith, EndsWith, == and != into DataTable.Select syntax; for
            ' any other list every row stays visible, unlike DevExpress, which filters any bound
            ' data source.
            If _filterString.Trim() <> "" AndAlso n > 0 Then
                Dim drv = TryCast(List(0), DataRowView)
                If drv IsNot Nothing Then
                    Try
                        keep = New HashSet(Of DataRow)(drv.Row.Table.Select(ToDataViewFilter(_filterString)))
                    Catch
                        keep = Nothing
                    End Try
                End If
            End If
            For i = 0 To n - 1
                If keep IsNot Nothing Then
                    Dim drv = TryCast(List(i), DataRowView)
                    If drv IsNot Nothing AndAlso Not keep.Contains(drv.Row) Then Continue For
                End If
                res.Add(i)
            Next
            Return res
        End Function

        Private Shared Function ToDataViewFilter(s As String) As String
            s = Regex.Replace(s, "Contains\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '%$2%'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "StartsWith\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '$2%'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "EndsWith\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '%$2'", RegexOptions.IgnoreCase)
            s = s.Replace("==", "=").Replace("!=", "<>")
            Return s
        End Function

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim an = a Is Nothing OrElse IsDBNull(a), bn = b Is Nothing OrElse IsDBNull(b)
            If an AndAlso bn Then Return 0
            If an Then Return -1
            If bn Then Return 1
            Try
                If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
                If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            Catch
            End Try
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Function ListValue(listIndex As Integer, col As GridColumn) As Object
            If col.UnboundType <> UnboundColumnType.Bound Then Return GetUnboundValue(listIndex, col)
            Dim p = FindProperty(col.FieldName)
            If p Is Nothing OrElse List Is Nothing OrElse listIndex < 0 OrElse listIndex >= List.Count Then Return Nothing
            Try
                Return p.GetValue(List(listIndex))
            Catch
                Return Nothing
            End Try
        End Function

        Private Sub RebuildData()
            _building = True
            Try
                _dataDirty = False
                Dim rows = FilteredIndices()
                Dim groupCols = GroupedColumns()
                Dim keys As New List(Of KeyValuePair(Of GridColumn, Integer))
                For Each c In groupCols
                    keys.Add(New KeyValuePair(Of GridColumn, Integer)(c, If(c.SortOrder = ColumnSortOrder.Descending, -1, 1)))
                Next
                For Each c In _columns.Cast(Of GridColumn)().Where(Function(x) x.SortOrder <> ColumnSortOrder.None AndAlso x.RawGroupIndex < 0).OrderBy(Function(x) x.SortIndex)
                    keys.Add(New KeyValuePair(Of GridColumn, Integer)(c, If(c.SortOrder = ColumnSortOrder.Descending, -1, 1)))
                Next
                Dim cache As New Dictionary(Of Integer, Object())
                If keys.Count > 0 Then
                    For Each r In rows
                        Dim vals(keys.Count - 1) As Object
                        For k = 0 To keys.Count - 1
                            vals(k) = ListValue(r, keys(k).Key)
                        Next
                        cache(r) = vals
                    Next
                    Dim pos As New Dictionary(Of Integer, Integer)
                    For i = 0 To rows.Count - 1
                        pos(rows(i)) = i
                    Next
                    rows.Sort(Function(x, y)
                                  Dim vx = cache(x), vy = cache(y)
                                  For k = 0 To keys.Count - 1
                                      Dim r = CompareValues(vx(k), vy(k)) * keys(k).Value
                                      If r <> 0 Then Return r
                                  Next
                                  Return pos(x).CompareTo(pos(y))
                              End Function)
                End If
                HandleToList.Clear()
                _listToHandle.Clear()
                For i = 0 To rows.Count - 1
                    HandleToList.Add(rows(i))
                    _listToHandle(rows(i)) = i
                Next
                Groups.Clear()
                AllGroups.Clear()
                If groupCols.Count > 0 Then
                    BuildGroups(Groups, Nothing, Enumerable.Range(0, rows.Count).ToList(), groupCols, 0, cache, rows)
                End If
                If _focused <> InvalidRowHandle AndAlso Not IsValidRowHandle(_focused) Then
                    _focused = If(HandleToList.Count > 0, 0, InvalidRowHandle)
                End If
            Finally
                _building = False
            End Try
        End Sub

        Private Sub BuildGroups(target As List(Of GroupInfo), parent As GroupInfo, hs As List(Of Integer), groupCols As List(Of GridColumn), level As Integer,
                                cache As Dictionary(Of Integer, Object()), rows As List(Of Integer))
            Dim i = 0
            While i < hs.Count
                Dim v = cache(rows(hs(i)))(level)
                Dim g As New GroupInfo With {.Level = level, .Column = groupCols(level), .Value = v, .Parent = parent}
                g.Path = If(parent Is Nothing, "", parent.Path & ChrW(1)) & If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
                AllGroups.Add(g)
                g.Handle = -AllGroups.Count
                Dim members As New List(Of Integer)
                While i < hs.Count AndAlso CompareValues(cache(rows(hs(i)))(level), v) = 0
                    members.Add(hs(i))
                    i += 1
                End While
                g.Members.AddRange(members)
                If level + 1 < groupCols.Count Then BuildGroups(g.Children, g, members, groupCols, level + 1, cache, rows)
                target.Add(g)
            End While
        End Sub

        Friend Function GetGroup(handle As Integer) As GroupInfo
            Dim i = -handle - 1
            If handle < 0 AndAlso handle <> InvalidRowHandle AndAlso i < AllGroups.Count Then Return AllGroups(i)
            Return Nothing
        End Function

        Friend Function IsExpanded(g As GroupInfo) As Boolean
            Return ExpandAllByDefault Xor ExpandedPaths.Contains(g.Path)
        End Function

        Friend Sub SetExpanded(g As GroupInfo, expanded As Boolean)
            If IsExpanded(g) = expanded Then Return
            If ExpandedPaths.Contains(g.Path) Then ExpandedPaths.Remove(g.Path) Else ExpandedPaths.Add(g.Path)
            OnLayoutChanged(False)
        End Sub

        ' Visible rows (group rows and data rows inside expanded groups) in display order.
        Friend Function VisibleRows(Optional allExpanded As Boolean = False) As List(Of Integer)
            EnsureData()
            If Groups.Count = 0 Then Return Enumerable.Range(0, HandleToList.Count).ToList()
            Dim res As New List(Of Integer)
            For Each g In Groups
                AddVisible(res, g, allExpanded)
            Next
            Return res
        End Function

        Private Sub AddVisible(res As List(Of Integer), g As GroupInfo, allExpanded As Boolean)
            res.Add(g.Handle)
            If Not (allExpanded OrElse IsExpanded(g)) Then Return
            If g.Children.Count > 0 Then
                For Each c In g.Children
                    AddVisible(res, c, allExpanded)
                Next
            Else
                res.AddRange(g.Members)
            End If
        End Sub

        ' ---------- row handle API ----------

        Public ReadOnly Property DataRowCount As Integer
            Get
                EnsureData()
                Return HandleToList.Count
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                EnsureData()
                If Groups.Count = 0 Then Return HandleToList.Count
                Return VisibleRows().Count
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            EnsureData()
            Return rowHandle >= 0 AndAlso rowHandle < HandleToList.Count
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            EnsureData()
            Return GetGroup(rowHandle) IsNot Nothing
        End Function

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return IsDataRow(rowHandle) OrElse IsGroupRow(rowHandle)
        End Function

        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            If Not IsDataRow(rowHandle) Then Return -1
            Return HandleToList(rowHandle)
        End Function

        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            EnsureData()
            Dim h As Integer
            If _listToHandle.TryGetValue(dataSourceIndex, h) Then Return h
            Return InvalidRowHandle
        End Function

        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Return VisibleRows().IndexOf(rowHandle)
        End Function

        Public Function GetVisibleRowHandle(rowVisibleIndex As Integer) As Integer
            Dim v = VisibleRows()
            If rowVisibleIndex < 0 OrElse rowVisibleIndex >= v.Count Then Return InvalidRowHandle
            Return v(rowVisibleIndex)
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return List(HandleToList(rowHandle))
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim o = GetRow(rowHandle)
            If TypeOf o Is DataRowView Then Return CType(o, DataRowView).Row
            Return TryCast(o, DataRow)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            If IsGroupRow(rowHandle) Then
                Dim g = GetGroup(rowHandle)
                If g.Column Is column Then Return g.Value
                Return Nothing
            End If
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return ListValue(HandleToList(rowHandle), column)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c = _columns.ColumnByFieldName(fieldName)
            If c IsNot Nothing Then Return GetRowCellValue(rowHandle, c)
            If Not IsDataRow(rowHandle) Then Return Nothing
            Dim p = FindProperty(fieldName)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(List(HandleToList(rowHandle)))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return column.FormatValue(GetRowCellValue(rowHandle, column))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Return GetRowCellDisplayText(rowHandle, _columns.ColumnByFieldName(fieldName))
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedValue() As Object
            Dim c = FocusedColumn
            If c Is Nothing Then Return Nothing
            Return GetRowCellValue(FocusedRowHandle, c)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing OrElse Not IsDataRow(rowHandle) Then Return
            Dim li = HandleToList(rowHandle)
            If column.UnboundType <> UnboundColumnType.Bound Then
                If Not _unbound.ContainsKey(column) Then _unbound(column) = New Dictionary(Of Integer, Object)
                _unbound(column)(li) = value
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, li, value, False, List(li)))
            Else
                Dim p = FindProperty(column.FieldName)
                If p Is Nothing Then Return
                Dim item = List(li)
                SuppressListChanged = True
                Try
                    Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                    Dim v As Object = value
                    If v Is Nothing Then v = DBNull.Value
                    If Not IsDBNull(v) AndAlso t IsNot GetType(Object) AndAlso Not t.IsInstanceOfType(v) Then
                        Try
                            v = Convert.ChangeType(v, t)
                        Catch
                        End Try
                    End If
                    If IsDBNull(v) AndAlso Not TypeOf item Is DataRowView Then v = Nothing
                    p.SetValue(item, v)
                Catch
                Finally
                    SuppressListChanged = False
                End Try
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            OnLayoutChanged(False)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, _columns.ColumnByFieldName(fieldName), value)
        End Sub

        Private Function GetUnboundValue(listIndex As Integer, col As GridColumn) As Object
            Dim d As Dictionary(Of Integer, Object) = Nothing
            Dim stored As Object = Nothing
            If _unbound.TryGetValue(col, d) Then d.TryGetValue(listIndex, stored)
            Dim e As New CustomColumnDataEventArgs(col, listIndex, stored, True, If(List IsNot Nothing AndAlso listIndex < List.Count, List(listIndex), Nothing))
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Public Sub AddNewRow()
            Dim bl = TryCast(List, IBindingList)
            If bl Is Nothing OrElse Not bl.AllowNew Then Return
            Dim item = bl.AddNew()
            Dim eo = TryCast(item, IEditableObject)
            If eo IsNot Nothing Then eo.EndEdit()
            MarkDataDirty()
            FocusedRowHandle = GetRowHandle(List.IndexOf(item))
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If Not IsDataRow(rowHandle) Then Return
            Dim item = List(HandleToList(rowHandle))
            If TypeOf item Is DataRowView Then
                CType(item, DataRowView).Delete()
            ElseIf Not List.IsReadOnly AndAlso Not List.IsFixedSize Then
                List.RemoveAt(HandleToList(rowHandle))
            End If
            MarkDataDirty()
        End Sub

        ' ---------- focus ----------

        Public Property FocusedRowHandle As Integer
            Get
                EnsureData()
                Return _focused
            End Get
            Set(value As Integer)
                EnsureData()
                If value <> InvalidRowHandle AndAlso Not IsValidRowHandle(value) Then
                    If value >= HandleToList.Count AndAlso HandleToList.Count > 0 Then value = HandleToList.Count - 1 Else value = InvalidRowHandle
                End If
                If IsDataRow(value) Then ExpandParents(value)
                If value = _focused Then Return
                Dim prev = _focused
                _focused = value
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, value))
                OnFocusChanged()
            End Set
        End Property

        Private Sub ExpandParents(handle As Integer)
            For Each g In AllGroups
                If g.Children.Count = 0 AndAlso g.Members.Contains(handle) Then
                    Dim p = g
                    While p IsNot Nothing
                        If Not IsExpanded(p) Then SetExpanded(p, True)
                        p = p.Parent
                    End While
                    Exit For
                End If
            Next
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                If _focusedColumn Is Nothing OrElse Not _columns.Contains(_focusedColumn) Then
                    Dim vis = VisibleColumnsOrdered()
                    Return If(vis.Count = 0, Nothing, vis(0))
                End If
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                _focusedColumn = value
                OnFocusChanged()
            End Set
        End Property

        Friend Overridable Sub OnFocusChanged()
        End Sub

        Friend Sub SetFocusFromGrid(handle As Integer, col As GridColumn)
            _focusedColumn = col
            If handle = _focused Then Return
            Dim prev = _focused
            _focused = handle
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, handle))
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = GetVisibleRowHandle(RowCount - 1)
        End Sub

        ' ---------- summaries ----------

        Friend Function ComputeSummary(kind As SummaryItemType, fieldName As String, hs As IEnumerable(Of Integer)) As Object
            EnsureData()
            If hs Is Nothing Then hs = Enumerable.Range(0, HandleToList.Count)
            ' A Custom summary gives Nothing here and no event is raised, unlike DevExpress, where
            ' the GridView raises CustomSummaryCalculate so handler code can compute the value.
            If kind = SummaryItemType.None OrElse kind = SummaryItemType.Custom Then Return Nothing
            If kind = SummaryItemType.Count Then Return hs.Count()
            Dim sum As Decimal = 0, best As Object = Nothing, numCount As Integer = 0
            For Each h In hs
                Dim v = GetRowCellValue(h, fieldName)
                If v Is Nothing OrElse IsDBNull(v) Then Continue For
                Select Case kind
                    Case SummaryItemType.Sum, SummaryItemType.Average
                        Dim d As Decimal
                        If TypeOf v Is String Then
                            If Not Decimal.TryParse(CStr(v), d) Then Continue For
                        Else
                            Try
                                d = Convert.ToDecimal(v)
                            Catch
                                Continue For
                            End Try
                        End If
                        sum += d : numCount += 1
                    Case SummaryItemType.Min
                        If best Is Nothing OrElse CompareValues(v, best) < 0 Then best = v
                    Case SummaryItemType.Max
                        If best Is Nothing OrElse CompareValues(v, best) > 0 Then best = v
                End Select
            Next
            Select Case kind
                Case SummaryItemType.Sum : Return sum
                Case SummaryItemType.Average : Return If(numCount = 0, CObj(0D), CObj(sum / numCount))
            End Select
            Return best
        End Function

    End Class

End Namespace
