Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuMyReports_Globe_ClWiseObligationDetailsNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_ClLedgerSummaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EnrichM2MReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Enrich_DayendM2MreportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Raldavel_OptionFNOM2MNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Alvomex_CombinedM2MReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Alvomex_M2MreportIIINew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllPosnNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_CurrencyM2MSummNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_CON_ConsolidateReportNEW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_JM_AllSegmentSummReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MINEZO_ShortMarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_CombineCashFNOSummNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EVNOBEX_NCDEX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_ClientPositionWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_AllClientPositionWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_XM2MReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_LatestSPAN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_Clwisetrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_Alltrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_TerminalWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_SPOT_Summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_ExchangeWiseMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Dorlalix_CommodityCombinedM2M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_FamilyReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_FamilyReports_NSECurrClientPositionWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_FamilyReports_MCXCurrClientPositionWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_BrWiseSummary_HeirarchyWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CombinedCurrenyShort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommbinedCommShort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_MINEZO_CurrMarketWidePosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_MINEZO_CurrClWiseMktWidePosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NMCE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NMCE_ClientPositionWithBOD As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
