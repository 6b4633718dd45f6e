Namespace xHawkEyeClient
''' <summary>
''' Short-cut keys window of the help menu.
''' </summary>
Public Class frmShortCutKeys
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Short Cut Keys"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
