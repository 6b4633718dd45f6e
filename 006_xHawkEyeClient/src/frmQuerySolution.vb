Namespace xHawkEyeClient
''' <summary>
''' Query solution window of the main menu.
''' </summary>
Public Class frmQuerySolution
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Query Solution"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(480, 320)
    End Sub

End Class
End Namespace
