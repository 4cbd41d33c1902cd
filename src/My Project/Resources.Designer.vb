Namespace My.Resources

    ' The program's images: blank placeholders until the real pictures are added to Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("LanvaTec.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Right", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property success() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("success", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _next() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("next", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnu_back_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_back_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BLog1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BLog1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bulkunit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bulkunit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recent", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property searchbatch() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("searchbatch", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xx() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("xx", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnu_back_3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_back_3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuback() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuback", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reportopen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reportopen", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bulkproduct() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bulkproduct", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property connect() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("connect", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("d_delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_keyboard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("d_keyboard", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_Save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("d_Save", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELVIRIXLogo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TELVIRIXLogo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BALANCE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BALANCE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancel_Hover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel_Hover", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CIcon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross_small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross_small", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property house() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("house", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnu_back() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_back", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NewFolder_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewFolder_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property REFRESH_MOUSEOVER_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("REFRESH_MOUSEOVER_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property REPRINT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("REPRINT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save_hover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_hover", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TIcon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property whiteback() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("whiteback", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
