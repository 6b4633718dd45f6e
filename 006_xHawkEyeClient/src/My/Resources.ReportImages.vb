Namespace My.Resources
    ''' <summary>The report and dashboard forms' images: blank placeholders, the tree ships none.</summary>
    Partial Friend Module Resources
        ''' <summary>Up arrow of the entity dashboard.</summary>
        Friend ReadOnly Property arrowup() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property
        ''' <summary>Down arrow of the entity dashboard.</summary>
        Friend ReadOnly Property arrow() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property
        ''' <summary>Auto refresh off indicator of the dual report window.</summary>
        Friend ReadOnly Property RedCircleWhite() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property
        ''' <summary>Auto refresh on indicator of the dual report window.</summary>
        Friend ReadOnly Property GreenCircleWhite() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property
    End Module
End Namespace
