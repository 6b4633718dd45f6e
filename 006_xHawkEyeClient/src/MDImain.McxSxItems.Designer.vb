Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuMyReports_RiskMonitoringSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MTMFNOSUMMARY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummaryII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_ClientWiseTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_AllSegmentM2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_FOSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CashHoldingDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CombinedReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ClientWiseUncoveredReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_BranchORZoneWiseUncoveredReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ClientWiseScripWiseVarMgn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ClientExposureReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_TBSEFNOTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_GeneralReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EquityRMSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_M2MBSEFNOSummaryV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_FnoBseM2MSummaryIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_BranchWiseScripConcentrationReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_MarginCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_RMDashBoard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_MCXSXFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntMCXSXFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllMCXSXFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllMCXSXFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllIntaMCXSXFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ShortageReports_NakedShortMCXSXFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MCXSXM2MFNOSummaryIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MCXSXFNOM2MSummaryV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MCXSXFNOScripWiseMgn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MCXSXFNOScripWiseClMgn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MCXSXFNOLatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_MCXSXFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_MCXSXCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_MCXSXCashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_MCXSXFNOTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXCashQty As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
