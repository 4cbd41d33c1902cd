' Stand-in for DevExpress (DevExpress.XtraEditors tile control: TileControl, TileGroup, TileItem), written for this program.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Enum TileItemSize
        [Default] = 0
        Small = 1
        Medium = 2
        Wide = 3
        Large = 4
    End Enum

    Public Enum TileItemContentAlignment
        [Default] = 0
        TopLeft = 1
        TopCenter = 2
        TopRight = 3
        MiddleLeft = 4
        MiddleCenter = 5
        MiddleRight = 6
        BottomLeft = 7
        BottomCenter = 8
        BottomRight = 9
        Manual = 10
    End Enum

    Public Enum TileItemCheckMode
        None = 0
        [Single] = 1
        Multiple = 2
    End Enum

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    Public Class TileItemElement
        Private _text As String = ""
        Private _align As TileItemContentAlignment = TileItemContentAlignment.Default
        Friend Owner As TileItem
        Public Sub New()
            AddHandler Appearance.Normal.Changed, Sub() Changed()
        End Sub
        Public ReadOnly Property Appearance As New TileItemAppearances
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed()
            End Set
        End Property
        Public Property TextAlignment As TileItemContentAlignment
            Get
                Return _align
            End Get
            Set(value As TileItemContentAlignment)
                _align = value
                Changed()
            End Set
        End Property
        Public Property ImageAlignment As TileItemContentAlignment
        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    Public Class TileItemElementCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileItemElement)
        Friend Owner As TileItem
        Protected Overrides Sub InsertItem(index As Integer, item As TileItemElement)
            item.Owner = Owner
            MyBase.InsertItem(index, item)
            Owner?.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner?.Changed()
        End Sub
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs
        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileItem
    End Class

    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

    ' One tile; shown by the TileControl as a clickable panel.
    Public Class TileItem
        Inherits Component
        Private ReadOnly _elements As New TileItemElementCollection
        Private _visible As Boolean = True
        Private _size As TileItemSize = TileItemSize.Default
        Friend Group As TileGroup
        Friend View As TileItemView
        Public Event ItemClick As TileItemClickEventHandler

        Public Sub New()
            _elements.Owner = Me
        End Sub

        Public ReadOnly Property Elements As TileItemElementCollection
            Get
                Return _elements
            End Get
        End Property
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Id As Integer
        Public Property TextAlignment As TileItemContentAlignment
            Get
                If _elements.Count = 0 Then Return TileItemContentAlignment.Default
                Return _elements(0).TextAlignment
            End Get
            Set(value As TileItemContentAlignment)
                If _elements.Count = 0 Then _elements.Add(New TileItemElement)
                _elements(0).TextAlignment = value
            End Set
        End Property
        Public Property Text As String
            Get
                If _elements.Count = 0 Then Return ""
                Return _elements(0).Text
            End Get
            Set(value As String)
                If _elements.Count = 0 Then _elements.Add(New TileItemElement)
                _elements(0).Text = value
            End Set
        End Property
        Public Property ItemSize As TileItemSize
            Get
                Return _size
            End Get
            Set(value As TileItemSize)
                _size = value
                Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If View IsNot Nothing Then View.Visible = value
            End Set
        End Property

        Friend Sub Changed()
            If View IsNot Nothing Then
                View.Size = View.TileSize()
                View.Invalidate()
            End If
        End Sub

        Friend Sub PerformItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub
    End Class

    Friend Class TileItemView
        Inherits Control
        Private ReadOnly _item As TileItem
        Private _hover As Boolean
        Public Sub New(item As TileItem)
            _item = item
            item.View = Me
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.FromArgb(0, 120, 215)
            ForeColor = Color.White
            Margin = New Padding(6)
            Cursor = Cursors.Hand
            Size = TileSize()
            Visible = item.Visible
        End Sub
        ''' <summary>
        ''' The pixel sizes are fixed here: Small 70x70, Wide 250x120, Large 250x250, and Default or
        ''' Medium 120x120. DevExpress instead works them out from the TileControl's ItemSize and
        ''' the gap between items, so changing those would resize its tiles.
        ''' </summary>
        Friend Function TileSize() As Size
            Select Case _item.ItemSize
                Case TileItemSize.Small : Return New Size(70, 70)
                Case TileItemSize.Wide : Return New Size(250, 120)
                Case TileItemSize.Large : Return New Size(250, 250)
            End Select
            Return New Size(120, 120)
        End Function
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            _hover = True
            Invalidate()
        End Sub
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            _hover = False
            Invalidate()
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            _item.PerformItemClick()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using b As New SolidBrush(If(_hover, ControlPaint.Light(BackColor, 0.3F), BackColor))
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
            Dim r = ClientRectangle
            r.Inflate(-6, -6)
            For Each el In _item.Elements
                If el.Text = "" Then Continue For
                Dim ea = el.Appearance.Normal
                Dim f = ea.GetFont(Font)
                Dim fc = If(ea.Options.UseForeColor AndAlso Not ea.ForeColor.IsEmpty, ea.ForeColor, ForeColor)
                Dim flags = TextFormatFlags.WordBreak Or TextFormatFlags.NoPrefix
                Select Case el.TextAlignment
                    Case TileItemContentAlignment.TopCenter, TileItemContentAlignment.MiddleCenter, TileItemContentAlignment.BottomCenter : flags = flags Or TextFormatFlags.HorizontalCenter
                    Case TileItemContentAlignment.TopRight, TileItemContentAlignment.MiddleRight, TileItemContentAlignment.BottomRight : flags = flags Or TextFormatFlags.Right
                End Select
                Select Case el.TextAlignment
                    Case TileItemContentAlignment.MiddleLeft, TileItemContentAlignment.MiddleCenter, TileItemContentAlignment.MiddleRight : flags = flags Or TextFormatFlags.VerticalCenter
                    Case TileItemContentAlignment.BottomLeft, TileItemContentAlignment.BottomCenter, TileItemContentAlignment.BottomRight : flags = flags Or TextFormatFlags.Bottom
                End Select
                TextRenderer.DrawText(e.Graphics, el.Text, f, r, fc, flags)
            Next
        End Sub
    End Class

    Public Class TileItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileItem)
        Friend Owner As TileGroup
        Default Public Overloads ReadOnly Property Item(name As String) As TileItem
            Get
                Return Me.FirstOrDefault(Function(t) String.Equals(t.Name, name, StringComparison.Ordinal))
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As TileItem)
            item.Group = Owner
            MyBase.InsertItem(index, item)
            Owner?.Rebuild()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner?.Rebuild()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Rebuild()
        End Sub
    End Class

    Public Class TileGroup
        Inherits Component
        Private ReadOnly _items As New TileItemCollection
        Friend Control As TileControl
        Public Sub New()
            _items.Owner = Me
        End Sub
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Items As TileItemCollection
            Get
                Return _items
            End Get
        End Property
        Friend Sub Rebuild()
            If Control IsNot Nothing Then Control.Rebuild()
        End Sub
    End Class

    Public Class TileGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileGroup)
        Friend Owner As TileControl
        Protected Overrides Sub InsertItem(index As Integer, item As TileGroup)
            item.Control = Owner
            MyBase.InsertItem(index, item)
            Owner?.Rebuild()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner?.Rebuild()
        End Sub
    End Class

    Public Class TileControl
        Inherits BaseControl
        Private ReadOnly _groups As New TileGroupCollection
        Private ReadOnly _flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Transparent, .Padding = New Padding(12)}
        Public Sub New()
            _groups.Owner = Me
            Controls.Add(_flow)
            AddHandler _flow.Click, Sub(s, e) OnClick(e)
        End Sub

        Public ReadOnly Property Groups As TileGroupCollection
            Get
                Return _groups
            End Get
        End Property
        ''' <summary>
        ''' Only stored. The tile views in this stub have no checked state, whereas DevExpress lets
        ''' users check tiles when the mode is Single or Multiple.
        ''' </summary>
        Public Property ItemCheckMode As TileItemCheckMode
        Public Property MaxId As Integer
        Public Property Position As Integer
        Public Property DragSize As Size

        Friend Sub Rebuild()
            _flow.SuspendLayout()
            For Each c As Control In _flow.Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            _flow.Controls.Clear()
            For Each g In _groups
                Dim first = True
                For Each it In g.Items
                    Dim v As New TileItemView(it)
                    ' Each group after the first starts a new row of the wrapping flow panel, and
                    ' its tiles run left to right. With DevExpress's default horizontal
                    ' orientation, groups sit side by side as columns of tiles instead.
                    If first AndAlso _flow.Controls.Count > 0 Then _flow.SetFlowBreak(_flow.Controls(_flow.Controls.Count - 1), True)
                    first = False
                    _flow.Controls.Add(v)
                Next
            Next
            _flow.ResumeLayout()
        End Sub

    End Class

End Namespace
