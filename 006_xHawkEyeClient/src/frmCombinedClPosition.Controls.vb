Namespace xHawkEyeClient
Partial Public Class frmCombinedClPosition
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

#Region "Controls the designer creates"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents xtbClientCode As xtb.xtb
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents btnRetrieve As System.Windows.Forms.Button
    Friend WithEvents chkUpperGrid As System.Windows.Forms.CheckBox
    Friend WithEvents spltrCombinedClPosn As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlCommodity As System.Windows.Forms.Panel
    Friend WithEvents radboth As System.Windows.Forms.RadioButton
    Friend WithEvents radNonAgri As System.Windows.Forms.RadioButton
    Friend WithEvents radAgri As System.Windows.Forms.RadioButton
    Friend WithEvents cmbFilter1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmnuCombinedClPosn As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuGridSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuHideCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuUnhideCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuVerticleView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuCLPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuIntCashSegWisePosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClientLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuArbitrageReport5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNSECurrClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXCurrClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseNcurrQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCUclWiseNSECurrTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCUMCXCurrencyClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClientRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFundUtilization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXBRwiseCLPosnBOd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCombinedReportII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbltemp As System.Windows.Forms.Label
    Friend WithEvents chkLowerGrid As System.Windows.Forms.CheckBox
    Friend WithEvents pnlSelGrid As System.Windows.Forms.Panel
    Friend WithEvents radALL As System.Windows.Forms.RadioButton
    Friend WithEvents radNSEAll As System.Windows.Forms.RadioButton
    Friend WithEvents radNSE As System.Windows.Forms.RadioButton
    Friend WithEvents radBSEAll As System.Windows.Forms.RadioButton
    Friend WithEvents radBSE As System.Windows.Forms.RadioButton
    Friend WithEvents chkShowAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
    Friend WithEvents cmnuMCXCurrencyClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents radIntraDay As System.Windows.Forms.RadioButton
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents chkFNO As System.Windows.Forms.CheckBox
    Friend WithEvents Xtb1 As xtb.xtb
    Friend WithEvents Xtb2 As xtb.xtb
    Friend WithEvents PictrBoxGrefresh As System.Windows.Forms.PictureBox
    Friend WithEvents PictrBoxRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents chbZero As System.Windows.Forms.CheckBox
    Friend WithEvents lblHaircut As System.Windows.Forms.Label
    Friend WithEvents btnArbitragePriviNexFile As System.Windows.Forms.Button
#End Region

End Class
End Namespace
