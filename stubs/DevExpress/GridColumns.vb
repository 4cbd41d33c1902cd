' Stand-in for DevExpress (XtraGrid columns and summary items), written for this program.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Enum FilterPopupMode
        [Default] = 0
        List = 1
        CheckedList = 2
        DateSmart = 3
        DateAlt = 4
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class OptionsColumnFilter
        Public Property FilterPopupMode As FilterPopupMode = FilterPopupMode.Default
    End Class

    Public Class GridColumn
        Inherits Component

        Friend View As ColumnView
        Private _fieldName As String = ""
        Private _caption As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _groupIndex As Integer = -1
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _sortIndex As Integer = -1
        Private ReadOnly _summary As GridColumnSummaryItem
        Private ReadOnly _format As New FormatInfo()

        Public Sub New()
            _summary = New GridColumnSummaryItem() With {.Column = Me}
            AddHandler _format.Changed, Sub() Changed()
        End Sub

        Public Property Name As String = ""

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed(True)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Function GetCaption() As String
            Return If(_caption <> "", _caption, _fieldName)
        End Function

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                If View IsNot Nothing Then
                    View.OnColumnVisibleChanged(Me)
                ElseIf Not value Then
                    _visibleIndex = -1
                End If
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return If(_visible, _visibleIndex, -1)
            End Get
            Set(value As Integer)
                If View IsNot Nothing Then
                    View.OnColumnVisibleIndexChanged(Me, value)
                Else
                    _visibleIndex = value
                    _visible = value >= 0
                End If
                Changed()
            End Set
        End Property

        Friend Property RawVisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
            End Set
        End Property

        Friend Property RawVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = Math.Max(0, value)
                Changed()
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                If View IsNot Nothing Then View.OnColumnGroupIndexChanged(Me, value) Else _groupIndex = value
                Changed(True)
            End Set
        End Property

        Friend Property RawGroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = value
            End Set
        End Property

        Public Sub Group()
            GroupIndex = If(View Is Nothing, 0, View.GroupCount)
        End Sub

        Public Sub UnGroup()
            GroupIndex = -1
        End Sub

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                _sortOrder = value
                If value = ColumnSortOrder.None Then
                    _sortIndex = -1
                ElseIf _sortIndex < 0 AndAlso View IsNot Nothing Then
                    _sortIndex = View.NextSortIndex()
                End If
                Changed(True)
            End Set
        End Property

        Public Property SortIndex As Integer
            Get
                Return _sortIndex
            End Get
            Set(value As Integer)
                _sortIndex = value
                If value < 0 Then
                    _sortOrder = ColumnSortOrder.None
                ElseIf _sortOrder = ColumnSortOrder.None Then
                    _sortOrder = ColumnSortOrder.Ascending
                End If
                Changed(True)
            End Set
        End Property

        Friend Sub ClearSortRaw()
            _sortOrder = ColumnSortOrder.None
            _sortIndex = -1
        End Sub

        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return _format
            End Get
        End Property

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                Return _summary
            End Get
        End Property

        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public Property ImageAlignment As StringAlignment = StringAlignment.Near

        Friend ReadOnly Property IsNumericLike As Boolean
            Get
                If View Is Nothing Then Return False
                Dim t = View.GetColumnType(Me)
                Return t IsNot Nothing AndAlso (t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse
                    t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short) OrElse t Is GetType(Byte))
            End Get
        End Property

        Friend Function FormatValue(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If _format.FormatString <> "" Then Return _format.GetDisplayText(value)
            ' A Date value whose time of day is not midnight is shown here with its full ToString,
            ' date and time (a value at 3:15 PM gives both parts), and only a midnight value gets
            ' the short date; DevExpress, when no display format is set on a DateTime column,
            ' shows the short date alone whatever the time part.
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            Return value.ToString()
        End Function

        Private Sub Changed(Optional dataShape As Boolean = False)
            If View IsNot Nothing Then View.OnColumnChanged(Me, dataShape)
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits CollectionBase

        Friend View As ColumnView

        Default Public ReadOnly Property Item(index As Integer) As GridColumn
            Get
                Return CType(List(index), GridColumn)
            End Get
        End Property

        Default Public ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        ' Callers index with Val(...), a Double.
        Default Public ReadOnly Property Item(index As Double) As GridColumn
            Get
                Return Item(CInt(index))
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c As GridColumn In List
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function Add() As GridColumn
            Dim c As New GridColumn()
            Add(c)
            Return c
        End Function

        Public Function Add(column As GridColumn) As Integer
            Return List.Add(column)
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Public Sub Remove(column As GridColumn)
            If List.Contains(column) Then List.Remove(column)
        End Sub

        Public Function IndexOf(column As GridColumn) As Integer
            Return List.IndexOf(column)
        End Function

        Public Function Contains(column As GridColumn) As Boolean
            Return List.Contains(column)
        End Function

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            Dim c = CType(value, GridColumn)
            c.View = View
            If View IsNot Nothing Then View.OnColumnAdded(c)
        End Sub

        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            CType(value, GridColumn).View = Nothing
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub

        Protected Overrides Sub OnClearComplete()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub
    End Class

    Friend Module GridColumnNames
        Function Clean(s As String) As String
            Dim sb As New System.Text.StringBuilder()
            For Each ch In If(s, "")
                If Char.IsLetterOrDigit(ch) OrElse ch = "_"c Then sb.Append(ch)
            Next
            Return sb.ToString()
        End Function
    End Module

End Namespace

Namespace DevExpress.XtraGrid

    Public Class GridSummaryItem
        Private _type As SummaryItemType = SummaryItemType.None
        Private _fieldName As String = ""
        Private _format As String = ""
        Friend OwnerView As ColumnView

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            _type = summaryType : _fieldName = If(fieldName, "") : _format = If(displayFormat, "")
        End Sub

        Public Property SummaryType As SummaryItemType
            Get
                Return _type
            End Get
            Set(value As SummaryItemType)
                _type = value
                OnChanged()
            End Set
        End Property

        Public Overridable Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property DisplayFormat As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = If(value, "")
                OnChanged()
            End Set
        End Property

        Friend Overridable ReadOnly Property View As ColumnView
            Get
                Return OwnerView
            End Get
        End Property

        Friend Function FormatSummary(value As Object) As String
            If _type = SummaryItemType.None Then Return ""
            If value Is Nothing OrElse IsDBNull(value) Then value = If(_type = SummaryItemType.Count, CObj(0), CObj(0D))
            Dim f = _format
            If f = "" Then f = "{0}"
            Try
                If f.Contains("{") Then Return String.Format(f, value)
                If TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(f, Nothing)
            Catch
            End Try
            Return value.ToString()
        End Function

        Protected Overridable Sub OnChanged()
            If View IsNot Nothing Then View.OnSummaryChanged()
        End Sub
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Friend Column As Columns.GridColumn

        Public Overrides Property FieldName As String
            Get
                Dim f = MyBase.FieldName
                If f = "" AndAlso Column IsNot Nothing Then Return Column.FieldName
                Return f
            End Get
            Set(value As String)
                MyBase.FieldName = value
            End Set
        End Property

        Friend Overrides ReadOnly Property View As ColumnView
            Get
                If Column IsNot Nothing Then Return Column.View
                Return OwnerView
            End Get
        End Property

        Public ReadOnly Property SummaryValue As Object
            Get
                If View Is Nothing Then Return Nothing
                Return View.ComputeSummary(SummaryType, FieldName, Nothing)
            End Get
        End Property

        Public ReadOnly Property SummaryText As String
            Get
                Return FormatSummary(SummaryValue)
            End Get
        End Property
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub

        Public Property ShowInGroupColumnFooter As Columns.GridColumn
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits CollectionBase

        Friend View As ColumnView

        Default Public ReadOnly Property Item(index As Integer) As GridGroupSummaryItem
            Get
                Return CType(List(index), GridGroupSummaryItem)
            End Get
        End Property

        Public Function Add(item As GridGroupSummaryItem) As Integer
            Return List.Add(item)
        End Function

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            CType(value, GridGroupSummaryItem).OwnerView = View
            If View IsNot Nothing Then View.OnSummaryChanged()
        End Sub

        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            If View IsNot Nothing Then View.OnSummaryChanged()
        End Sub

        Protected Overrides Sub OnClearComplete()
            If View IsNot Nothing Then View.OnSummaryChanged()
        End Sub
    End Class

End Namespace
