' Stand-in for DevExpress (DevExpress.XtraLayout: LayoutControl, groups and items laid out as table or at their places), written for this program.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutMode
        Regular = 0
        Flow = 1
        Table = 2
    End Enum

    Public Structure Padding
        Public Sub New(all As Integer)
            Left = all : Right = all : Top = all : Bottom = all
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Friend ReadOnly Property Width As Integer
            Get
                Return Left + Right
            End Get
        End Property
        Friend ReadOnly Property Height As Integer
            Get
                Return Top + Bottom
            End Get
        End Property
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default] = 0
        SupportHorzAlignment = 1
        Custom = 2
    End Enum

    Public Class ColumnDefinition
        Public Property SizeType As SizeType = SizeType.Percent
        Public Property Width As Double = 100
    End Class

    Public Class RowDefinition
        Public Property SizeType As SizeType = SizeType.Percent
        Public Property Height As Double = 100
    End Class

    Public Class ColumnDefinitions
        Inherits List(Of ColumnDefinition)
    End Class

    Public Class RowDefinitions
        Inherits List(Of RowDefinition)
    End Class

    Public Class OptionsTableLayoutGroup
        Public ReadOnly Property ColumnDefinitions As New ColumnDefinitions
        Public ReadOnly Property RowDefinitions As New RowDefinitions
    End Class

    Public Class OptionsTableLayoutItem
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public Property ColumnSpan As Integer = 1
        Public Property RowSpan As Integer = 1
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Friend Parent As LayoutControlGroup
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Padding As New Utils.Padding(2)
        Public ReadOnly Property OptionsTableLayoutItem As New OptionsTableLayoutItem
        Friend ReadOnly Property Owner As LayoutControl
            Get
                Dim g = If(TypeOf Me Is LayoutControlGroup, CType(Me, LayoutControlGroup), Parent)
                While g IsNot Nothing AndAlso g.Parent IsNot Nothing
                    g = g.Parent
                End While
                Return If(g Is Nothing, Nothing, g.OwnerControl)
            End Get
        End Property
        Protected Sub Relayout()
            Dim o = Owner
            If o IsNot Nothing Then o.PerformLayout()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private _control As Control
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                ' Storing the control does not add it to the host's Controls in this stub, unlike
                ' DevExpress, which moves the assigned control into the LayoutControl; Place later
                ' skips any control whose parent is not the host, so such a control is never
                ' positioned.
                _control = value
                Relayout()
            End Set
        End Property
    End Class

    Public Class LayoutGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)
        Friend Owner As LayoutControlGroup
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            item.Parent = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Private ReadOnly _items As New LayoutGroupItemCollection
        Friend OwnerControl As LayoutControl
        Public Sub New()
            _items.Owner = Me
        End Sub
        Public ReadOnly Property Items As LayoutGroupItemCollection
            Get
                Return _items
            End Get
        End Property
        Public Property LayoutMode As Utils.LayoutMode
        Public ReadOnly Property OptionsTableLayoutGroup As New OptionsTableLayoutGroup
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default

        ' Places the controls of the items inside the bounds given.
        Friend Sub Arrange(bounds As Rectangle, host As LayoutControl)
            Dim pad = If(GroupBordersVisible OrElse EnableIndentsWithoutBorders = DefaultBoolean.True, Padding, New Utils.Padding(0))
            Dim area As New Rectangle(bounds.X + pad.Left, bounds.Y + pad.Top, Math.Max(0, bounds.Width - pad.Width), Math.Max(0, bounds.Height - pad.Height))
            If GroupBordersVisible AndAlso TextVisible AndAlso Parent IsNot Nothing Then
                area.Y += 20 : area.Height = Math.Max(0, area.Height - 20)
            End If
            If LayoutMode = Utils.LayoutMode.Table AndAlso OptionsTableLayoutGroup.ColumnDefinitions.Count > 0 Then
                Dim cols = Sizes(OptionsTableLayoutGroup.ColumnDefinitions.Select(Function(c) Tuple.Create(c.SizeType, c.Width)).ToList(), area.Width)
                Dim rowDefs = OptionsTableLayoutGroup.RowDefinitions.Select(Function(r) Tuple.Create(r.SizeType, r.Height)).ToList()
                If rowDefs.Count = 0 Then rowDefs.Add(Tuple.Create(SizeType.Percent, 100.0R))
                Dim rows = Sizes(rowDefs, area.Height)
                For Each it In _items
                    Dim o = it.OptionsTableLayoutItem
                    Dim c0 = Math.Min(o.ColumnIndex, cols.Count - 1), r0 = Math.Min(o.RowIndex, rows.Count - 1)
                    Dim x = area.X + cols.Take(c0).Sum(), y = area.Y + rows.Take(r0).Sum()
                    Dim w = cols.Skip(c0).Take(Math.Max(1, o.ColumnSpan)).Sum(), h = rows.Skip(r0).Take(Math.Max(1, o.RowSpan)).Sum()
                    Place(it, New Rectangle(x, y, w, h), host)
                Next
            Else
                ' Regular groups here stretch each item's design location and size by the ratio of
                ' the group's bounds to its design size, unlike DevExpress, which sizes items from
                ' their size constraints rather than scaling them in proportion.
                Dim designW = Math.Max(1, If(Size.Width > 0, Size.Width, _items.Select(Function(i) i.Location.X + i.Size.Width).DefaultIfEmpty(1).Max()))
                Dim designH = Math.Max(1, If(Size.Height > 0, Size.Height, _items.Select(Function(i) i.Location.Y + i.Size.Height).DefaultIfEmpty(1).Max()))
                Dim sx = (bounds.Width) / designW, sy = (bounds.Height) / designH
                For Each it In _items
                    Dim rx = it.Location.X - Location.X, ry = it.Location.Y - Location.Y
                    Place(it, New Rectangle(bounds.X + CInt(rx * sx), bounds.Y + CInt(ry * sy), CInt(it.Size.Width * sx), CInt(it.Size.Height * sy)), host)
                Next
            End If
        End Sub

        Private Shared Function Sizes(defs As List(Of Tuple(Of SizeType, Double)), total As Integer) As List(Of Integer)
            Dim fixedSum = defs.Where(Function(d) d.Item1 <> SizeType.Percent).Sum(Function(d) d.Item2)
            Dim pctSum = defs.Where(Function(d) d.Item1 = SizeType.Percent).Sum(Function(d) d.Item2)
            Dim rest = Math.Max(0, total - fixedSum)
            Return defs.Select(Function(d) CInt(If(d.Item1 = SizeType.Percent, If(pctSum > 0, rest * d.Item2 / pctSum, 0), d.Item2))).ToList()
        End Function

        Private Shared Sub Place(it As BaseLayoutItem, cell As Rectangle, host As LayoutControl)
            Dim p = it.Padding
            cell = New Rectangle(cell.X + p.Left, cell.Y + p.Top, Math.Max(0, cell.Width - p.Width), Math.Max(0, cell.Height - p.Height))
            If TypeOf it Is LayoutControlGroup Then
                CType(it, LayoutControlGroup).Arrange(cell, host)
                Return
            End If
            Dim lci = TryCast(it, LayoutControlItem)
            If lci Is Nothing OrElse lci.Control Is Nothing Then Return
            If lci.TextVisible AndAlso lci.Text <> "" Then
                Dim tw = If(lci.TextSize.Width > 0, lci.TextSize.Width, TextRenderer.MeasureText(lci.Text, host.Font).Width + 4)
                host.AddCaption(lci.Text, New Rectangle(cell.X, cell.Y, tw, Math.Min(cell.Height, host.Font.Height + 6)))
                cell = New Rectangle(cell.X + tw, cell.Y, Math.Max(0, cell.Width - tw), cell.Height)
            End If
            Dim c = lci.Control
            If c.Parent IsNot host Then Return
            Dim h = cell.Height
            If TypeOf c Is DevExpress.XtraEditors.TextEdit AndAlso Not TypeOf c Is DevExpress.XtraEditors.MemoEdit Then h = Math.Min(h, Math.Max(c.Height, c.PreferredSize.Height))
            c.Bounds = New Rectangle(cell.X, cell.Y, cell.Width, h)
        End Sub
    End Class

    Public Class LayoutControl
        Inherits DevExpress.XtraEditors.BaseControl
        Private _root As LayoutControlGroup
        Private ReadOnly _captions As New List(Of Tuple(Of String, Rectangle))

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ContainerControl, True)
            Root = New LayoutControlGroup With {.Name = "Root", .GroupBordersVisible = False, .EnableIndentsWithoutBorders = DefaultBoolean.True}
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                If _root IsNot Nothing Then _root.OwnerControl = Nothing
                _root = value
                If value IsNot Nothing Then value.OwnerControl = Me
                PerformLayout()
            End Set
        End Property

        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Friend Sub AddCaption(text As String, r As Rectangle)
            _captions.Add(Tuple.Create(text, r))
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            _captions.Clear()
            If _root IsNot Nothing Then _root.Arrange(ClientRectangle, Me)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each c In _captions
                TextRenderer.DrawText(e.Graphics, c.Item1, Font, c.Item2, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Public Overrides Sub EndInit()
            PerformLayout()
        End Sub

    End Class

End Namespace
