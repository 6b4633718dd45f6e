Namespace xHawkEyeClient
''' <summary>
''' Client code window.
''' </summary>
Public Class frmClCd
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Client Code"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
