' Stand-in for DevExpress (DevExpress.XtraBars: bar items, item links, popup menus), written for this program.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInCustomizing = 2
        OnlyInRuntime = 3
    End Enum

    Public Enum BarItemLinkAlignment
        [Default] = 0
        Left = 1
        Right = 2
    End Enum

    Public Enum BarButtonStyle
        [Default] = 0
        Check = 1
        DropDown = 2
        CheckDropDown = 3
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ImageUri
        Private _uri As String = ""
        Public Property Uri As String
            Get
                Return _uri
            End Get
            Set(value As String)
                _uri = If(value, "")
            End Set
        End Property
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _enabled As Boolean = True
        Private _glyph As Image, _largeGlyph As Image
        Private ReadOnly _imageUri As New ImageUri
        Private ReadOnly _appearance As New BarItemAppearances

        Public Event ItemClick As ItemClickEventHandler
        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler _appearance.Normal.Changed, Sub() OnChanged()
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                If value Is Nothing Then value = ""
                If value = _caption Then Return
                _caption = value
                OnChanged()
            End Set
        End Property

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Description As String = ""
        Public Property Hint As String = ""
        Public Property AccessibleName As String = ""
        Public Property AccessibleDescription As String = ""
        Public Property Id As Integer
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property Alignment As BarItemLinkAlignment
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
        Public Property RibbonStyle As Ribbon.RibbonItemStyles = Ribbon.RibbonItemStyles.All

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                If value = _visibility Then Return
                _visibility = value
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                If value = _enabled Then Return
                _enabled = value
                OnChanged()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return _glyph
            End Get
            Set(value As Image)
                _glyph = value
                ScaledSmall = Nothing : ScaledLarge = Nothing
                OnChanged()
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return _largeGlyph
            End Get
            Set(value As Image)
                _largeGlyph = value
                ScaledSmall = Nothing : ScaledLarge = Nothing
                OnChanged()
            End Set
        End Property

        Public ReadOnly Property ImageUri As ImageUri
            Get
                Return _imageUri
            End Get
        End Property

        Public ReadOnly Property ItemAppearance As BarItemAppearances
            Get
                Return _appearance
            End Get
        End Property

        Friend ScaledSmall As Image, ScaledLarge As Image

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility <> BarItemVisibility.Never AndAlso _visibility <> BarItemVisibility.OnlyInCustomizing
            End Get
        End Property

        ' The links a click on this item's button opens, or Nothing when a click raises ItemClick.
        Friend Overridable ReadOnly Property DropDownLinks As BarItemLinkCollection
            Get
                Return Nothing
            End Get
        End Property

        ' Opens what a click on the item's button drops down; False when the click raises ItemClick instead.
        Friend Overridable Function ShowPopup(owner As Control, location As Point) As Boolean
            Dim links = DropDownLinks
            If links Is Nothing Then Return False
            BarRender.ShowDropDown(links, owner, location)
            Return True
        End Function

        Friend Sub OnClick(link As BarItemLink)
            If Not _enabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub

        Public Overrides Function ToString() As String
            Return _caption
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As BarButtonStyle
        Public Property ActAsDropDown As Boolean
        ''' <summary>
        ''' Typed as PopupMenu here. In DevExpress this property accepts any PopupControl, such as a
        ''' PopupControlContainer.
        ''' </summary>
        Public Property DropDownControl As PopupMenu
        Public Property DropDownEnabled As Boolean = True

        Friend Overrides ReadOnly Property DropDownLinks As BarItemLinkCollection
            Get
                If DropDownControl Is Nothing OrElse Not DropDownEnabled Then Return Nothing
                ' Here a DropDown or CheckDropDown style alone makes a click anywhere on the
                ' button open the menu, so ItemClick is not raised. In DevExpress, such a button
                ' without ActAsDropDown raises ItemClick from its main part and opens the menu
                ' only from its arrow.
                If ActAsDropDown OrElse ButtonStyle = BarButtonStyle.DropDown OrElse ButtonStyle = BarButtonStyle.CheckDropDown Then Return DropDownControl.ItemLinks
                Return Nothing
            End Get
        End Property
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Private ReadOnly _links As New BarItemLinkCollection
        Private ReadOnly _persist As LinksInfo

        Public Sub New()
            _persist = New LinksInfo(_links)
        End Sub

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return _persist
            End Get
        End Property

        Friend Overrides ReadOnly Property DropDownLinks As BarItemLinkCollection
            Get
                Return _links
            End Get
        End Property
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment = StringAlignment.Center
        Public ReadOnly Property Font As Font
            Get
                If ItemAppearance.Normal.Font IsNot Nothing Then Return ItemAppearance.Normal.Font
                Return Control.DefaultFont
            End Get
        End Property
    End Class

    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property EditWidth As Integer = 100
    End Class

    Public Class BarCheckItem
        Inherits BarItem
    End Class

    Public Class BarListItem
        Inherits BarItem
    End Class

    Public Class BarButtonGroup
        Inherits BarItem
    End Class

    Public Class BarItemLink
        Friend Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class

    Public Class BarItemLinkCollection
        Inherits Collection(Of BarItemLink)
        Friend Event Changed As EventHandler

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item, beginGroup)
            MyBase.Add(link)
            Return link
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)
        Private ReadOnly _target As BarItemLinkCollection
        Friend Sub New(target As BarItemLinkCollection)
            _target = target
        End Sub
        Public Sub AddRange(infos As LinkPersistInfo())
            For Each info In infos
                Add(info)
                _target.Add(info.Item)
            Next
        End Sub
    End Class

    Public Class BarItems
        Inherits Collection(Of BarItem)

        Public Sub AddRange(items As BarItem())
            For Each it In items
                If it IsNot Nothing AndAlso Not Contains(it) Then Add(it)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                For Each it In Me
                    If String.Equals(it.Name, name, StringComparison.OrdinalIgnoreCase) Then Return it
                Next
                Return Nothing
            End Get
        End Property
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly _links As New BarItemLinkCollection

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Ribbon As Ribbon.RibbonControl

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _links
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Builds the Windows Forms menus and buttons that show bar items, and keeps them in step with the items.
    Friend NotInheritable Class BarRender
        Private Sub New()
        End Sub

        Friend Shared Function SmallImage(item As BarItem) As Image
            If item.ScaledSmall Is Nothing Then item.ScaledSmall = Scale(If(item.Glyph, item.LargeGlyph), 16)
            Return item.ScaledSmall
        End Function

        Friend Shared Function LargeImage(item As BarItem) As Image
            If item.ScaledLarge Is Nothing Then item.ScaledLarge = Scale(If(item.LargeGlyph, item.Glyph), 32)
            Return item.ScaledLarge
        End Function

        Private Shared Function Scale(img As Image, size As Integer) As Image
            If img Is Nothing OrElse (img.Width = size AndAlso img.Height = size) Then Return img
            Try
                Return New Bitmap(img, New Size(size, size))
            Catch
                Return Nothing
            End Try
        End Function

        ' Fills a menu with the shown links; sub items and drop-down buttons become sub menus.
        Friend Shared Sub FillMenu(target As ToolStripItemCollection, links As BarItemLinkCollection)
            target.Clear()
            If links Is Nothing Then Return
            For Each link In links
                Dim item = link.Item
                If item Is Nothing OrElse Not item.IsShown Then Continue For
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                Dim mi As New ToolStripMenuItem(item.Caption.Replace(vbCrLf, " ").Replace(vbLf, " "), SmallImage(item))
                mi.Enabled = item.Enabled
                mi.Name = item.Name
                Dim subLinks = item.DropDownLinks
                If subLinks IsNot Nothing Then
                    mi.DropDownItems.Add(New ToolStripMenuItem("..."))
                    AddHandler mi.DropDownOpening, Sub() FillMenu(mi.DropDownItems, subLinks)
                Else
                    AddHandler mi.Click, Sub() item.OnClick(link)
                End If
                target.Add(mi)
            Next
        End Sub

        ' A tool strip entry for one link: a label for static items, a drop-down button for items that open links.
        Friend Shared Function CreateToolItem(link As BarItemLink, views As List(Of ItemView), showText As Boolean) As ToolStripItem
            Dim item = link.Item
            Dim t As ToolStripItem
            If TypeOf item Is BarStaticItem Then
                t = New ToolStripLabel()
            ElseIf item.DropDownLinks IsNot Nothing Then
                Dim dd As New ToolStripDropDownButton()
                dd.DropDownItems.Add(New ToolStripMenuItem("..."))
                AddHandler dd.DropDownOpening, Sub() FillMenu(dd.DropDownItems, item.DropDownLinks)
                t = dd
            Else
                t = New ToolStripButton()
            End If
            t.Name = item.Name
            If item.Alignment = BarItemLinkAlignment.Right Then t.Alignment = ToolStripItemAlignment.Right
            views.Add(New ItemView(link, t, False, showText))
            Return t
        End Function

        Friend Shared Sub ShowDropDown(links As BarItemLinkCollection, owner As Control, location As Point)
            ' Drop-downs here open as a standard Windows Forms ContextMenuStrip. DevExpress
            ' instead paints its own popup.
            Dim menu As New ContextMenuStrip
            FillMenu(menu.Items, links)
            AddHandler menu.Closed, Sub() DisposeLater(menu, owner)
            menu.Show(owner, location)
        End Sub

        Friend Shared Sub DisposeLater(menu As ContextMenuStrip, owner As Control)
            Try
                owner.BeginInvoke(New MethodInvoker(AddressOf menu.Dispose))
            Catch
            End Try
        End Sub
    End Class

    ' Ties one button or menu entry to a bar item: shows its caption, image, visibility and enabled state and
    ' passes its clicks on.
    Friend Class ItemView
        Implements IDisposable
        Private ReadOnly _item As BarItem
        Private ReadOnly _link As BarItemLink
        Private ReadOnly _target As Object
        Private ReadOnly _large As Boolean
        Private ReadOnly _showText As Boolean

        Friend Sub New(link As BarItemLink, target As Object, large As Boolean, showText As Boolean)
            _link = link
            _item = link.Item
            _target = target
            _large = large
            _showText = showText
            AddHandler _item.Changed, AddressOf OnItemChanged
            If TypeOf target Is ToolStripItem Then
                AddHandler CType(target, ToolStripItem).Click, AddressOf OnTargetClick
            Else
                AddHandler CType(target, Control).Click, AddressOf OnTargetClick
            End If
            Sync()
        End Sub

        Friend ReadOnly Property Item As BarItem
            Get
                Return _item
            End Get
        End Property

        Private Sub OnItemChanged(sender As Object, e As EventArgs)
            Sync()
        End Sub

        Friend Sub Sync()
            Dim text As String = If(_showText, _item.Caption, "")
            Dim img As Image = If(_large, BarRender.LargeImage(_item), BarRender.SmallImage(_item))
            If TypeOf _target Is ToolStripItem Then
                Dim t = CType(_target, ToolStripItem)
                If Not _large Then text = text.Replace(vbCrLf, " ").Replace(vbLf, " ")
                t.Text = text
                t.ToolTipText = If(_item.Hint <> "", _item.Hint, _item.Caption)
                t.Image = img
                t.Enabled = _item.Enabled
                t.Available = _item.IsShown
                Dim fnt = _item.ItemAppearance.Normal.Font
                If fnt IsNot Nothing Then t.Font = fnt
            Else
                Dim c = CType(_target, Control)
                If Not _large Then text = text.Replace(vbCrLf, " ").Replace(vbLf, " ")
                If _item.DropDownLinks IsNot Nothing OrElse TypeOf _item Is RibbonGalleryBarItem Then text &= " " & ChrW(&H25BE)
                c.Text = text
                If TypeOf c Is ButtonBase Then CType(c, ButtonBase).Image = img
                c.Enabled = _item.Enabled
                c.Visible = _item.IsShown
            End If
        End Sub

        Private Sub OnTargetClick(sender As Object, e As EventArgs)
            If TypeOf _target Is ToolStripDropDownItem Then Return
            Dim owner As Control, location As Point
            If TypeOf _target Is ToolStripItem Then
                Dim t = CType(_target, ToolStripItem)
                owner = t.Owner
                location = New Point(t.Bounds.Left, t.Bounds.Bottom)
            Else
                owner = CType(_target, Control)
                location = New Point(0, owner.Height)
            End If
            If owner IsNot Nothing AndAlso _item.ShowPopup(owner, location) Then Return
            RaiseEvent Clicking(Me, EventArgs.Empty)
            _item.OnClick(_link)
        End Sub

        Friend Event Clicking As EventHandler

        Public Sub Dispose() Implements IDisposable.Dispose
            RemoveHandler _item.Changed, AddressOf OnItemChanged
            If TypeOf _target Is ToolStripItem Then
                RemoveHandler CType(_target, ToolStripItem).Click, AddressOf OnTargetClick
            Else
                RemoveHandler CType(_target, Control).Click, AddressOf OnTargetClick
            End If
        End Sub
    End Class

End Namespace
