Namespace My.Resources

    'The project's own resources (My Project\Resources.resx).
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("EvlaNix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Actua() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Actua"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
