Namespace xHawkEyeClient
''' <summary>
''' Log viewer of the help menu (error log, server log): shows a log file of the Logs folder,
''' today's error log unless LogFile names another.
''' </summary>
Public Class frmLog
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtLog As New System.Windows.Forms.TextBox

    Public Property LogFile() As String = IO.Path.Combine(Application.StartupPath, "Logs", "ErrLog" & Now.ToString("yyyyMMdd") & ".txt")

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
            If IO.File.Exists(LogFile) Then
                txtLog.Text = IO.File.ReadAllText(LogFile)
            Else
                txtLog.Text = "No log: " & LogFile
            End If
        Catch ex As Exception
            txtLog.Text = ex.Message
        End Try
    End Sub

End Class
End Namespace
