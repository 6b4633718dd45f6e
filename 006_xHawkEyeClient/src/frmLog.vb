Namespace xHawkEyeClient
''' <summary>
''' Log viewer of the help menu (error log, server log): shows the log file LogFile names.
''' </summary>
Public Class frmLog
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtLog As New System.Windows.Forms.TextBox

    Public Property LogFile() As String

    Public Sub New()
        Me.Text = "Log"
        Me.ClientSize = New System.Drawing.Size(640, 420)
        txtLog.Multiline = True
        txtLog.ReadOnly = True
        txtLog.ScrollBars = ScrollBars.Both
        txtLog.WordWrap = False
        txtLog.Dock = DockStyle.Fill
        Me.Controls.Add(txtLog)
    End Sub

    Private Sub frmLog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Read without a File.Exists first: under Mono's path mapping a "\Logs" path is written to
            ' an existing "logs" folder, which reading finds but File.Exists does not.
            txtLog.Text = IO.File.ReadAllText(LogFile)
        Catch ex As IO.IOException
            txtLog.Text = "No log: " & LogFile
        Catch ex As Exception
            txtLog.Text = ex.Message
        End Try
    End Sub

End Class
End Namespace
