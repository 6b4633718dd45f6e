Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuCustomer_TerminalSummary_NCashTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary_NBCashTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MarginCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllCashII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllIntraFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllIntraCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllIntraNse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllIntraBse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllIntra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_ClientMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClWiseTOver_Cash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClWiseTOver_FNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_LongShort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary_NFNOTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary_CLWiseBCashTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary_CLWiseNCashTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary_CLWiseNFNOTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ALM_FNOReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ALM_M2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_NFNOSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CrossTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_BulkDeal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_StakeReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ProfitLoss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ProfitLoss_ClWiseCashPLReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ProfitLoss_ClWiseFNOPLReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClWiseTOver_Combined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_CombinedSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary_CombinedTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ProfitLoss_ClWiseCFPLReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CombinedBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClWiseTOver_BCash As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
