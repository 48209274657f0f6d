Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ScreenShot.Resources", GetType(Resources).Assembly)
                End If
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

        Friend ReadOnly Property ApplicationUrl() As String
            Get
                Return ResourceManager.GetString("ApplicationUrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ArmenianGenocideUrl() As String
            Get
                Return ResourceManager.GetString("ArmenianGenocideUrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CameraClick() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("CameraClick", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CameraImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CameraImage", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ClientImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ClientImage", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ContactEmail() As String
            Get
                Return ResourceManager.GetString("ContactEmail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FolderImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderImage", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Reload() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Reload", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
