''' <summary>The start form: it opens the main window, which asks for the login, and closes.</summary>
Public Class frmSplashScreen
    Inherits Form

    Public Sub New()
        Me.Text = "xLimitStation"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(300, 120)
        Dim lbl As New Label With {.Text = "xLimitStation: starting...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Me.Controls.Add(lbl)
    End Sub

    Private Sub frmSplashScreen_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        g_objMDIMain = New MDIMain
        g_objMDIMain.Show()
        Me.Close()
    End Sub
End Class
