Namespace xHawkEyeClient
''' <summary>
''' Chat window of the main menu (messages with the server's operators).
''' </summary>
Public Class frmChat
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Chat"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
