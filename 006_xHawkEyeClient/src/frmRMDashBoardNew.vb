Namespace xHawkEyeClient
Partial Public Class frmRMDashBoardNew
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' Name of the turnover grid (as on the other dashboards).
    Private Const cTurnOverCr As String = "Turnover"

#Region "Controls the designer creates"
    Private components As System.ComponentModel.IContainer
#End Region

End Class
End Namespace
