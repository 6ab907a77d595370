Option Strict On
Option Explicit On

Namespace My.Resources

    'Strongly-typed access to the project's resources (Resources.resx).
    <Global.System.Diagnostics.DebuggerNonUserCode(),
     Global.System.Runtime.CompilerServices.CompilerGenerated(),
     Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("maxWpfComponents.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property Mute_50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mute_50", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Speaker_50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Speaker_50", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pause_50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pause_50", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Play_50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Play_50", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Stop_50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Stop_50", Culture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
