Namespace My.Resources
    'Strongly typed access to the images in My Project\Resources.resx.
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property photoexi() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("photoexi"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
