Namespace xHawkEyeClient
    Partial Class MDImain
        Inherits DevExpress.XtraEditors.XtraForm

        Friend WithEvents mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXFNOQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_MCXSXCashTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_MCXSXFNOTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_ClWiseTOver_MCXSXFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_ClWiseTOver_MCXSXCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_TerminalSummary_MCXSXCashTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_TerminalSummary_MCXSXFNOTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_TerminalSummary_CLWiseMCXSXFNOTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_TerminalSummary_CLWiseMCXSXCashTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_GrpWiseTOver_MCXSXFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_GrpWiseTOver_MCXSXCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_BrWiseSummary_BrWiseMCXSXFNOSummary As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_LongShort_MCXSXClient As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_LongShort_MCXSXScrips As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_OurMktPosn_MCXSXCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_OurMktPosn_MCXSXFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCommodity_NCDEX_MarginCalc As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCurrency_NSECurrency_MarginCalc As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCurrency_MCXCurrency_MarginCalc As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_MCXSXFNOBanSecurities As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_IlliquidScrips_TradedMCXSX As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_MCXSXFNOBanSecurities_MCXSX As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCommodity_CombineReport_AllCommoditySummary As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCommodity_CombineReport_AllCommodityRiskReport As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuMarginReports_BSEFNOLatestSpan As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_Globe_TMTurnOverData As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMBSECashTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMNSECashTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMNSEFNOTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuCustomer_Globe_TMTurnOverData_TMMCXSXCashTO As System.Windows.Forms.ToolStripMenuItem

    End Class
End Namespace
