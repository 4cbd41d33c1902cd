' Stand-in for DevExpress (XtraGrid event argument classes and delegates), written for this program.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Drawing
    Public Class IndicatorObjectInfoArgs
        Public Property DisplayText As String = ""
        Public Property ImageIndex As Integer = -1
        Public Property Bounds As Rectangle
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>
    ''' This stub passes only Graphics, Bounds, Appearance and Handled. DevExpress custom-draw
    ''' arguments also expose a GraphicsCache through Cache, and that property does not exist here.
    ''' </summary>
    Public Class CustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, appearance As AppearanceObject)
            Me.Graphics = graphics : Me.Bounds = bounds : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property Handled As Boolean
    End Class

    Public Class RowObjectCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, appearance As AppearanceObject, rowHandle As Integer)
            MyBase.New(graphics, bounds, appearance)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits RowObjectCustomDrawEventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, appearance As AppearanceObject, rowHandle As Integer, column As GridColumn, cellValue As Object, displayText As String)
            MyBase.New(graphics, bounds, appearance, rowHandle)
            Me.Column = column : Me.CellValue = cellValue : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String
    End Class

    Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As RowCellCustomDrawEventArgs)

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, value As Object, isGetAction As Boolean, row As Object)
            Me.Column = column : Me.ListSourceRowIndex = listSourceRowIndex : Me.Value = value
            Me.IsGetData = isGetAction : Me.Row = row
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
        Public ReadOnly Property Row As Object
        Public Property Value As Object
    End Class

    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    ''' <summary>
    ''' Here PrintingSystem and Link are plain Object, so a handler must cast them before use.
    ''' DevExpress types them as its printing-system and printable-link classes.
    ''' </summary>
    Public Class PrintInitializeEventArgs
        Inherits EventArgs
        Public Sub New(printingSystem As Object, link As Object)
            Me.PrintingSystem = printingSystem : Me.Link = link
        End Sub
        Public ReadOnly Property PrintingSystem As Object
        Public ReadOnly Property Link As Object
    End Class

    Public Delegate Sub PrintInitializeEventHandler(sender As Object, e As PrintInitializeEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits Base.RowObjectCustomDrawEventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, appearance As AppearanceObject, rowHandle As Integer, info As Drawing.IndicatorObjectInfoArgs)
            MyBase.New(graphics, bounds, appearance, rowHandle)
            Me.Info = info
        End Sub
        Public ReadOnly Property Info As Drawing.IndicatorObjectInfoArgs
    End Class

    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)

    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer, column As GridColumn)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle : Me.Column = column
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub RowCellClickEventHandler(sender As Object, e As RowCellClickEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property HighPriority As Boolean
    End Class

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject, cellValue As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Appearance = appearance : Me.CellValue = cellValue
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property CellValue As Object
    End Class

    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

End Namespace
