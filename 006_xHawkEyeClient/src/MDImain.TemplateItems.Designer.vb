Namespace xHawkEyeClient
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_MCXCOMMOFFLINEORDERS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_allposnbodall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_MarginDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX_M2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_MarginDifferenceReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX_Summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_VarMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_VarMargin_BSE_NSE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_VarMargin_NSE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_VarMargin_BSE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Raldavel_OptionFNOM2MNew1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_PledgeAnalysysI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_PledgeAnalysysII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_ScripAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ShortageReports_Ven_NakedSell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ScripDashboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_DorlalixDueReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MarginShortfallReply As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_FnoM2MSummaryVNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ChequeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_riskanalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_IPSTA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_IPSTA_ClPosnWithBod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_IPSTA_AllPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_IPSTA_Summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_IPSTA_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_ScripwiseCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_mnudailyalerts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_SmsEmailReport As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
