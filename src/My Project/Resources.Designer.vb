Namespace My.Resources

    ''' <summary>The project's own resources (My Project/Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("LORVORIA.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ThumbErr() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ThumbErr", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MZur1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MZur1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MZur2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MZur2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MZur3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MZur3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MZur1b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MZur1b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MZur2b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MZur2b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MZur3b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MZur3b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MVor1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MVor1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MVor2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MVor2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MVor3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MVor3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MVor1b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MVor1b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MVor2b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MVor2b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MVor3b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MVor3b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MPar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MPar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tipp1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tipp1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ButtonCyan() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ButtonCyan", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EntscheidenBack() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EntscheidenBack", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
