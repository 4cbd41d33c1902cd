' Stand-in for DevExpress (DevExpress.XtraBars: bar manager, bars, dock controls), written for this program.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class BarAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

    ' A tool bar: its links are shown as a tool strip in the manager's dock control on its side.
    Public Class Bar
        Private ReadOnly _links As New BarItemLinkCollection
        Private ReadOnly _persist As LinksInfo

        Public Sub New()
            _persist = New LinksInfo(_links)
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property BarAppearance As New BarAppearances

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return _persist
            End Get
        End Property

        Friend ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _links
            End Get
        End Property
    End Class

    Public Class Bars
        Inherits Collection(Of Bar)
        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarDockControl
        Inherits Panel
        Public Sub New()
            CausesValidation = False
        End Sub
    End Class

    Public Class BarDockControls
        Inherits Collection(Of BarDockControl)
    End Class

    Public Class BarManagerProperties
        Public Property AllowLinkLighting As Boolean = True
        Public Property DefaultGlyphSize As Size = New Size(16, 16)
        Public Property DefaultLargeGlyphSize As Size = New Size(32, 32)
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property PropertiesBar As New BarManagerProperties
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Shows its bars on its form when initialisation ends.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly _bars As New Bars
        Private ReadOnly _docks As New BarDockControls
        Private ReadOnly _items As New BarItems
        Private ReadOnly _repository As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Private ReadOnly _views As New List(Of ItemView)
        Private ReadOnly _strips As New List(Of ToolStrip)
        Private _init As Integer

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Controller As BarAndDockingController
        Public Property Form As Control
        Public Property MainMenu As Bar
        Public Property MaxItemId As Integer

        Public ReadOnly Property Bars As Bars
            Get
                Return _bars
            End Get
        End Property

        Public ReadOnly Property DockControls As BarDockControls
            Get
                Return _docks
            End Get
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
            Get
                Return _repository
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            ' Bars are built only when the outermost EndInit runs, so bars or links added after
            ' that are not shown until another BeginInit and EndInit pair; DevExpress updates its
            ' bars as soon as they change.
            If _init = 0 Then BuildBars()
        End Sub

        Private Sub ClearBars()
            For Each v In _views
                v.Dispose()
            Next
            _views.Clear()
            For Each s In _strips
                If s.Parent IsNot Nothing Then s.Parent.Controls.Remove(s)
                s.Dispose()
            Next
            _strips.Clear()
        End Sub

        Private Sub BuildBars()
            ClearBars()
            If Form Is Nothing Then Return
            For Each b In _bars
                ' Each bar becomes a plain WinForms ToolStrip with a hidden grip, so the user
                ' cannot drag, float or customise it as a DevExpress bar can.
                Dim strip As New ToolStrip
                strip.GripStyle = ToolStripGripStyle.Hidden
                strip.CanOverflow = True
                If b.BarAppearance.Normal.Font IsNot Nothing Then strip.Font = b.BarAppearance.Normal.Font
                For Each link In b.ItemLinks
                    If link.Item Is Nothing Then Continue For
                    If link.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                    strip.Items.Add(BarRender.CreateToolItem(link, _views, True))
                Next
                Dim dock = FindDock(b.DockStyle)
                If dock IsNot Nothing Then
                    strip.Dock = DockStyle.Fill
                    dock.Controls.Add(strip)
                    If dock.Dock = DockStyle.Top OrElse dock.Dock = DockStyle.Bottom Then dock.Height = strip.PreferredSize.Height
                Else
                    strip.Dock = If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)
                    Form.Controls.Add(strip)
                End If
                _strips.Add(strip)
            Next
        End Sub

        Private Function FindDock(style As BarDockStyle) As BarDockControl
            Dim want As DockStyle
            Select Case style
                Case BarDockStyle.Bottom : want = DockStyle.Bottom
                Case BarDockStyle.Left : want = DockStyle.Left
                Case BarDockStyle.Right : want = DockStyle.Right
                ' Standalone maps to the top dock control here, whereas DevExpress shows a
                ' standalone bar in its own standalone dock control.
                Case Else : want = DockStyle.Top
            End Select
            Return _docks.FirstOrDefault(Function(d) d.Dock = want)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then ClearBars()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
