Namespace My.Resources

    ' The form's images, embedded from src/Resources (blank placeholders).
    Friend Module Resources

        Friend ReadOnly Property _328989() As System.Drawing.Bitmap
            Get
                ' Each read creates a new Bitmap, so every caller gets its own instance.
                Return Image("328989.png")
            End Get
        End Property

        Friend ReadOnly Property _80912() As System.Drawing.Bitmap
            Get
                Return Image("80912.png")
            End Get
        End Property

        ''' <summary>
        ''' Loads the image from this assembly's embedded manifest resources. The name must match
        ''' the manifest resource name exactly, and the Bitmap keeps using the stream it is given.
        ''' </summary>
        Private Function Image(ByVal name As String) As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream(name))
        End Function

    End Module

End Namespace
