Namespace xHawkEyeClient
Partial Class frmSummary
    Inherits System.Windows.Forms.Form

    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents lblEntityID As System.Windows.Forms.Label
    Friend WithEvents xtbSearch As xtb.xtb
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents CfgReport As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnGetData As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents stsReports As System.Windows.Forms.StatusStrip
    Friend WithEvents tlpTotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pnlSegFilter As System.Windows.Forms.Panel
    Friend WithEvents chkTradeToday As System.Windows.Forms.CheckBox
    Friend WithEvents chkNCDEX As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCX As System.Windows.Forms.CheckBox
    Friend WithEvents chkFNO As System.Windows.Forms.CheckBox
    Friend WithEvents chkNSE As System.Windows.Forms.CheckBox
    Friend WithEvents chkBSE As System.Windows.Forms.CheckBox
    Friend WithEvents cfgBrSummaryDetails As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tmrClRealTime As System.Windows.Forms.Timer
    Friend WithEvents cmnuClntRealTime As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAsExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAsCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuVerticalView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuCreateMaalFodoFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCPosnCashSegWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuTradeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFnoM2MDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripClMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraBCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraNCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNFNOTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseBSECashTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseNSECashTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCurrCombinePosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseNSEFNOTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseTO As ToolStripMenuItem
    Friend WithEvents cmnuBranchPosn As ToolStripMenuItem
End Class
End Namespace
