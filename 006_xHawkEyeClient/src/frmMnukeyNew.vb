Namespace xHawkEyeClient
''' <summary>
''' User defined controls (menu keys) window of the main menu.
''' </summary>
Public Class frmMnukeyNew
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "User Defined Controls"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
