' The project's own My.Resources: the images in Resources.resx, each loaded by name.
Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Rock_Paper_Scissors.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Rock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rock"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paper() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paper"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
