Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuCommodity_NMCE_AllClientPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_KYN_FNOM2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_AlvomexFNOM2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Comm_CrossTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Comm_SelfTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_HistoryData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_HistoryData_ClientPosnHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_NcdexHistoryData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_NcdexHistoryData_ClientPositionHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_HistoryData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_HistoryData_ClientPositionHistoryData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_GlobeSMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_AllSegmentGrossMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReport6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_EVNOBEX_CombinedCommodity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_TO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_TO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_TO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_TO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CurrTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CombinedCommTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_PositionLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_PositionLimit_ClientWisePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_PositionLimit_MemberWisePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_PositionLimit_ContactWisePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports_NBFCAllPosnNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_HistoricalData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_HistoricalData_lientPositionHistoryData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_HistoryData_NseClientLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_HistoricalData_ClientLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_HistoryData_ClientLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_NcdexHistoryData_ClientLedBalHistory As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
