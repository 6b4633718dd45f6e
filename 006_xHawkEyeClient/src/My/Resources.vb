Namespace My.Resources
    ''' <summary>The project's images. The login picture is a blank placeholder: the tree ships no image for it.</summary>
    Friend Module Resources
        Friend ReadOnly Property _1467() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property
    End Module
End Namespace
