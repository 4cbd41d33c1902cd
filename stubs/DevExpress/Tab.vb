' Stand-in for DevExpress (DevExpress.XtraTab: XtraTabControl, XtraTabPage), written for this program.
Imports System.ComponentModel

Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    ''' <summary>
    ''' Here a WinForms TabPage, whereas DevExpress's XtraTabPage does not derive from TabPage.
    ''' </summary>
    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabPageCollection
        Private ReadOnly _owner As XtraTabControl
        Friend Sub New(owner As XtraTabControl)
            _owner = owner
        End Sub
        ''' <summary>
        ''' Offers only AddRange, where DevExpress's page collection also has Add, Remove, Count and
        ''' an indexer.
        ''' </summary>
        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages
                _owner.Pages.Add(p)
            Next
            _owner.CheckPending()
        End Sub
    End Class

    ' A TabControl; SelectedTabPage may be set before the pages are added, as designer code does.
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private ReadOnly _pages As XtraTabPageCollection
        Private _pending As XtraTabPage

        Public Sub New()
            _pages = New XtraTabPageCollection(Me)
        End Sub

        Friend ReadOnly Property Pages As TabPageCollection
            Get
                Return MyBase.TabPages
            End Get
        End Property

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value Is Nothing Then Return
                If MyBase.TabPages.Contains(value) Then
                    SelectedTab = value
                Else
                    _pending = value
                End If
            End Set
        End Property

        Friend Sub CheckPending()
            If _pending IsNot Nothing AndAlso MyBase.TabPages.Contains(_pending) Then
                SelectedTab = _pending
                _pending = Nothing
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            CheckPending()
        End Sub
    End Class

End Namespace
