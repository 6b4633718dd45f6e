Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuCurrency_NSECurrency_HistoryData_BrWiseLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_HistoricalData_BrWiseLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_HistoryData_BrWiseLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_NcdexHistoryData_BrWiseLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_MappedClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CombScripWiseQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_M2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_AllClPosionBODNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_AllCLPositionBODNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_ViewScanUploads As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_AllSegcombinedreport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MarginShortFallNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Margin_Comm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CentralizedViewcomm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Ven_Marginshortfall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MyRepMarginShortFallCurrFO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RiskMonitoring As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents mnuCommodity_MCX_M2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_M2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReport7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CashCollateralDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_uFamilyWiseMarginShortfall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CapitalManagement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_BSEFno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_BDTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_CLPositionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_AllClPositionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_ClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_TerminalWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_Summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ACE_LatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_WithBODAllSegments As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_RCMData As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
