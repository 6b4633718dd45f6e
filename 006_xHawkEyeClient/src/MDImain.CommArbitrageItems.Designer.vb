Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMMCXSXFNOTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMOverAllCashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMCombinedTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMNSECurrTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMMCXCurrTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMMCXCommTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMNCDEXCommTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_StressPoint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommRMSSnapShot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_SurveillanceData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_CLPositionBODNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_ClPosnBODNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_ClposnBODNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrencyClPosnwithBODNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_dorlalixFinancialObli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ven_SecurityObli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Fut_NBFCRiskReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ven_BillDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Galroria_CommRMSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX_ClientPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX_AllClientPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_evnobex_PositionDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Fut_AgriNonAgriRiskReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Syn_MgnMonitorClient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommArbitrage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommArbitrage_DealerwiseClCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommArbitrage_DealerwiseCombinedCommScripQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommArbitrage_CommArbritageReportI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommArbitrage_CommArbritageIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Galvetro_Report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommBanSecurities As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommBanSecurities_TradedBanComm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommBanSecurities_BanCommTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommBanSecurities_BanCommSummary As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
