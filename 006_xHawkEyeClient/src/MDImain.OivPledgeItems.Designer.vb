Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuCLPosition_RiskObservation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_ScripConcentAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_OpenInterestAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_GlobalServ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommMTFReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_CombineMargin2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RiskManagement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX_MeltelorRMSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_DebitClientTrading As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_BODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_LiveMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_LiveMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Transactions_MCX_TradeReconcile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_NBFCReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_SecurityMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CircuitObservation_CircuitObservation2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_VenClientPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_NewMTMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_VenScripConc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityTmReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CombinedTMOIV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CombinedClientOIV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CombinedTMLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CombinedClientLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Transactions_AlertsGen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneralPledge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_BranchwiseTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPledge1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPledge2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_PledgeReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX_AllExchSummaryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_OnlineRiskMonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_PledgeHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_OnlineRiskMonitorFamily As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommITMOTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PhysicalDelivery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_MCX_OnlineMonitoring As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
