Namespace xHawkEyeClient
''' <summary>
''' Server details window of the help menu: the server address and port this client uses.
''' </summary>
Public Class frmServerDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblDetails As New System.Windows.Forms.Label

    Public Sub New()
        Me.Text = "Server Details"
        Me.ClientSize = New System.Drawing.Size(320, 80)
        lblDetails.Dock = DockStyle.Fill
        lblDetails.TextAlign = Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(lblDetails)
    End Sub

    Private Sub frmServerDetail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        lblDetails.Text = "Server IP : " & g_sSERVERIP & Environment.NewLine & "Port : " & g_iServerPort
    End Sub

End Class
End Namespace
