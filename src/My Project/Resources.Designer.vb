Namespace My.Resources

    'The images of Resources.resx that Form1's designer code shows
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property fondo1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fondo1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kappfinder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kappfinder"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property merge() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("merge"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
