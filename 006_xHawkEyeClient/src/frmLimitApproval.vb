Namespace xHawkEyeClient
Partial Public Class frmLimitApproval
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

    ' The verified state: a filter choice and the caption of its label.
    Private Const cCHECKED As String = "Verified"

#Region "Controls the designer creates"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents c1fgLimitRequest As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents xtbCustomerID As xtb.xtb
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents cmbBranch As System.Windows.Forms.ComboBox
    Friend WithEvents lblBranchID As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblGreaterThan As System.Windows.Forms.Label
    Friend WithEvents lblLessthan As System.Windows.Forms.Label
    Friend WithEvents xtbLessThan As xtb.xtb
    Friend WithEvents xtbGreaterThan As xtb.xtb
    Friend WithEvents lblRequestStatus As System.Windows.Forms.Label
    Friend WithEvents lblAmt As System.Windows.Forms.Label
    Friend WithEvents grbSearchCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents lblChqRefNo As System.Windows.Forms.Label
    Friend WithEvents xtbChequeNo As xtb.xtb
    Friend WithEvents chkByDt As System.Windows.Forms.CheckBox
    Friend WithEvents lblPayMod As System.Windows.Forms.Label
    Friend WithEvents cmbPayMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSegment As System.Windows.Forms.ComboBox
    Friend WithEvents lblSeg As System.Windows.Forms.Label
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbBankName As System.Windows.Forms.ComboBox
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBankName As System.Windows.Forms.Label
    Friend WithEvents cboVerified As System.Windows.Forms.ComboBox
    Friend WithEvents cmbProdType As System.Windows.Forms.ComboBox
    Friend WithEvents lblVerified As System.Windows.Forms.Label
    Friend WithEvents lblProdType As System.Windows.Forms.Label
    Friend WithEvents btnClearSearch As System.Windows.Forms.Button
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnReject As System.Windows.Forms.Button
    Friend WithEvents btnSave2Excel As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnExport4LD As System.Windows.Forms.Button
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
