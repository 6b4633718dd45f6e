Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuTradesData_ApprovedUnapproved As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ClientPositionSLBM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_SLBM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_PledgeReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_RelHoldingReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_RelCOReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_RelBOReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_RelPositionConversionReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_CombinedSummary1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_LastTrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_RelTradesDataNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MtmReportSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_NseFnoSummaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_OverallCashSummaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ScripConcentration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_PriviNexNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_MTFLiveReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_TradingWithoutMoney As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_23LegReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_FNOM2MSummaryVI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_AgeingData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_AntimoneyLaundering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_UnpledgeI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM_OptionGreek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_CombineMarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_PledgeUnpledge_PledgeAnalysisV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM_RiskManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM_RiskViewer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_m2msummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_NseBseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_RelianceAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_OpenInterestComm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_JMRiskReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommCombinedTurnOver As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
