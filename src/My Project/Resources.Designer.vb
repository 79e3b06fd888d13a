Namespace My.Resources

    ''' <summary>
    ''' The pictures of My Project\Resources.resx, looked up by name in this assembly.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("LanroLio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property xxxx() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("xxxx"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_dralelin() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_dralelin"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property A1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("A1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1322497014_adept_installer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("1322497014_adept_installer"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
