Namespace xHawkEyeClient
''' <summary>
''' Packet window: the count of packets received from the server, shown while data arrives.
''' </summary>
Public Class frmPktRecd
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPkts As New System.Windows.Forms.Label

    Public Sub New()
        Me.Text = "Packets Received"
        Me.ClientSize = New System.Drawing.Size(240, 60)
        lblPkts.Dock = DockStyle.Fill
        lblPkts.TextAlign = Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(lblPkts)
    End Sub

End Class
End Namespace
