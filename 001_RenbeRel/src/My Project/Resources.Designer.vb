Option Strict On
Option Explicit On

Namespace My.Resources

    'The program's images (My Project\Resources.resx; blank placeholders).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("RenbeRel.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property cs_im_btConfir22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cs_im_btConfir22", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cs_im_grid_diminui() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cs_im_grid_diminui", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cs_im_grid_adiciona() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cs_im_grid_adiciona", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imPromocao() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imPromocao", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
