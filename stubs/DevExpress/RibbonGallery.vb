' Stand-in for DevExpress (ribbon gallery item and the skin gallery helper), written for this program.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraBars.Ribbon

    Public Class GalleryItem
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Property Caption As String
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Friend Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)

    Public Class GalleryAppearances
        Public ReadOnly Property ItemCaptionAppearance As New BarItemAppearances
    End Class

    Public Class RibbonGallery
        Friend ReadOnly Items As New List(Of GalleryItem)
        Friend AppliesSkins As Boolean
        Public Property AllowHoverImages As Boolean
        ''' <summary>
        ''' ColumnCount, RowCount, ImageSize and the other layout settings are kept but never read,
        ''' and ShowPopup lists the items as a plain text menu, unlike DevExpress, which lays the
        ''' gallery out as a grid of item images.
        ''' </summary>
        Public Property ColumnCount As Integer = 4
        Public Property RowCount As Integer = 1
        Public Property FixedHoverImageSize As Boolean = True
        Public Property ImageSize As Size = New Size(32, 32)
        Public Property ItemImageLocation As Locations = Locations.Default
        Public ReadOnly Property Appearance As New GalleryAppearances
    End Class

End Namespace

Namespace DevExpress.XtraBars

    ' A ribbon item that drops down its gallery's items; picking one raises GalleryItemClick.
    Public Class RibbonGalleryBarItem
        Inherits BarItem
        Private ReadOnly _gallery As New RibbonGallery

        Public Event GalleryItemClick As GalleryItemClickEventHandler

        Public ReadOnly Property Gallery As RibbonGallery
            Get
                Return _gallery
            End Get
        End Property

        Friend Overrides Function ShowPopup(owner As Control, location As Point) As Boolean
            Dim menu As New ContextMenuStrip
            For Each g In _gallery.Items
                Dim mi As New ToolStripMenuItem(g.Caption)
                If _gallery.AppliesSkins Then mi.Checked = String.Equals(DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName, g.Caption, StringComparison.OrdinalIgnoreCase)
                AddHandler mi.Click, Sub() OnGalleryItemClick(g)
                menu.Items.Add(mi)
            Next
            AddHandler menu.Closed, Sub() BarRender.DisposeLater(menu, owner)
            menu.Show(owner, location)
            Return True
        End Function

        Private Sub OnGalleryItemClick(item As GalleryItem)
            If _gallery.AppliesSkins Then DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(item.Caption)
            RaiseEvent GalleryItemClick(Me, New GalleryItemClickEventArgs(item))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Helpers

    Public NotInheritable Class SkinHelper
        Private Sub New()
        End Sub

        ' Fills the gallery with the registered skin names; picking one applies that skin.
        Public Shared Sub InitSkinGallery(galleryItem As RibbonGalleryBarItem, useDefaultCustomSkins As Boolean)
            If galleryItem Is Nothing Then Return
            Dim g = galleryItem.Gallery
            g.Items.Clear()
            For Each s In DevExpress.Skins.SkinManager.Default.Skins
                g.Items.Add(New GalleryItem(s.SkinName))
            Next
            g.AppliesSkins = True
        End Sub
    End Class

End Namespace
