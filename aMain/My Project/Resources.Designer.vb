Namespace My.Resources

    ''' <summary>
    ''' The project's own resources, from My Project/Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("aMain.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Ok_icon_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ok_icon_16"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
