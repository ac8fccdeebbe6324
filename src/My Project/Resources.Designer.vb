Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The images and the sound of Resources.resx, by name.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("_7LogoNChangeR_INC.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property About() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("About", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("button_cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cog_icon_2_48x48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cog_icon_2_48x48", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fondo2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fondo2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Open() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preferences_desktop_wallpaper() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("preferences_desktop_wallpaper", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Restore() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Restore", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Windows7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Windows7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notify() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("notify", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
