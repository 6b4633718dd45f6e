Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images frmLogin reads (logo, background). The originals are not in the tree: blank
    ''' placeholders.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property Login_Logo() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(16, 16)
            End Get
        End Property

        Friend ReadOnly Property Login_1() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(16, 16)
            End Get
        End Property
    End Module
End Namespace
