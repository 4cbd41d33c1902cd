' Stand-in for DevExpress (DevExpress.LookAndFeel, DevExpress.Skins, DevExpress.UserSkins), written for this program.
Namespace DevExpress.LookAndFeel

    ' Look-and-feel settings: the skin name is accepted and remembered.
    Public Class UserLookAndFeel
        Private Shared ReadOnly _default As New UserLookAndFeel(Nothing)
        Private _skin As String = "DevExpress Style"

        Public Sub New(owner As Object)
        End Sub

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return _default
            End Get
        End Property

        Public Property SkinMaskColor As Color
        Public Property SkinMaskColor2 As Color

        Public Property SkinName As String
            Get
                Return _skin
            End Get
            Set(value As String)
                _skin = value
            End Set
        End Property

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
            ' Any non-empty name is added to the skin list here, so unknown names show up in
            ' SkinManager.Skins; in DevExpress that list holds only skins actually registered from
            ' skin assemblies.
            If skinName <> "" Then DevExpress.Skins.SkinManager.Register(skinName)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Skins

    Public Class SkinContainer
        Public Sub New(name As String)
            SkinName = name
        End Sub
        Public ReadOnly Property SkinName As String
    End Class

    ' The list of skin names known to the program.
    Public Class SkinManager
        Private Shared ReadOnly _default As New SkinManager
        Private Shared _formSkins As Boolean
        Private ReadOnly _skins As New List(Of SkinContainer)
        Public Shared ReadOnly Property [Default] As SkinManager
            Get
                Return _default
            End Get
        End Property
        Public ReadOnly Property Skins As List(Of SkinContainer)
            Get
                Return _skins
            End Get
        End Property
        ''' <summary>
        ''' Only sets a flag that nothing here reads; in DevExpress this makes XtraForm title bars
        ''' and borders draw with the skin.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
            _formSkins = True
        End Sub
        Friend Shared Sub Register(name As String)
            If Not _default._skins.Any(Function(s) String.Equals(s.SkinName, name, StringComparison.OrdinalIgnoreCase)) Then
                _default._skins.Add(New SkinContainer(name))
            End If
        End Sub
        Shared Sub New()
            For Each n In {"DevExpress Style", "DevExpress Dark Style", "Office 2019 Colorful", "Office 2016 Colorful",
                           "Office 2013", "Visual Studio 2013 Blue", "Seven Classic", "VS2010", "Basic", "The Bezier"}
                Register(n)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class BonusSkins
        Public Shared Sub Register()
            For Each n In {"Caramel", "Coffee", "Darkroom", "Foggy", "Glass Oceans", "Lilian", "Liquid Sky", "London Liquid Sky",
                           "Money Twins", "Pumpkin", "Seven", "Springtime", "Stardust", "Summer 2008", "Valentine", "Xmas 2008 Blue",
                           "McSkin", "Blueprint", "Whiteprint", "Dark Side", "Sharp", "Sharp Plus", "iMaginary", "High Contrast",
                           "Metropolis", "Metropolis Dark", "Office 2010 Blue", "Office 2010 Black", "Office 2010 Silver",
                           "Office 2007 Blue", "Office 2007 Black", "Office 2007 Silver", "Office 2007 Green", "Office 2007 Pink",
                           "Black", "Blue", "Dark Summer"}
                DevExpress.Skins.SkinManager.Register(n)
            Next
        End Sub
    End Class

End Namespace
