Namespace xHawkEyeClient
''' <summary>
''' Masters loading window: shown while the masters are loaded.
''' </summary>
Public Class frmLoadMasters
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Load Masters"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
