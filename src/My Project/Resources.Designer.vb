'------------------------------------------------------------------------------
' The equivalent of the strongly typed module the resource designer makes from Resources.resx.
'------------------------------------------------------------------------------

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        ' The base name is the manifest name the build gives My Project\Resources.resx.
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("test.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property mybmp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mybmp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property myico() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("myico", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _55() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("55", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _53() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("53", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property KEY() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("KEY", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
