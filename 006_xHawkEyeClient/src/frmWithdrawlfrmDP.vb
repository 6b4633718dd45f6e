Namespace xHawkEyeClient
Partial Public Class frmWithdrawlfrmDP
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

    ' Label captions the designer reads.
    Private Const cNETMGN As String = "Net Margin"
    Private Const cPRODATE As String = "Process Date"
    Private Const cBRNAME As String = "Branch Name"

#Region "Controls the designer creates"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmbbankNames As System.Windows.Forms.ComboBox
    Friend WithEvents lblClBankAccNo As System.Windows.Forms.Label
    Friend WithEvents lblWDDate As System.Windows.Forms.Label
    Friend WithEvents dtpWithDrawalDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents lblBankName As System.Windows.Forms.Label
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents lblReqAmt As System.Windows.Forms.Label
    Friend WithEvents cmbProdType As System.Windows.Forms.ComboBox
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents grpBankDetails As System.Windows.Forms.GroupBox
    Friend WithEvents xtbLocation As xtb.xtb
    Friend WithEvents lblWDLocation As System.Windows.Forms.Label
    Friend WithEvents xtbNetMargin As xtb.xtb
    Friend WithEvents lblNetMgn As System.Windows.Forms.Label
    Friend WithEvents xtbLedBal As xtb.xtb
    Friend WithEvents xtbAmt As xtb.xtb
    Friend WithEvents cmbPayOpt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbClientBankACNo As System.Windows.Forms.ComboBox
    Friend WithEvents xtbRemark As xtb.xtb
    Friend WithEvents dtpLasReq As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpProDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblProDate As System.Windows.Forms.Label
    Friend WithEvents lblTimeofLastReq As System.Windows.Forms.Label
    Friend WithEvents lblPaymentOption As System.Windows.Forms.Label
    Friend WithEvents lblLedBal As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents lblBranchID As System.Windows.Forms.Label
    Friend WithEvents grpReqType As System.Windows.Forms.GroupBox
    Friend WithEvents lblSegment As System.Windows.Forms.Label
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents cmbSegment As System.Windows.Forms.ComboBox
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents lblSerDate As System.Windows.Forms.Label
    Friend WithEvents lblCurrDate As System.Windows.Forms.Label
    Friend WithEvents grpCustomerDetails As System.Windows.Forms.GroupBox
    Friend WithEvents cmbBranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblBranchName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents cmbCustomerID As System.Windows.Forms.ComboBox
    Friend WithEvents ofdImageFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents c1fgLimitRequest As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cmuSave As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSaveAsExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFind As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnSave2Excel As System.Windows.Forms.Button
    Friend WithEvents tmrSrvrTime As System.Windows.Forms.Timer
    Friend WithEvents btnClose As System.Windows.Forms.Button
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
