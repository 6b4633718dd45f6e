Namespace xHawkEyeClient
''' <summary>
''' Colour preferences window of the main menu (the colour ranges of the reports).
''' </summary>
Public Class frmColorPreferences
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Color Preferences"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
