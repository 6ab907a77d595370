Option Strict On
Option Explicit On

Namespace My.Resources

    'The program's images (blank placeholders where the art is missing).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("RenbeRel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property erroEmail() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("erroEmail", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property okemail() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("okemail", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cs_im_Incluir16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cs_im_Incluir16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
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
