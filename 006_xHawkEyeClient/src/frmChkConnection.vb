Namespace xHawkEyeClient
''' <summary>
''' Connection check of the login window: tries a TCP connection to the configured server
''' (g_sSERVERIP : g_iServerPort) and tells whether it answers.
''' </summary>
Public Class frmChkConnection
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblServer As New System.Windows.Forms.Label
    Friend WithEvents lblResult As New System.Windows.Forms.Label
    Friend WithEvents btnCheck As New System.Windows.Forms.Button

    Public Sub New()
        Me.Text = "Check Connection"
        Me.ClientSize = New System.Drawing.Size(360, 120)
        Me.StartPosition = FormStartPosition.CenterScreen
        lblServer.SetBounds(12, 12, 336, 20)
        lblResult.SetBounds(12, 40, 336, 40)
        btnCheck.SetBounds(270, 88, 78, 24)
        btnCheck.Text = "Check"
        Me.Controls.AddRange(New Control() {lblServer, lblResult, btnCheck})
    End Sub

    Private Sub frmChkConnection_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        lblServer.Text = "Server : " & g_sSERVERIP & " : " & g_iServerPort
    End Sub

    Private Sub btnCheck_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheck.Click
        lblServer.Text = "Server : " & g_sSERVERIP & " : " & g_iServerPort
        Try
            Me.Cursor = Cursors.WaitCursor
            Using oTcp As New Net.Sockets.TcpClient
                Dim ar As IAsyncResult = oTcp.BeginConnect(g_sSERVERIP, g_iServerPort, Nothing, Nothing)
                If ar.AsyncWaitHandle.WaitOne(5000) AndAlso oTcp.Connected Then
                    lblResult.Text = "Connection available."
                Else
                    lblResult.Text = "Server not reachable."
                End If
            End Using
        Catch ex As Exception
            lblResult.Text = "Server not reachable : " & ex.Message
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
End Namespace
