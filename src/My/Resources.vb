Namespace My.Resources

    ''' <summary>
    ''' The program's images, embedded as plain manifest resources (blank placeholders).
    ''' </summary>
    <HideModuleName()>
    Friend Module Resources

        ''' <summary>
        ''' Looks up the embedded resource named exactly name plus ".png", with no namespace prefix,
        ''' so expand16 reads "expand16.png"; a missing resource gives no stream and no Bitmap can
        ''' be built.
        ''' </summary>
        Private Function Image(name As String) As Bitmap
            Return New Bitmap(GetType(Resources).Assembly.GetManifestResourceStream(name & ".png"))
        End Function

        ''' <summary>
        ''' Each read builds a new Bitmap, so HideShowButtons gets a fresh image on every call.
        ''' </summary>
        Friend ReadOnly Property expand16 As Bitmap
            Get
                Return Image("expand16")
            End Get
        End Property

        ''' <summary>
        ''' HideShowButtons shows this while the buttons are visible and expand16 while they are
        ''' hidden.
        ''' </summary>
        Friend ReadOnly Property shrink16 As Bitmap
            Get
                Return Image("shrink16")
            End Get
        End Property

        Friend ReadOnly Property find128 As Bitmap
            Get
                Return Image("find128")
            End Get
        End Property

        Friend ReadOnly Property pause128 As Bitmap
            Get
                Return Image("pause128")
            End Get
        End Property

        Friend ReadOnly Property continue128 As Bitmap
            Get
                Return Image("continue128")
            End Get
        End Property

    End Module

End Namespace
