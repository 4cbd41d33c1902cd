' Stand-in for DevExpress (DevExpress.XtraBars.Ribbon backstage view: a left column of buttons and tabs, the
' selected tab's content beside it), written for this program.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars.Ribbon

    Public Class BackstageViewItemEventArgs
        Inherits EventArgs
        Friend Sub New(item As BackstageViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BackstageViewItem
    End Class

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BackstageViewItemBase
        Inherits Component
        Friend Owner As BackstageViewControl
        Public Property Name As String = ""
        Public Property Tag As Object

        Friend Sub OnChanged()
            If Owner IsNot Nothing Then Owner.UpdateItem(Me)
        End Sub
    End Class

    Public Class BackstageViewItem
        Inherits BackstageViewItemBase
        Private _caption As String = ""

        Public Event ItemClick As BackstageViewItemEventHandler
        Public Event ItemPressed As BackstageViewItemEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                OnChanged()
            End Set
        End Property

        Friend Sub OnPressed()
            Dim e As New BackstageViewItemEventArgs(Me)
            RaiseEvent ItemPressed(Me, e)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    Public Class BackstageViewButtonItem
        Inherits BackstageViewItem
    End Class

    Public Class BackstageViewTabItem
        Inherits BackstageViewItem
        Private _content As BackstageViewClientControl
        Private _selected As Boolean

        Public Property ContentControl As BackstageViewClientControl
            Get
                Return _content
            End Get
            Set(value As BackstageViewClientControl)
                _content = value
                If Owner IsNot Nothing Then Owner.PerformLayout()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(value As Boolean)
                _selected = value
                If value AndAlso Owner IsNot Nothing AndAlso Owner.SelectedTab IsNot Me Then Owner.SelectedTab = Me
            End Set
        End Property

        Friend Sub SetSelectedFlag(value As Boolean)
            _selected = value
        End Sub
    End Class

    Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class

    Public Class BackstageViewItemCollection
        Inherits Collection(Of BackstageViewItemBase)
        Private ReadOnly _owner As BackstageViewControl

        Friend Sub New(owner As BackstageViewControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BackstageViewItemBase)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.RebuildItems()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            _owner.RebuildItems()
        End Sub
    End Class

    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    Public Class BackstageViewControl
        Inherits Control
        Implements ISupportInitialize
        Private Const PaneWidth As Integer = 132
        Private ReadOnly _items As BackstageViewItemCollection
        Private ReadOnly _pane As New Panel
        Private _selected As BackstageViewTabItem
        Private _init As Integer

        Public Sub New()
            _items = New BackstageViewItemCollection(Me)
            _pane.BackColor = SystemColors.ControlDark
            Controls.Add(_pane)
        End Sub

        ''' <summary>
        ''' Stored only: nothing in this stub reads it, so the left pane keeps
        ''' SystemColors.ControlDark and highlighted buttons use SystemColors.Highlight, whereas
        ''' DevExpress colors the backstage view by the chosen scheme.
        ''' </summary>
        Public Property ColorScheme As RibbonControlColorScheme

        Public ReadOnly Property Items As BackstageViewItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property SelectedTab As BackstageViewTabItem
            Get
                Return _selected
            End Get
            Set(value As BackstageViewTabItem)
                _selected = value
                For Each t In _items.OfType(Of BackstageViewTabItem)()
                    t.SetSelectedFlag(t Is value)
                Next
                For Each b In _pane.Controls.OfType(Of Button)()
                    b.BackColor = If(b.Tag Is value AndAlso value IsNot Nothing, SystemColors.Highlight, _pane.BackColor)
                Next
                PerformLayout()
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return _items.OfType(Of BackstageViewTabItem)().ToList().IndexOf(_selected)
            End Get
            Set(value As Integer)
                Dim tabs = _items.OfType(Of BackstageViewTabItem)().ToList()
                If value >= 0 AndAlso value < tabs.Count Then SelectedTab = tabs(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            RebuildItems()
            PerformLayout()
        End Sub

        Friend Sub RebuildItems()
            If _init > 0 Then Return
            _pane.SuspendLayout()
            Dim old = _pane.Controls.Cast(Of Control)().ToList()
            _pane.Controls.Clear()
            For Each c In old
                c.Dispose()
            Next
            Dim y = 4
            For Each it In _items
                If TypeOf it Is BackstageViewItemSeparator Then
                    _pane.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Bounds = New Rectangle(6, y + 3, PaneWidth - 12, 2)})
                    y += 8
                    Continue For
                End If
                Dim item = CType(it, BackstageViewItem)
                Dim b As New Button
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 0
                b.TextAlign = ContentAlignment.MiddleLeft
                b.UseMnemonic = False
                b.Name = item.Name
                b.Tag = item
                b.Text = item.Caption
                b.ForeColor = Color.White
                b.BackColor = If(item Is _selected, SystemColors.Highlight, _pane.BackColor)
                Dim h = Math.Max(30, TextRenderer.MeasureText(item.Caption, b.Font, New Size(PaneWidth - 12, 0), TextFormatFlags.WordBreak).Height + 10)
                b.Bounds = New Rectangle(2, y, PaneWidth - 4, h)
                AddHandler b.Click, Sub() OnItemButtonClick(item)
                _pane.Controls.Add(b)
                y += h + 2
            Next
            _pane.ResumeLayout()
        End Sub

        Friend Sub UpdateItem(item As BackstageViewItemBase)
            Dim vi = TryCast(item, BackstageViewItem)
            If vi Is Nothing Then Return
            For Each b In _pane.Controls.OfType(Of Button)()
                If b.Tag Is item Then b.Text = vi.Caption
            Next
        End Sub

        Private Sub OnItemButtonClick(item As BackstageViewItem)
            Dim tab = TryCast(item, BackstageViewTabItem)
            If tab IsNot Nothing AndAlso tab IsNot _selected Then SelectedTab = tab
            item.OnPressed()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            _pane.Bounds = New Rectangle(0, 0, PaneWidth, Height)
            For Each c In Controls.OfType(Of BackstageViewClientControl)()
                Dim shown = _selected IsNot Nothing AndAlso _selected.ContentControl Is c
                c.Visible = shown
                If shown Then c.Bounds = New Rectangle(PaneWidth, 0, Math.Max(0, Width - PaneWidth), Height)
            Next
        End Sub
    End Class

End Namespace
