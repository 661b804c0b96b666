Namespace My.Resources

    'Strongly-typed access to the images in My Project/Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AllThumbs.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prinodor_2013_300x68() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("prinodor_2013_300x68"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
