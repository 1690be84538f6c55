Namespace My.Resources

    'Typed access to the images in My Project/Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("cowscript_IDE.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property run() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("run"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
