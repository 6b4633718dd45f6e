Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images frmLicence reads (btnCopy). The originals are not in the tree: blank placeholders.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property images() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(16, 16)
            End Get
        End Property
    End Module
End Namespace
