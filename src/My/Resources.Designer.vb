Namespace My.Resources

    'The bitmaps of My/Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Wake.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property about() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wakess() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wakess"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
