' Stand-in for DevExpress (DevExpress.XtraBars.Ribbon: ribbon control, pages, groups, status bar, ribbon form), written for this program.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum ShowPageHeadersMode
        [Default] = 0
        Show = 1
        Hide = 2
        ShowOnMultiplePages = 3
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default] = 0
        Above = 1
        Below = 2
        Hidden = 3
    End Enum

    Public Enum RibbonControlColorScheme
        [Default] = 0
        Yellow = 1
    End Enum

    Public Enum ReduceOperationBehavior
        [Default] = 0
        UntilAvailable = 1
        [Single] = 2
    End Enum

    Public Enum ReduceOperationType
        LargeButtons = 0
        SmallButtonsWithText = 1
        ButtonGroups = 2
        Gallery = 3
        CollapseGroup = 4
    End Enum

    Public Class ReduceOperation
        Public Property Behavior As ReduceOperationBehavior
        Public Property Group As RibbonPageGroup
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As ReduceOperationType
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonMiniToolbar
        Inherits Component
        ''' <summary>
        ''' Only registers itself with the container: it holds no items and never appears, whereas
        ''' the DevExpress mini toolbar has item links and pops up near the pointer.
        ''' </summary>
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class ApplicationMenu
        Inherits PopupMenu
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        ''' <summary>
        ''' Stored only: the application menu here is a plain drop-down built from the item links
        ''' and has no right pane, unlike DevExpress.
        ''' </summary>
        Public Property ShowRightPane As Boolean
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonPage
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Private ReadOnly _groups As RibbonPageGroupCollection
        Private ReadOnly _reduce As New List(Of ReduceOperation)
        Friend Ribbon As RibbonControl

        Public Sub New()
            _groups = New RibbonPageGroupCollection(Me)
        End Sub

        Public Sub New(text As String)
            Me.New()
            _text = If(text, "")
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If Ribbon IsNot Nothing Then Ribbon.OnPageChanged(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                If Ribbon IsNot Nothing Then Ribbon.OnPageChanged(Me)
            End Set
        End Property

        Public ReadOnly Property Groups As RibbonPageGroupCollection
            Get
                Return _groups
            End Get
        End Property

        ''' <summary>
        ''' The list is only stored: nothing in this stub reads it, so a window too narrow for the
        ''' groups scrolls the page body (AutoScroll), whereas DevExpress applies these operations
        ''' to shrink groups step by step.
        ''' </summary>
        Public ReadOnly Property ReduceOperations As List(Of ReduceOperation)
            Get
                Return _reduce
            End Get
        End Property

        Friend Sub OnStructureChanged()
            If Ribbon IsNot Nothing Then Ribbon.OnPageStructureChanged(Me)
        End Sub

        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

    Public Class RibbonPageCollection
        Inherits Collection(Of RibbonPage)
        Private ReadOnly _owner As RibbonControl

        Friend Sub New(owner As RibbonControl)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Public Function GetPageByName(name As String) As RibbonPage
            For Each p In Me
                If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) Then Return p
            Next
            Return Nothing
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item)
            item.Ribbon = _owner
            _owner.OnPagesChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Ribbon = Nothing
            MyBase.RemoveItem(index)
            _owner.OnPagesChanged()
        End Sub
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonPageGroup
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Private ReadOnly _links As New BarItemLinkCollection
        Friend Page As RibbonPage

        Public Sub New()
            AddHandler _links.Changed, Sub() If Page IsNot Nothing Then Page.OnStructureChanged()
        End Sub

        Public Sub New(text As String)
            Me.New()
            _text = If(text, "")
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        ''' <summary>
        ''' Stored only: no caption button is drawn for the group, whereas DevExpress shows a small
        ''' button at the group caption when this is True.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If Page IsNot Nothing AndAlso Page.Ribbon IsNot Nothing Then Page.Ribbon.OnGroupChanged(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                If Page IsNot Nothing AndAlso Page.Ribbon IsNot Nothing Then Page.Ribbon.OnGroupChanged(Me)
            End Set
        End Property

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _links
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

    Public Class RibbonPageGroupCollection
        Inherits Collection(Of RibbonPageGroup)
        Private ReadOnly _owner As RibbonPage

        Friend Sub New(owner As RibbonPage)
            _owner = owner
        End Sub

        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Page = _owner
            _owner.OnStructureChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Page = Nothing
            MyBase.RemoveItem(index)
            _owner.OnStructureChanged()
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Private ReadOnly _links As New BarItemLinkCollection
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _links
            End Get
        End Property
    End Class

    ' The ribbon: a strip of the application button, quick-access items, page tabs and page-header items, over a
    ' panel showing the selected page's groups and their item buttons.
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private Const BodyHeight As Integer = 116
        Private ReadOnly _items As New BarItems
        Private ReadOnly _pages As RibbonPageCollection
        Private ReadOnly _toolbar As New RibbonQuickAccessToolbar
        Private ReadOnly _pageHeaderLinks As New BarItemLinkCollection
        Private ReadOnly _expandCollapse As New BarButtonItem
        Private ReadOnly _header As New ToolStrip
        Private ReadOnly _body As New Panel
        Private ReadOnly _headerViews As New List(Of ItemView)
        Private ReadOnly _tabs As New Dictionary(Of RibbonPage, ToolStripButton)
        Private ReadOnly _bodies As New Dictionary(Of RibbonPage, RibbonPageView)
        Private _appButton As ToolStripDropDownButton
        Private _selected As RibbonPage
        Private _minimized As Boolean
        Private _peek As Boolean
        Private _init As Integer
        Private _headerDirty As Boolean = True
        Private _applicationButtonText As String = ""

        Public Sub New()
            _pages = New RibbonPageCollection(Me)
            _header.GripStyle = ToolStripGripStyle.Hidden
            _header.Dock = DockStyle.Top
            _header.Stretch = True
            _header.CanOverflow = True
            _body.Dock = DockStyle.Fill
            _body.AutoScroll = True
            Controls.Add(_body)
            Controls.Add(_header)
            Dock = DockStyle.Top
            AddHandler _toolbar.ItemLinks.Changed, Sub() OnHeaderStructureChanged()
            AddHandler _pageHeaderLinks.Changed, Sub() OnHeaderStructureChanged()
            UpdateHeight()
        End Sub

        Public Property ApplicationButtonDropDownControl As Object
        Public Property ApplicationIcon As Bitmap
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' Stored only: BuildHeader always adds a tab for every page, whereas DevExpress hides the
        ''' page headers when this is Hide.
        ''' </summary>
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property StatusBar As RibbonStatusBar
        ''' <summary>
        ''' Only Hidden has an effect here. Below puts the quick-access items into the header strip
        ''' just like Above, whereas DevExpress shows the toolbar under the ribbon for Below.
        ''' </summary>
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation

        Public Property ApplicationButtonText As String
            Get
                Return _applicationButtonText
            End Get
            Set(value As String)
                _applicationButtonText = If(value, "")
                If _appButton IsNot Nothing Then _appButton.Text = _applicationButtonText
            End Set
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property Pages As RibbonPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public ReadOnly Property Toolbar As RibbonQuickAccessToolbar
            Get
                Return _toolbar
            End Get
        End Property

        Public ReadOnly Property PageHeaderItemLinks As BarItemLinkCollection
            Get
                Return _pageHeaderLinks
            End Get
        End Property

        ''' <summary>
        ''' A bare item: it is never added to the header or wired to Minimized, whereas in
        ''' DevExpress this item minimizes and restores the ribbon.
        ''' </summary>
        Public ReadOnly Property ExpandCollapseItem As BarButtonItem
            Get
                Return _expandCollapse
            End Get
        End Property

        Public Property Minimized As Boolean
            Get
                Return _minimized
            End Get
            Set(value As Boolean)
                _minimized = value
                _peek = False
                UpdateHeight()
            End Set
        End Property

        Public Function GetGroupByName(name As String) As RibbonPageGroup
            For Each p In _pages
                For Each g In p.Groups
                    If String.Equals(g.Name, name, StringComparison.OrdinalIgnoreCase) Then Return g
                Next
            Next
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 Then RefreshAll()
        End Sub

        ' --- notifications from pages, groups and link collections ---

        Friend Sub OnPagesChanged()
            _headerDirty = True
            If _init = 0 Then RefreshAll()
        End Sub

        Friend Sub OnPageChanged(page As RibbonPage)
            Dim tab As ToolStripButton = Nothing
            If _tabs.TryGetValue(page, tab) Then
                tab.Text = page.Text
                tab.Available = page.Visible
            End If
            If _init = 0 AndAlso (page Is _selected OrElse _selected Is Nothing) Then EnsureSelection()
        End Sub

        Friend Sub OnPageStructureChanged(page As RibbonPage)
            Dim view As RibbonPageView = Nothing
            If _bodies.TryGetValue(page, view) Then
                _bodies.Remove(page)
                _body.Controls.Remove(view)
                view.Dispose()
            End If
            If _init = 0 AndAlso page Is _selected Then ShowPage(page)
        End Sub

        Friend Sub OnGroupChanged(group As RibbonPageGroup)
            Dim view As RibbonPageView = Nothing
            If group.Page IsNot Nothing AndAlso _bodies.TryGetValue(group.Page, view) Then view.UpdateGroup(group)
        End Sub

        Private Sub OnHeaderStructureChanged()
            _headerDirty = True
            If _init = 0 Then RefreshAll()
        End Sub

        ' --- building ---

        Private Sub RefreshAll()
            If _headerDirty Then BuildHeader()
            EnsureSelection()
            UpdateHeight()
        End Sub

        Private Sub BuildHeader()
            _headerDirty = False
            For Each v In _headerViews
                v.Dispose()
            Next
            _headerViews.Clear()
            _tabs.Clear()
            _header.SuspendLayout()
            _header.Items.Clear()

            _appButton = New ToolStripDropDownButton(_applicationButtonText)
            _appButton.Name = "ApplicationButton"
            _appButton.Font = New Font(_header.Font, FontStyle.Bold)
            If ApplicationIcon IsNot Nothing Then
                Try
                    _appButton.Image = New Bitmap(ApplicationIcon, New Size(16, 16))
                Catch
                End Try
            End If
            _appButton.DropDownItems.Add(New ToolStripMenuItem("..."))
            AddHandler _appButton.DropDownOpening, AddressOf OnApplicationMenuOpening
            _header.Items.Add(_appButton)

            If ToolbarLocation <> RibbonQuickAccessToolbarLocation.Hidden Then
                For Each link In _toolbar.ItemLinks
                    If link.Item Is Nothing Then Continue For
                    _header.Items.Add(BarRender.CreateToolItem(link, _headerViews, BarRender.SmallImage(link.Item) Is Nothing))
                Next
                _header.Items.Add(New ToolStripSeparator)
            End If

            For Each p In _pages
                Dim tab As New ToolStripButton(p.Text)
                tab.Name = p.Name
                tab.Available = p.Visible
                tab.DoubleClickEnabled = True
                AddHandler tab.Click, Sub() OnTabClick(p)
                AddHandler tab.DoubleClick, Sub() Minimized = Not _minimized
                _tabs(p) = tab
                _header.Items.Add(tab)
            Next

            For Each link In _pageHeaderLinks
                If link.Item Is Nothing Then Continue For
                Dim t = BarRender.CreateToolItem(link, _headerViews, True)
                t.Alignment = ToolStripItemAlignment.Right
                _header.Items.Add(t)
            Next
            _header.ResumeLayout()
            UpdateTabChecks()
        End Sub

        Private Sub OnApplicationMenuOpening(sender As Object, e As EventArgs)
            ' Only a PopupMenu, such as ApplicationMenu, is read here. Other controls that
            ' DevExpress accepts as the application button's drop-down, such as a
            ' BackstageViewControl, add no items to this menu.
            Dim menu = TryCast(ApplicationButtonDropDownControl, PopupMenu)
            BarRender.FillMenu(_appButton.DropDownItems, If(menu Is Nothing, Nothing, menu.ItemLinks))
            If _appButton.DropDownItems.Count = 0 Then _appButton.DropDownItems.Add(New ToolStripMenuItem("(empty)") With {.Enabled = False})
        End Sub

        Private Sub OnTabClick(page As RibbonPage)
            If _minimized Then
                _peek = Not (_peek AndAlso page Is _selected)
            End If
            ShowPage(page)
            UpdateHeight()
        End Sub

        Private Sub EnsureSelection()
            If _selected IsNot Nothing AndAlso _pages.Contains(_selected) AndAlso _selected.Visible Then
                If Not _bodies.ContainsKey(_selected) Then ShowPage(_selected)
                Return
            End If
            ShowPage(_pages.FirstOrDefault(Function(p) p.Visible))
        End Sub

        Private Sub ShowPage(page As RibbonPage)
            _selected = page
            For Each v In _bodies.Values
                v.Visible = False
            Next
            If page IsNot Nothing Then
                Dim view As RibbonPageView = Nothing
                If Not _bodies.TryGetValue(page, view) Then
                    view = New RibbonPageView(page, Me)
                    _bodies(page) = view
                    _body.Controls.Add(view)
                End If
                view.Visible = True
            End If
            UpdateTabChecks()
        End Sub

        Private Sub UpdateTabChecks()
            For Each kv In _tabs
                kv.Value.Checked = kv.Key Is _selected
            Next
        End Sub

        Private Sub UpdateHeight()
            Dim showBody = Not _minimized OrElse _peek
            _body.Visible = showBody
            Height = Math.Max(_header.PreferredSize.Height, 25) + If(showBody, BodyHeight, 0)
        End Sub

        ' Called after a click on an item of the page body: a peeked (minimized) ribbon folds up again.
        Friend Sub OnBodyItemClicked()
            If _peek Then
                _peek = False
                UpdateHeight()
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each v In _headerViews
                    v.Dispose()
                Next
                _headerViews.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' The groups of one ribbon page, laid out left to right.
    Friend Class RibbonPageView
        Inherits Panel
        Private ReadOnly _page As RibbonPage
        Private ReadOnly _ribbon As RibbonControl
        Private ReadOnly _groups As New List(Of RibbonGroupView)

        Friend Sub New(page As RibbonPage, ribbon As RibbonControl)
            _page = page
            _ribbon = ribbon
            Location = Point.Empty
            For Each g In page.Groups
                Dim gv As New RibbonGroupView(g, ribbon)
                AddHandler gv.LayoutChangedByItems, AddressOf OnGroupLayoutChanged
                _groups.Add(gv)
                Controls.Add(gv)
            Next
            Arrange()
        End Sub

        Friend Sub UpdateGroup(group As RibbonPageGroup)
            For Each gv In _groups
                If gv.Group Is group Then gv.Relayout()
            Next
            Arrange()
        End Sub

        Private Sub OnGroupLayoutChanged(sender As Object, e As EventArgs)
            Arrange()
        End Sub

        Private Sub Arrange()
            Dim x = 2
            For Each gv In _groups
                If gv.Shown Then
                    gv.Location = New Point(x, 2)
                    x += gv.Width + 2
                End If
            Next
            Size = New Size(Math.Max(x, 10), 96)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each gv In _groups
                    gv.ReleaseViews()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' A ribbon item's button: a click runs the item and leaves the keyboard focus where it was, in the document.
    Friend Class RibbonItemButton
        Inherits Button
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class

    ' One ribbon page group: its item buttons in columns (large items one to a column, small ones three), with the
    ' group caption under them.
    Friend Class RibbonGroupView
        Inherits Panel
        Private Const RowHeight As Integer = 24
        Private Const ItemsHeight As Integer = 74
        Private ReadOnly _group As RibbonPageGroup
        Private ReadOnly _ribbon As RibbonControl
        Private ReadOnly _entries As New List(Of Tuple(Of Button, ItemView, Boolean))
        Private ReadOnly _caption As New Label
        Friend Event LayoutChangedByItems As EventHandler

        Friend Sub New(group As RibbonPageGroup, ribbon As RibbonControl)
            _group = group
            _ribbon = ribbon
            _caption.AutoSize = False
            _caption.TextAlign = ContentAlignment.MiddleCenter
            _caption.ForeColor = SystemColors.GrayText
            Controls.Add(_caption)
            For Each link In group.ItemLinks
                Dim item = link.Item
                If item Is Nothing Then Continue For
                Dim large = IsLarge(item)
                Dim showText = (item.RibbonStyle And RibbonItemStyles.SmallWithoutText) = 0 OrElse item.RibbonStyle = RibbonItemStyles.All OrElse BarRender.SmallImage(item) Is Nothing
                Dim b As Button = New RibbonItemButton
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 0
                b.Name = item.Name
                b.UseMnemonic = False
                If large Then
                    b.TextImageRelation = TextImageRelation.ImageAboveText
                    b.TextAlign = ContentAlignment.BottomCenter
                    b.ImageAlign = ContentAlignment.TopCenter
                Else
                    b.TextImageRelation = TextImageRelation.ImageBeforeText
                    b.TextAlign = ContentAlignment.MiddleLeft
                    b.ImageAlign = ContentAlignment.MiddleLeft
                End If
                Dim v As New ItemView(link, b, large, showText)
                AddHandler v.Clicking, Sub() _ribbon.OnBodyItemClicked()
                AddHandler item.Changed, AddressOf OnItemChanged
                _entries.Add(Tuple.Create(b, v, large))
                Controls.Add(b)
            Next
            Relayout()
        End Sub

        Friend ReadOnly Property Group As RibbonPageGroup
            Get
                Return _group
            End Get
        End Property

        ' Whether the group has something to show; Visible reads False while the page itself is hidden.
        Friend Property Shown As Boolean

        Private Shared Function IsLarge(item As BarItem) As Boolean
            Dim st = item.RibbonStyle
            If st = RibbonItemStyles.All OrElse st = RibbonItemStyles.Default Then Return item.LargeGlyph IsNot Nothing
            Return (st And RibbonItemStyles.Large) <> 0
        End Function

        Private Sub OnItemChanged(sender As Object, e As EventArgs)
            Relayout()
            RaiseEvent LayoutChangedByItems(Me, EventArgs.Empty)
        End Sub

        Friend Sub ReleaseViews()
            For Each en In _entries
                RemoveHandler en.Item2.Item.Changed, AddressOf OnItemChanged
                en.Item2.Dispose()
            Next
        End Sub

        Private Function PreferredWidth(b As Button, large As Boolean) As Integer
            Dim w As Integer = 0
            For Each line In b.Text.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                w = Math.Max(w, TextRenderer.MeasureText(line, b.Font).Width)
            Next
            If large Then Return Math.Max(w + 12, 48)
            Return w + If(b.Image Is Nothing, 0, 20) + 12
        End Function

        Friend Sub Relayout()
            SuspendLayout()
            Dim x = 2
            Dim column As New List(Of Button)
            Dim flush = Sub()
                            If column.Count = 0 Then Return
                            Dim w = column.Max(Function(c) PreferredWidth(c, False))
                            For i = 0 To column.Count - 1
                                column(i).Bounds = New Rectangle(x, 2 + i * RowHeight, w, RowHeight - 2)
                            Next
                            x += w + 2
                            column.Clear()
                        End Sub
            Dim any = False
            For Each en In _entries
                Dim b = en.Item1
                If Not en.Item2.Item.IsShown Then Continue For
                any = True
                If en.Item3 Then
                    flush()
                    Dim w = PreferredWidth(b, True)
                    b.Bounds = New Rectangle(x, 2, w, ItemsHeight - 4)
                    x += w + 2
                Else
                    column.Add(b)
                    If column.Count = 3 Then flush()
                End If
            Next
            flush()
            _caption.Text = _group.Text
            Dim capW = TextRenderer.MeasureText(_group.Text, _caption.Font).Width + 8
            Dim width = Math.Max(x + 2, capW)
            _caption.Bounds = New Rectangle(0, ItemsHeight, width, 18)
            Size = New Size(width, ItemsHeight + 18)
            Shown = _group.Visible AndAlso any
            Visible = Shown
            ResumeLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawLine(p, Width - 1, 4, Width - 1, Height - 4)
            End Using
        End Sub
    End Class

    ' The status bar under a ribbon form: one strip showing the linked items.
    Public Class RibbonStatusBar
        Inherits Control
        Private ReadOnly _links As New BarItemLinkCollection
        Private ReadOnly _strip As New ToolStrip
        Private ReadOnly _views As New List(Of ItemView)

        Public Sub New()
            _strip.GripStyle = ToolStripGripStyle.Hidden
            _strip.Dock = DockStyle.Fill
            _strip.CanOverflow = True
            Controls.Add(_strip)
            Dock = DockStyle.Bottom
            Height = 27
            AddHandler _links.Changed, Sub() Rebuild()
        End Sub

        Public Property Ribbon As RibbonControl

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _links
            End Get
        End Property

        Private Sub Rebuild()
            For Each v In _views
                v.Dispose()
            Next
            _views.Clear()
            _strip.SuspendLayout()
            _strip.Items.Clear()
            For Each link In _links
                If link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso _strip.Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator)
                _strip.Items.Add(BarRender.CreateToolItem(link, _views, True))
            Next
            _strip.ResumeLayout()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each v In _views
                    v.Dispose()
                Next
                _views.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        ''' <summary>
        ''' Both are stored only: the window keeps the standard frame, so neither glass nor dragging
        ''' the window by a page category takes effect.
        ''' </summary>
        Public Property AllowDraggingByPageCategory As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowFormGlass As DefaultBoolean = DefaultBoolean.Default

        ' A ribbon form draws its own caption buttons; with plain Windows Forms the window frame has to give them.
        Protected Overrides Sub OnLoad(e As EventArgs)
            If Ribbon IsNot Nothing AndAlso FormBorderStyle = FormBorderStyle.None Then FormBorderStyle = FormBorderStyle.Sizable
            MyBase.OnLoad(e)
        End Sub
    End Class

End Namespace
