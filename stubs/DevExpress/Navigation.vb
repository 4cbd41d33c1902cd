' Stand-in for DevExpress (DevExpress.XtraBars.Navigation: tab pane and accordion), written for this program.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars.Navigation

    Public Class NavigationPageBase
        Inherits Panel
        Private _caption As String = ""
        Private _pageVisible As Boolean = True
        Friend Pane As TabPane

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                If Pane IsNot Nothing Then Pane.RefreshHeaders()
            End Set
        End Property

        Public Property PageVisible As Boolean
            Get
                Return _pageVisible
            End Get
            Set(value As Boolean)
                If value = _pageVisible Then Return
                _pageVisible = value
                If Pane IsNot Nothing Then Pane.OnPageVisibleChanged(Me)
            End Set
        End Property
    End Class

    Public Class TabNavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class NavigationPageCollection
        Inherits Collection(Of NavigationPageBase)
        Private ReadOnly _owner As TabPane

        Friend Sub New(owner As TabPane)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As NavigationPageBase())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavigationPageBase)
            MyBase.InsertItem(index, item)
            item.Pane = _owner
            _owner.OnPagesChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Pane = Nothing
            MyBase.RemoveItem(index)
            _owner.OnPagesChanged()
        End Sub
    End Class

    ' A row of page buttons over the selected page; hidden pages get no button.
    Public Class TabPane
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _pages As NavigationPageCollection
        Private ReadOnly _header As New ToolStrip
        Private _selected As NavigationPageBase

        Public Sub New()
            _pages = New NavigationPageCollection(Me)
            _header.GripStyle = ToolStripGripStyle.Hidden
            _header.Dock = DockStyle.None
            Controls.Add(_header)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property RegularSize As Size

        Public ReadOnly Property Pages As NavigationPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public Property SelectedPage As NavigationPageBase
            Get
                Return _selected
            End Get
            Set(value As NavigationPageBase)
                _selected = value
                RefreshHeaders()
                PerformLayout()
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return _pages.IndexOf(_selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _pages.Count Then SelectedPage = _pages(value)
            End Set
        End Property

        Friend Sub OnPagesChanged()
            If _selected Is Nothing Then _selected = _pages.FirstOrDefault(Function(p) p.PageVisible)
            RefreshHeaders()
            PerformLayout()
        End Sub

        Friend Sub OnPageVisibleChanged(page As NavigationPageBase)
            If page Is _selected AndAlso Not page.PageVisible Then
                _selected = _pages.FirstOrDefault(Function(p) p.PageVisible)
            ElseIf _selected Is Nothing AndAlso page.PageVisible Then
                _selected = page
            End If
            RefreshHeaders()
            PerformLayout()
        End Sub

        Friend Sub RefreshHeaders()
            _header.SuspendLayout()
            _header.Items.Clear()
            For Each page In _pages
                If Not page.PageVisible Then Continue For
                Dim b As New ToolStripButton(page.Caption)
                b.Checked = page Is _selected
                AddHandler b.Click, Sub() SelectedPage = page
                _header.Items.Add(b)
            Next
            _header.ResumeLayout()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim h = If(_header.Items.Count > 0, _header.PreferredSize.Height, 0)
            _header.Bounds = New Rectangle(0, 0, Width, h)
            _header.Visible = h > 0
            For Each c In Controls.OfType(Of NavigationPageBase)()
                Dim shown = c Is _selected AndAlso c.PageVisible AndAlso _pages.Contains(c)
                c.Visible = shown
                If shown Then c.Bounds = New Rectangle(0, h, Width, Math.Max(0, Height - h))
            Next
        End Sub
    End Class

    Public Enum ElementStyle
        Group = 0
        Item = 1
    End Enum

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class AccordionControlElement
        Inherits Component
        Private ReadOnly _elements As New AccordionControlElementCollection

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Expanded As Boolean
        Public Property Style As ElementStyle = ElementStyle.Group

        Public ReadOnly Property Elements As AccordionControlElementCollection
            Get
                Return _elements
            End Get
        End Property
    End Class

    Public Class AccordionControlElementCollection
        Inherits Collection(Of AccordionControlElement)
        Public Sub AddRange(elements As AccordionControlElement())
            For Each el In elements
                Add(el)
            Next
        End Sub
    End Class

    ' The accordion shown as a tree of its groups and items.
    Public Class AccordionControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _elements As New AccordionControlElementCollection
        Private ReadOnly _tree As New TreeView

        Public Sub New()
            _tree.Dock = DockStyle.Fill
            _tree.HideSelection = False
            Controls.Add(_tree)
        End Sub

        Public ReadOnly Property Elements As AccordionControlElementCollection
            Get
                Return _elements
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' The tree is built only here, from the elements present at that moment, so elements added
        ''' or changed after EndInit do not show; the DevExpress accordion reacts to changes in its
        ''' element collections.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _tree.BeginUpdate()
            _tree.Nodes.Clear()
            AddNodes(_tree.Nodes, _elements)
            _tree.EndUpdate()
        End Sub

        Private Shared Sub AddNodes(target As TreeNodeCollection, elements As AccordionControlElementCollection)
            For Each el In elements
                ' Style is not read, so groups and items become the same kind of node, whereas
                ' DevExpress draws groups as expandable headers and items as selectable rows.
                Dim n = target.Add(el.Name, el.Text)
                AddNodes(n.Nodes, el.Elements)
                If el.Expanded Then n.Expand()
            Next
        End Sub
    End Class

End Namespace
