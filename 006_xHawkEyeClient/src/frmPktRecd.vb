Namespace xHawkEyeClient
''' <summary>
''' Packets received window of the Tools menu (Pkts Recd).
''' </summary>
Public Class frmPktRecd
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Packets Received"
        Me.ClientSize = New System.Drawing.Size(240, 60)
    End Sub

End Class
End Namespace
