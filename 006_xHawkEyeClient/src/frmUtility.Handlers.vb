Namespace xHawkEyeClient
Partial Public Class frmUtility
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCircClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCircClose.Click
        Me.Close()
    End Sub

    Private Sub btnJVClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJVClose.Click
        Me.Close()
    End Sub

    Private Sub btnJourClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJourClose.Click
        Me.Close()
    End Sub

    Private Sub btnAssetClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssetClose.Click
        Me.Close()
    End Sub

    Private Sub btnCMSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMSClose.Click
        Me.Close()
    End Sub

    Private Sub btnVchrClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVchrClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
