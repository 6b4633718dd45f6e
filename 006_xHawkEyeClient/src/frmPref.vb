Namespace xHawkEyeClient
''' <summary>
''' User preferences window of the main menu.
''' </summary>
Public Class frmPref
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Preferences"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
