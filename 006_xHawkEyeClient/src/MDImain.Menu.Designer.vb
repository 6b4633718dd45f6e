' Generated from the AssignNewTags table (MDImain.MenuAccessCodes.vb) and the menu items other code names:
' the menu items no other MDImain file declares, and CreateMenuItems, which creates every menu item field.
Namespace xHawkEyeClient
Partial Public Class MDImain

    Friend WithEvents mnuMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_ReconnectBroadcast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_ChkConnection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_ChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_Settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_UserDefinedControls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_Utility As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_Utility_ADST As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_ReloadMasters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_Calc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_ColorPreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_QuerySoln As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CentralizedView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ClientReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CEODashBoard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CEODashBoardNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CombinedReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_evnobex_DashBoard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CLPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_WithBODNEW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_DashBoard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Cash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CashNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FNONew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntCombinedNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntCashNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntCashSegWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntCashSegWiseNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_IntFNONew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_KIFS_MarginCollateralSummaryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_AllCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllClients_CompanyWisePosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_CashFNOPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_AllSegmentPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitRepI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReport2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReport3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReport4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReport5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_ArbitrageReport8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_TradeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_CLIntradayCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_CLIntradayFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_CLIntradayCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_TerminalWiseCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_TerminalWiseFNOSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_TerminalWiseCombinedSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_DealerWiseTurnover As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer__Galvetro_DealerwiseReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports_ClPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports_ClPosnCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports_ClPosnFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports_IntraClPosnCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports_IntraClPosnFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FamilyReports_IntraClPosnComb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ShortageReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ShortageReports_NakedShortCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ShortageReports_NakedShortFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ShortageReports_Ven_NakedShortSell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_OptionPremium As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_OptionPremiumNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CashCollateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_CashCollateralNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FNOCollateralReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_FNOCollateralReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_AllSegClientPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Syn_ArbitrageDashBoard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Syn_ArbitrageDashBoard_TerminalDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Syn_ArbitrageDashBoard_GroupDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_DorlalixDueReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_LiveMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_BranchPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_BranchObligation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_SummaryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_AllClsPosnReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_XM2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_M2MFNOSummaryIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_M2MFNOSummaryVenV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_ScripWiseMgn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_ScripWiseClMgn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_History As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_LatestSPAN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM_OptionGreeks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionITMOTM_GreekCalculator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_OptionCalculator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MarginCalcNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_ControlStatement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_ControlStatement_Equity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_ControlStatement_Comm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_PeakMarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesDATA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_BSECash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_NSECash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_NSEFno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_TBSECashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_TNSECashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_TNSEFNOTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_OverallCashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_ScripWiseCombinedTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_TTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_BranchWiseTurnOverNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TradesWTPanNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_Position As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_Position_MarketWidePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_ModTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_CanTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_REJTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_MODFTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_CANFTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_REJFTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_GiveUpApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_RCMTrades_GiveUpRej As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TradingMemberData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TradingMemberData_TradingMemberI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TradingMemberData_TradingMemberII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TradingMemberData_TradingMemberIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_CombinedScripWiseCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_ALLCLIntraQtyCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_FNOScripWiseMktPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ScripWiseData_FNOScripwiseData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ExchangeWisePayInOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ExchangeWisePayInOut_CashSegment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_ExchangeWisePayInOut_DerivativeSegment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_BCTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_NCTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_NDTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClWiseTOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClWiseTOver_NCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_BCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_NCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientSummary_NBCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_TerminalSummary_BCashTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_GrpWiseTOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_GrpWiseTOver_BCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_GrpWiseTOver_NCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_GrpWiseTOver_NFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_GrpWiseTOver_OCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_GrpWiseTOver_Combined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_WTPanNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_NewClient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_BrWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_BrWiseSummary_BrWiseCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_BrWiseSummary_BrWiseFNOSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_BrWiseSummary_NetPositionSymbolWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientExchSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_DeliveryIntraday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_DeliveryIntraday_TurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_ClientBackOfficeNBFC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_JM_ClientScripMarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_JM_ClientScripMarginReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_JM_CashReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_JM_CashReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomer_MappedData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_LongShort_HedgeReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_LongShort_ScripwiseHedgeReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_SelfTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_FirstTrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_BanSecurities As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_BanSecurities_TradedBanScrips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_BanSecurities_BanScripsTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_BanSecurities_Banscripsummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_BanSecurities_BanScripProSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_MCXSXFNOBanSecurities_Ban As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_IlliquidScrips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_IlliquidScrips_TradedBSE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_IlliquidScrips_TradedNSE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_IlliquidScrips_Trades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_IlliquidScrips_Ssummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_TradesDifference As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_AgeingReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_UserDefinedReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_UserDefinedReportsNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_AllSegBranchWiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CircuitObservation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CircuitObservation_CircuitObservation1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CircuitObservation_CircuitObservationII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_OpenInterest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_OpenInterest_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_OpenInterest_ScripWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_CashMarginDualReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_IssuedCapitalDualReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_CircuitFilterSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_MarketGainersLosers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_InvestorCategorywiseTurnover As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_TradingHighlights As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_MarketBulkDeals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_Mrk_MarketBlockDeals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_LIVEMARKETBULKDEALS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ALM_BODMarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ALM_CashFNOReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ALM_FNOShortage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ALM_ConsolidateReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_CON_ConsolidateReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Consortium_DetailReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_JM_MarginReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_ClWiseObligationDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_SHI_SummaryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_BPTNCashReport_NEW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_BPTNFNOReport_NEW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EVNOBEXCombinedReport_NEW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_FNOM2MSummaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_M2MReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RiskReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RiskMonitoringComparison As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RiskMonitoringCommodity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_TMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ClWiseScripWisePortFolioNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EVNOBEX_MCXNEW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_CashMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Report7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MINEZO_CombinedConsolidateReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MINEZO_CombinedConsolidateReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MINEZO_M2MSummReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_VEN_CombinedReportII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MINEZO_RMSSnapShotNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Raldavel_RealTimeRiskReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_VEN_Summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_DebitDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_VEN_SummaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_CombinedSummaryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_CombinedSummaryReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_VEN_FNOM2MSummaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_OpeningBellSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_OpeningBellSummaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_DayEndSMSSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_M2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_ExchDebtChk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_ExchDebtChkNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_ClLedgerSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_ClWiseScripWisePortFolio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ElmeVexCashFNOMarginCoverReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EnrichM2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Enrich_DayendM2Mreport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Raldavel_OptionFNOM2M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Alvomex_CombinedM2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Alvomex_M2MreportIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_DayEndMgnRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_FNOSummaryVen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_TotalTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_AllClientsPositionReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_SummaryReportPer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_CDEqui_OptionMTMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Kot_ClientsTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EVNOBEX_TradedClientDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_EVNOBEX_RMSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_UserIdwiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_MaxMgnUtilization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_LASReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Report1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Report2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Report3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_LASReport1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_LASReport1_LASSummaryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_LASReport1_LASHoldingReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_LASReport1_LASMTFHoldingReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_report4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Report5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Combinedreport_Escorts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_KIFS_CASHNONCASH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_ClientPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_AllBSESXClientPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_ClwiseTrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_TerminalWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_BSECurrency_LatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_NSECurrencyLatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_LatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_M2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CurrencyM2MReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_ArbritageICurr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_LatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CON_CurrencyMarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CombinedClPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_NSEMCXSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_RCMData_ModifiedNSESXTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_RCMData_ModifiedMCXSXTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_TMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_ClPosnBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_BarnchwiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_CrossTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_SelfTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_ArbitrageIIICurr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_CombinedReports_TurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_LATESTSPAN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_CommMarginShortfall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_OurMktPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_BRwiseCLPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_TenderPeriod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_DeliveryIntentionList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_LATESTSPAN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_MarginShortfall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_OurMktPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Globe_CommodityM2MReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityM2MReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CON_CommodityMarginSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_SRE_CommodityMarginSummaryII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommBrWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityClientBackOfficeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Commodity_PositionLimits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Commodity_PositionLimits_CommClientWisePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Commodity_PositionLimits_CommContractWisePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Commodity_PositionLimits_CommTMemberWisePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Commodity_RCMData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Commodity_RCMData_Comm_ModifiedMCXTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Commodity_RCMData_ModifiedNCDEXTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityTMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_ComClPosnBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityRiskReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityBranchWiseTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_MCXCommodityTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_NCDEXCommodityTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_CombinedMCXNCDEXTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_Shilpa_CommRMSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommPosnDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CommMgnShortFall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_CLPositionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_AllClPositionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_ClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_TerminalWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_Summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_ICEX_LatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_DGCX_AarnaRMSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_ClPosnwithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_AllPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_ClwiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_ClwiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_TerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_Summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_LatestSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_ClwiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_MrktPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_UCX_MgnCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_BseCommodity_LatestSPAN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_BseCommodity_MarginCalculator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMLA_PMLA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_CTCLActivation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_DisplayCTCL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_ClientRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_FundUtilization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_StockUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreUtilities_OFFLineOrders As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Payment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Payment_ReqEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Payment_ReqVerificatn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Payment_ChqCreatn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Payment_RptPayment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Circular As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_JV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_JV_Entry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_JV_Verifn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_JV_RptJV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Journal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Journal_JournalEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Journal_JournalVerifn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Journal_RptJournal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_AssetReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_AssetReg_AssetRegEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_AssetReg_AssetRegVerifn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_AssetReg_RptAssetReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_CMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_CMS_CMSEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_CMS_CMSVerifn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_CMS_RptCMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Voucher As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Voucher_VoucherEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Voucher_VoucherCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Voucher_RptVchr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Limit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilities_Mail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker_IsuEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker_IsuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker_IsuForward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker_IsuHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker_IsuReopen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker_IsuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIssueTracker_IsuPersonal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_RequestKits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_KitDispatchedDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_KitReceivedDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_NewKitEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_BranchKitDispatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_RejectedKitsReceivedByBranch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_RejectedKitsResend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_ViewKitStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_VwKitStatusHO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_KitRecdByHo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_ApproveRejectKit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_HoKitsRejected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_SendForFranking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_ReceivedFromFranking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_ClientActivation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_UpdateKitStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_SearchForm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_ActivateClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitDetails_ExceptionalReceived As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_BLnkKits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_VwAllNewKits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_AllReceived As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_OnlineOffline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_VwRejected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_ViewAllRejectedKitsSent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_Kits4Franking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_ViewKitsReceivedFromFranking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_Activated As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKitTransaction_KitReports_GENCLCD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_ChqEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitApproval As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitApprovalRMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitApprovalAcc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitApprovalAccExLD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_DelRejBoun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitUploads As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitUploads_EntLimitUpld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitUploads_LimitStatusUpdt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitUploads_BouncedChqUpdt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitDownload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitDownload_LimitLD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitDownload_DldBouncedChqs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitDownload_OnlUpld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitDownload_OfflUpld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_LimitDownload_DldLDUnchkd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_ReleaseLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_Release As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimit_Start As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_ReqPout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_ModPoutReq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PoutReportHO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PoutReportBR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_CashWDReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_ModProcessDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_Payouts2Process As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PoutProcess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutUploads As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutUploads_UpldDPExtraChgs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutUploads_UpldCmLedBal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutUploads_UpldRejPouts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutUploads_CourUpld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutsDownload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutsDownload_DldRejPouts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutsDownload_LDPout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayout_PayoutsDownload_CourDld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesMISReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesMISReports_MASharing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesMISReports_EmployeeMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesMISReports_Degignationmaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesMISReports_MAMissing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesMISReports_IntroducerClinetMapping As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Masters_Members As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Transactions_MarginCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Transactions_GiveUpApproval As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools_Pref As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools_WhatsNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools_PktsRecd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_AboutUs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_ServerDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_WhtsNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_ShortCutKeys As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_ViewLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_ViewLog_ServerLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_ViewLog_ErrorLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_ViewNotification As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_LongShortReport_Util As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMain_ReconnectToRiskPertServer As System.Windows.Forms.ToolStripMenuItem

    Private Sub CreateMenuItems()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "AboutToolStripMenuItem"}
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "ContentsToolStripMenuItem"}
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "CopyToolStripMenuItem"}
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "CustomizeToolStripMenuItem"}
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "CutToolStripMenuItem"}
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "EditToolStripMenuItem"}
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "ExitToolStripMenuItem"}
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "FileToolStripMenuItem"}
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "HelpToolStripMenuItem"}
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "IndexToolStripMenuItem"}
        Me.mnuAMLA = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA"}
        Me.mnuAMLA_AgeingData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_AgeingData"}
        Me.mnuAMLA_AntimoneyLaundering = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_AntimoneyLaundering"}
        Me.mnuAMLA_DebitClientTrading = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_DebitClientTrading"}
        Me.mnuAMLA_GlobalServ = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_GlobalServ"}
        Me.mnuAMLA_OpenInterestAnalysis = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_OpenInterestAnalysis"}
        Me.mnuAMLA_PMLA = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_PMLA"}
        Me.mnuAMLA_RelianceAnalysis = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_RelianceAnalysis"}
        Me.mnuAMLA_ScripConcentAnalysis = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuAMLA_ScripConcentAnalysis"}
        Me.mnuCLPosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition"}
        Me.mnuCLPosition_AllClients = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients"}
        Me.mnuCLPosition_AllClients_AllCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllCash"}
        Me.mnuCLPosition_AllClients_AllCashII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllCashII"}
        Me.mnuCLPosition_AllClients_AllCashQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllCashQty"}
        Me.mnuCLPosition_AllClients_AllFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllFNO"}
        Me.mnuCLPosition_AllClients_AllFNOQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllFNOQty"}
        Me.mnuCLPosition_AllClients_AllIntaMCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllIntaMCXSXFNO"}
        Me.mnuCLPosition_AllClients_AllIntra = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllIntra"}
        Me.mnuCLPosition_AllClients_AllIntraBse = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllIntraBse"}
        Me.mnuCLPosition_AllClients_AllIntraCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllIntraCash"}
        Me.mnuCLPosition_AllClients_AllIntraFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllIntraFNO"}
        Me.mnuCLPosition_AllClients_AllIntraNse = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllIntraNse"}
        Me.mnuCLPosition_AllClients_AllMCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllMCXSXFNO"}
        Me.mnuCLPosition_AllClients_AllMCXSXFNOQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllMCXSXFNOQty"}
        Me.mnuCLPosition_AllClients_AllPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllPosn"}
        Me.mnuCLPosition_AllClients_allposnbodall = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_allposnbodall"}
        Me.mnuCLPosition_AllClients_AllPosnNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_AllPosnNew"}
        Me.mnuCLPosition_AllClients_CompanyWisePosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_CompanyWisePosition"}
        Me.mnuCLPosition_AllClients_MappedClients = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllClients_MappedClients"}
        Me.mnuCLPosition_AllSegClientPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_AllSegClientPosn"}
        Me.mnuCLPosition_ArbitrageReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports"}
        Me.mnuCLPosition_ArbitrageReports_AllSegmentPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_AllSegmentPosn"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReport2 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReport2"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReport3 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReport3"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReport4 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReport4"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReport5 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReport5"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReport6 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReport6"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReport7 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReport7"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReport8 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReport8"}
        Me.mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise"}
        Me.mnuCLPosition_ArbitrageReports_ArbitRepI = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_ArbitRepI"}
        Me.mnuCLPosition_ArbitrageReports_CashFNOPosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_CashFNOPosition"}
        Me.mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII"}
        Me.mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9"}
        Me.mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport"}
        Me.mnuCLPosition_BODTM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_BODTM"}
        Me.mnuCLPosition_Cash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Cash"}
        Me.mnuCLPosition_CashCollateral = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CashCollateral"}
        Me.mnuCLPosition_CashCollateralDetail = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CashCollateralDetail"}
        Me.mnuCLPosition_CashCollateralNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CashCollateralNew"}
        Me.mnuCLPosition_CashHoldingDetail = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CashHoldingDetail"}
        Me.mnuCLPosition_CashNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CashNew"}
        Me.mnuCLPosition_CentralizedView = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CentralizedView"}
        Me.mnuCLPosition_CEODashBoard = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CEODashBoard"}
        Me.mnuCLPosition_CEODashBoardNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CEODashBoardNew"}
        Me.mnuCLPosition_ClientPosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ClientPosition"}
        Me.mnuCLPosition_ClientPositionSLBM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ClientPositionSLBM"}
        Me.mnuCLPosition_ClientReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ClientReport"}
        Me.mnuCLPosition_ClientSnapShot = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ClientSnapShot"}
        Me.mnuCLPosition_CLPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CLPosnWithBOD"}
        Me.mnuCLPosition_CombinedBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CombinedBOD"}
        Me.mnuCLPosition_CombinedReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_CombinedReport"}
        Me.mnuCLPosition_DashBoard = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_DashBoard"}
        Me.mnuCLPosition_Dealer = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer"}
        Me.mnuCLPosition_Dealer__Galvetro_DealerwiseReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer__Galvetro_DealerwiseReport"}
        Me.mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport"}
        Me.mnuCLPosition_Dealer_CLIntradayCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_CLIntradayCash"}
        Me.mnuCLPosition_Dealer_CLIntradayCombined = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_CLIntradayCombined"}
        Me.mnuCLPosition_Dealer_CLIntradayFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_CLIntradayFNO"}
        Me.mnuCLPosition_Dealer_DealerWiseTurnover = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_DealerWiseTurnover"}
        Me.mnuCLPosition_Dealer_TerminalWiseCashSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_TerminalWiseCashSummary"}
        Me.mnuCLPosition_Dealer_TerminalWiseCombinedSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_TerminalWiseCombinedSummary"}
        Me.mnuCLPosition_Dealer_TerminalWiseFNOSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_TerminalWiseFNOSummary"}
        Me.mnuCLPosition_Dealer_TradeDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Dealer_TradeDetails"}
        Me.mnuCLPosition_DorlalixDueReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_DorlalixDueReport"}
        Me.mnuCLPosition_evnobex_DashBoard = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_evnobex_DashBoard"}
        Me.mnuCLPosition_FamilyReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports"}
        Me.mnuCLPosition_FamilyReports_ClPosnCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports_ClPosnCash"}
        Me.mnuCLPosition_FamilyReports_ClPosnFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports_ClPosnFNO"}
        Me.mnuCLPosition_FamilyReports_ClPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports_ClPosnWithBOD"}
        Me.mnuCLPosition_FamilyReports_IntraClPosnCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports_IntraClPosnCash"}
        Me.mnuCLPosition_FamilyReports_IntraClPosnComb = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports_IntraClPosnComb"}
        Me.mnuCLPosition_FamilyReports_IntraClPosnFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports_IntraClPosnFNO"}
        Me.mnuCLPosition_FamilyReports_NBFCAllPosnNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FamilyReports_NBFCAllPosnNew"}
        Me.mnuCLPosition_FNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FNO"}
        Me.mnuCLPosition_FNOCollateralReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FNOCollateralReport"}
        Me.mnuCLPosition_FNOCollateralReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FNOCollateralReportNew"}
        Me.mnuCLPosition_FNONew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_FNONew"}
        Me.mnuCLPosition_IntCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntCash"}
        Me.mnuCLPosition_IntCashNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntCashNew"}
        Me.mnuCLPosition_IntCashSegWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntCashSegWise"}
        Me.mnuCLPosition_IntCashSegWiseNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntCashSegWiseNew"}
        Me.mnuCLPosition_IntCombined = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntCombined"}
        Me.mnuCLPosition_IntCombinedNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntCombinedNew"}
        Me.mnuCLPosition_IntFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntFNO"}
        Me.mnuCLPosition_IntFNONew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntFNONew"}
        Me.mnuCLPosition_IntMCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_IntMCXSXFNO"}
        Me.mnuCLPosition_KIFS_MarginCollateralSummaryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_KIFS_MarginCollateralSummaryReport"}
        Me.mnuCLPosition_MCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_MCXSXFNO"}
        Me.mnuCLPosition_OptionPremium = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_OptionPremium"}
        Me.mnuCLPosition_OptionPremiumNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_OptionPremiumNew"}
        Me.mnuCLPosition_riskanalysis = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_riskanalysis"}
        Me.mnuCLPosition_RiskObservation = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_RiskObservation"}
        Me.mnuCLPosition_RMDashBoard = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_RMDashBoard"}
        Me.mnuCLPosition_ScripDashboard = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ScripDashboard"}
        Me.mnuCLPosition_ScripwiseClientPosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ScripwiseClientPosition"}
        Me.mnuCLPosition_ShortageReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ShortageReports"}
        Me.mnuCLPosition_ShortageReports_NakedShortCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ShortageReports_NakedShortCash"}
        Me.mnuCLPosition_ShortageReports_NakedShortFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ShortageReports_NakedShortFNO"}
        Me.mnuCLPosition_ShortageReports_NakedShortMCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ShortageReports_NakedShortMCXSXFNO"}
        Me.mnuCLPosition_ShortageReports_Ven_NakedSell = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ShortageReports_Ven_NakedSell"}
        Me.mnuCLPosition_ShortageReports_Ven_NakedShortSell = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_ShortageReports_Ven_NakedShortSell"}
        Me.mnuCLPosition_Syn_ArbitrageDashBoard = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Syn_ArbitrageDashBoard"}
        Me.mnuCLPosition_Syn_ArbitrageDashBoard_GroupDB = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Syn_ArbitrageDashBoard_GroupDB"}
        Me.mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB"}
        Me.mnuCLPosition_Syn_ArbitrageDashBoard_TerminalDB = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Syn_ArbitrageDashBoard_TerminalDB"}
        Me.mnuCLPosition_Syn_MgnMonitorClient = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_Syn_MgnMonitorClient"}
        Me.mnuCLPosition_VenClientPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_VenClientPosn"}
        Me.mnuCLPosition_WELTALIO_MarginCollateralSummaryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_WELTALIO_MarginCollateralSummaryReport"}
        Me.mnuCLPosition_WithBODAllSegments = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_WithBODAllSegments"}
        Me.mnuCLPosition_WithBODNEW = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCLPosition_WithBODNEW"}
        Me.mnuCMTMUtils = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils"}
        Me.mnuCMTMUtils_CPReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports"}
        Me.mnuCMTMUtils_CPReports_BSECOMM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_BSECOMM"}
        Me.mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise"}
        Me.mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM"}
        Me.mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring"}
        Me.mnuCMTMUtils_CPReports_MCX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_MCX"}
        Me.mnuCMTMUtils_CPReports_MCX_OMM_OI_ClientWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_MCX_OMM_OI_ClientWise"}
        Me.mnuCMTMUtils_CPReports_MCX_OMM_OI_TM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_MCX_OMM_OI_TM"}
        Me.mnuCMTMUtils_CPReports_MCX_OnlineMonitoring = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_MCX_OnlineMonitoring"}
        Me.mnuCMTMUtils_CPReports_NCDEX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NCDEX"}
        Me.mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise"}
        Me.mnuCMTMUtils_CPReports_NCDEX_OMM_OI_TM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NCDEX_OMM_OI_TM"}
        Me.mnuCMTMUtils_CPReports_NCDEX_OnlineMonitoring = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NCDEX_OnlineMonitoring"}
        Me.mnuCMTMUtils_CPReports_NSECOMM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NSECOMM"}
        Me.mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise"}
        Me.mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM"}
        Me.mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring"}
        Me.mnuCMTMUtils_Masters = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Masters"}
        Me.mnuCMTMUtils_Masters_ClientMaster = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Masters_ClientMaster"}
        Me.mnuCMTMUtils_Masters_Holiday_Master = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Masters_Holiday_Master"}
        Me.mnuCMTMUtils_Masters_Members = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Masters_Members"}
        Me.mnuCMTMUtils_Masters_NonStockUpdation = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Masters_NonStockUpdation"}
        Me.mnuCMTMUtils_Masters_Tender_Master = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Masters_Tender_Master"}
        Me.mnuCMTMUtils_Transactions = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Transactions"}
        Me.mnuCMTMUtils_Transactions_AlertsGen = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Transactions_AlertsGen"}
        Me.mnuCMTMUtils_Transactions_GiveUpApproval = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Transactions_GiveUpApproval"}
        Me.mnuCMTMUtils_Transactions_MarginCal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Transactions_MarginCal"}
        Me.mnuCMTMUtils_Transactions_MCX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Transactions_MCX"}
        Me.mnuCMTMUtils_Transactions_MCX_CPApprove = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Transactions_MCX_CPApprove"}
        Me.mnuCMTMUtils_Transactions_MCX_TradeReconcile = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCMTMUtils_Transactions_MCX_TradeReconcile"}
        Me.mnuCommodity = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity"}
        Me.mnuCommodity_ACE = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE"}
        Me.mnuCommodity_ACE_AllClPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_AllClPositionBOD"}
        Me.mnuCommodity_ACE_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_AllTrades"}
        Me.mnuCommodity_ACE_CLPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_CLPositionBOD"}
        Me.mnuCommodity_ACE_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_ClWiseTerminalSummary"}
        Me.mnuCommodity_ACE_ClWiseTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_ClWiseTrades"}
        Me.mnuCommodity_ACE_LatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_LatestSpan"}
        Me.mnuCommodity_ACE_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_Summary"}
        Me.mnuCommodity_ACE_TerminalWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ACE_TerminalWiseSummary"}
        Me.mnuCommodity_BseCommodity = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_BseCommodity"}
        Me.mnuCommodity_BseCommodity_AllClientPosnWithBodNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_BseCommodity_AllClientPosnWithBodNew"}
        Me.mnuCommodity_BseCommodity_ClientPosition_With_BODNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_BseCommodity_ClientPosition_With_BODNew"}
        Me.mnuCommodity_BseCommodity_LatestSPAN = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_BseCommodity_LatestSPAN"}
        Me.mnuCommodity_BseCommodity_MarginCalculator = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_BseCommodity_MarginCalculator"}
        Me.mnuCommodity_CombineReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport"}
        Me.mnuCommodity_CombineReport_AllCommodityRiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_AllCommodityRiskReport"}
        Me.mnuCommodity_CombineReport_AllCommoditySummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_AllCommoditySummary"}
        Me.mnuCommodity_CombineReport_CentralizedViewcomm = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CentralizedViewcomm"}
        Me.mnuCommodity_CombineReport_CLCommIntradayCombined = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CLCommIntradayCombined"}
        Me.mnuCommodity_CombineReport_CombinedClientLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CombinedClientLimit"}
        Me.mnuCommodity_CombineReport_CombinedClientOIV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CombinedClientOIV"}
        Me.mnuCommodity_CombineReport_CombinedClientPosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CombinedClientPosition"}
        Me.mnuCommodity_CombineReport_CombinedCommTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CombinedCommTO"}
        Me.mnuCommodity_CombineReport_CombinedTMLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CombinedTMLimit"}
        Me.mnuCommodity_CombineReport_CombinedTMOIV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CombinedTMOIV"}
        Me.mnuCommodity_CombineReport_CombScripWiseQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CombScripWiseQty"}
        Me.mnuCommodity_CombineReport_ComClPosnBODTM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_ComClPosnBODTM"}
        Me.mnuCommodity_CombineReport_Comm_CrossTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Comm_CrossTrades"}
        Me.mnuCommodity_CombineReport_Comm_SelfTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Comm_SelfTrades"}
        Me.mnuCommodity_CombineReport_CommArbitrage = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommArbitrage"}
        Me.mnuCommodity_CombineReport_CommArbitrage_CommArbritageIII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommArbitrage_CommArbritageIII"}
        Me.mnuCommodity_CombineReport_CommArbitrage_CommArbritageReportI = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommArbitrage_CommArbritageReportI"}
        Me.mnuCommodity_CombineReport_CommArbitrage_DealerwiseClCombined = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommArbitrage_DealerwiseClCombined"}
        Me.mnuCommodity_CombineReport_CommArbitrage_DealerwiseCombinedCommScripQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommArbitrage_DealerwiseCombinedCommScripQty"}
        Me.mnuCommodity_CombineReport_CommBanSecurities = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommBanSecurities"}
        Me.mnuCommodity_CombineReport_CommBanSecurities_BanCommSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommBanSecurities_BanCommSummary"}
        Me.mnuCommodity_CombineReport_CommBanSecurities_BanCommTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommBanSecurities_BanCommTrades"}
        Me.mnuCommodity_CombineReport_CommBanSecurities_TradedBanComm = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommBanSecurities_TradedBanComm"}
        Me.mnuCommodity_CombineReport_CommbinedCommShort = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommbinedCommShort"}
        Me.mnuCommodity_CombineReport_CommBrWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommBrWiseSummary"}
        Me.mnuCommodity_CombineReport_CommCombinedTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommCombinedTurnOver"}
        Me.mnuCommodity_CombineReport_CommITMOTM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommITMOTM"}
        Me.mnuCommodity_CombineReport_CommMgnShortFall = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommMgnShortFall"}
        Me.mnuCommodity_CombineReport_CommMTFReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommMTFReport"}
        Me.mnuCommodity_CombineReport_Commodity_PositionLimits = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Commodity_PositionLimits"}
        Me.mnuCommodity_CombineReport_Commodity_PositionLimits_CommClientWisePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Commodity_PositionLimits_CommClientWisePosnLimit"}
        Me.mnuCommodity_CombineReport_Commodity_PositionLimits_CommContractWisePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Commodity_PositionLimits_CommContractWisePosnLimit"}
        Me.mnuCommodity_CombineReport_Commodity_PositionLimits_CommTMemberWisePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Commodity_PositionLimits_CommTMemberWisePosnLimit"}
        Me.mnuCommodity_CombineReport_Commodity_RCMData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Commodity_RCMData"}
        Me.mnuCommodity_CombineReport_Commodity_RCMData_Comm_ModifiedMCXTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Commodity_RCMData_Comm_ModifiedMCXTrades"}
        Me.mnuCommodity_CombineReport_Commodity_RCMData_ModifiedNCDEXTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Commodity_RCMData_ModifiedNCDEXTrades"}
        Me.mnuCommodity_CombineReport_CommodityBranchWiseTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityBranchWiseTurnOver"}
        Me.mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_CombinedMCXNCDEXTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_CombinedMCXNCDEXTurnOver"}
        Me.mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_MCXCommodityTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_MCXCommodityTurnOver"}
        Me.mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_NCDEXCommodityTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_NCDEXCommodityTurnOver"}
        Me.mnuCommodity_CombineReport_CommodityClientBackOfficeDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityClientBackOfficeDetails"}
        Me.mnuCommodity_CombineReport_CommodityM2MReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityM2MReportNew"}
        Me.mnuCommodity_CombineReport_CommodityRiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityRiskReport"}
        Me.mnuCommodity_CombineReport_CommodityTMReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityTMReport"}
        Me.mnuCommodity_CombineReport_CommodityTmReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommodityTmReportNew"}
        Me.mnuCommodity_CombineReport_CommPosnDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommPosnDetails"}
        Me.mnuCommodity_CombineReport_CommRMSSnapShot = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommRMSSnapShot"}
        Me.mnuCommodity_CombineReport_CommTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CommTurnOver"}
        Me.mnuCommodity_CombineReport_CON_CommodityMarginSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_CON_CommodityMarginSummary"}
        Me.mnuCommodity_CombineReport_Dorlalix_CommodityCombinedM2M = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Dorlalix_CommodityCombinedM2M"}
        Me.mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummary"}
        Me.mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummaryII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummaryII"}
        Me.mnuCommodity_CombineReport_EVNOBEX_CombinedCommodity = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_EVNOBEX_CombinedCommodity"}
        Me.mnuCommodity_CombineReport_Fut_AgriNonAgriRiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Fut_AgriNonAgriRiskReport"}
        Me.mnuCommodity_CombineReport_Galroria_CommRMSReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Galroria_CommRMSReport"}
        Me.mnuCommodity_CombineReport_Globe_CommodityM2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Globe_CommodityM2MReport"}
        Me.mnuCommodity_CombineReport_MarginDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_MarginDetails"}
        Me.mnuCommodity_CombineReport_MarginDifferenceReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_MarginDifferenceReport"}
        Me.mnuCommodity_CombineReport_MCXNCDEXSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_MCXNCDEXSummary"}
        Me.mnuCommodity_CombineReport_MINEZO_CommodityMarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_MINEZO_CommodityMarginReport"}
        Me.mnuCommodity_CombineReport_MINEZO_MCXSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_MINEZO_MCXSummary"}
        Me.mnuCommodity_CombineReport_OpenInterestComm = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_OpenInterestComm"}
        Me.mnuCommodity_CombineReport_Shilpa_CommRMSReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_Shilpa_CommRMSReport"}
        Me.mnuCommodity_CombineReport_SRE_CommodityMarginSummaryII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_CombineReport_SRE_CommodityMarginSummaryII"}
        Me.mnuCommodity_DGCX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX"}
        Me.mnuCommodity_DGCX_AarnaRMSReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX_AarnaRMSReport"}
        Me.mnuCommodity_DGCX_AllClientPosnBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX_AllClientPosnBOD"}
        Me.mnuCommodity_DGCX_AllExchSummaryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX_AllExchSummaryReport"}
        Me.mnuCommodity_DGCX_ClientPosnBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX_ClientPosnBOD"}
        Me.mnuCommodity_DGCX_M2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX_M2MSummary"}
        Me.mnuCommodity_DGCX_MeltelorRMSReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX_MeltelorRMSReport"}
        Me.mnuCommodity_DGCX_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_DGCX_Summary"}
        Me.mnuCommodity_ICEX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX"}
        Me.mnuCommodity_ICEX_AllClPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_AllClPositionBOD"}
        Me.mnuCommodity_ICEX_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_AllTrades"}
        Me.mnuCommodity_ICEX_CLPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_CLPositionBOD"}
        Me.mnuCommodity_ICEX_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_ClWiseTerminalSummary"}
        Me.mnuCommodity_ICEX_ClWiseTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_ClWiseTrades"}
        Me.mnuCommodity_ICEX_LatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_LatestSpan"}
        Me.mnuCommodity_ICEX_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_Summary"}
        Me.mnuCommodity_ICEX_TerminalWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_ICEX_TerminalWiseSummary"}
        Me.mnuCommodity_IPSTA = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_IPSTA"}
        Me.mnuCommodity_IPSTA_AllPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_IPSTA_AllPosn"}
        Me.mnuCommodity_IPSTA_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_IPSTA_AllTrades"}
        Me.mnuCommodity_IPSTA_ClPosnWithBod = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_IPSTA_ClPosnWithBod"}
        Me.mnuCommodity_IPSTA_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_IPSTA_Summary"}
        Me.mnuCommodity_MCX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX"}
        Me.mnuCommodity_MCX_AllClPosionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_AllClPosionBOD"}
        Me.mnuCommodity_MCX_AllClPosionBODNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_AllClPosionBODNew"}
        Me.mnuCommodity_MCX_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_AllTrades"}
        Me.mnuCommodity_MCX_BRwiseCLPosnBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_BRwiseCLPosnBOD"}
        Me.mnuCommodity_MCX_CLPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_CLPositionBOD"}
        Me.mnuCommodity_MCX_CLPositionBODNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_CLPositionBODNew"}
        Me.mnuCommodity_MCX_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_ClWiseTerminalSummary"}
        Me.mnuCommodity_MCX_ClWiseTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_ClWiseTrades"}
        Me.mnuCommodity_MCX_CommMarginShortfall = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_CommMarginShortfall"}
        Me.mnuCommodity_MCX_HistoryData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_HistoryData"}
        Me.mnuCommodity_MCX_HistoryData_BrWiseLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_HistoryData_BrWiseLedBalHistory"}
        Me.mnuCommodity_MCX_HistoryData_ClientLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_HistoryData_ClientLedBalHistory"}
        Me.mnuCommodity_MCX_HistoryData_ClientPosnHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_HistoryData_ClientPosnHistory"}
        Me.mnuCommodity_MCX_LATESTSPAN = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_LATESTSPAN"}
        Me.mnuCommodity_MCX_LiveMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_LiveMargin"}
        Me.mnuCommodity_MCX_M2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_M2MSummary"}
        Me.mnuCommodity_MCX_MarginCalc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_MarginCalc"}
        Me.mnuCommodity_MCX_OurMktPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_OurMktPosn"}
        Me.mnuCommodity_MCX_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_Summary"}
        Me.mnuCommodity_MCX_TenderPeriod = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_TenderPeriod"}
        Me.mnuCommodity_MCX_TerminalWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_TerminalWiseSummary"}
        Me.mnuCommodity_MCX_TO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_MCX_TO"}
        Me.mnuCommodity_NCDEX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX"}
        Me.mnuCommodity_NCDEX_AllCLPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_AllCLPositionBOD"}
        Me.mnuCommodity_NCDEX_AllCLPositionBODNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_AllCLPositionBODNew"}
        Me.mnuCommodity_NCDEX_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_AllTrades"}
        Me.mnuCommodity_NCDEX_CLPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_CLPositionBOD"}
        Me.mnuCommodity_NCDEX_ClPosnBODNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_ClPosnBODNew"}
        Me.mnuCommodity_NCDEX_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_ClWiseTerminalSummary"}
        Me.mnuCommodity_NCDEX_ClWISETrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_ClWISETrades"}
        Me.mnuCommodity_NCDEX_DeliveryIntentionList = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_DeliveryIntentionList"}
        Me.mnuCommodity_NCDEX_LATESTSPAN = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_LATESTSPAN"}
        Me.mnuCommodity_NCDEX_LiveMargins = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_LiveMargins"}
        Me.mnuCommodity_NCDEX_M2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_M2MSummary"}
        Me.mnuCommodity_NCDEX_MarginCalc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_MarginCalc"}
        Me.mnuCommodity_NCDEX_MarginShortfall = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_MarginShortfall"}
        Me.mnuCommodity_NCDEX_NcdexHistoryData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_NcdexHistoryData"}
        Me.mnuCommodity_NCDEX_NcdexHistoryData_BrWiseLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_NcdexHistoryData_BrWiseLedBalHistory"}
        Me.mnuCommodity_NCDEX_NcdexHistoryData_ClientLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_NcdexHistoryData_ClientLedBalHistory"}
        Me.mnuCommodity_NCDEX_NcdexHistoryData_ClientPositionHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_NcdexHistoryData_ClientPositionHistory"}
        Me.mnuCommodity_NCDEX_OurMktPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_OurMktPosn"}
        Me.mnuCommodity_NCDEX_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_Summary"}
        Me.mnuCommodity_NCDEX_TerminalWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_TerminalWiseSummary"}
        Me.mnuCommodity_NCDEX_TO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NCDEX_TO"}
        Me.mnuCommodity_NMCE = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NMCE"}
        Me.mnuCommodity_NMCE_AllClientPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NMCE_AllClientPosnWithBOD"}
        Me.mnuCommodity_NMCE_ClientPositionWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NMCE_ClientPositionWithBOD"}
        Me.mnuCommodity_NseCommodity = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NseCommodity"}
        Me.mnuCommodity_NseCommodity_AllClientPosnWithBodNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NseCommodity_AllClientPosnWithBodNew"}
        Me.mnuCommodity_NseCommodity_ClientPosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NseCommodity_ClientPosition"}
        Me.mnuCommodity_NseCommodity_LatestSPAN = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NseCommodity_LatestSPAN"}
        Me.mnuCommodity_NseCommodity_MarginCalculator = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NseCommodity_MarginCalculator"}
        Me.mnuCommodity_NseCommodity_NseBseCommSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_NseCommodity_NseBseCommSummary"}
        Me.mnuCommodity_SPOT = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT"}
        Me.mnuCommodity_SPOT_AllClientPositionWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_AllClientPositionWithBOD"}
        Me.mnuCommodity_SPOT_Alltrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_Alltrades"}
        Me.mnuCommodity_SPOT_ClientPositionWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_ClientPositionWithBOD"}
        Me.mnuCommodity_SPOT_ClientWiseTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_ClientWiseTurnOver"}
        Me.mnuCommodity_SPOT_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_ClWiseTerminalSummary"}
        Me.mnuCommodity_SPOT_Clwisetrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_Clwisetrades"}
        Me.mnuCommodity_SPOT_LatestSPAN = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_LatestSPAN"}
        Me.mnuCommodity_SPOT_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_Summary"}
        Me.mnuCommodity_SPOT_TerminalWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_SPOT_TerminalWiseSummary"}
        Me.mnuCommodity_UCX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX"}
        Me.mnuCommodity_UCX_AllPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_AllPosn"}
        Me.mnuCommodity_UCX_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_AllTrades"}
        Me.mnuCommodity_UCX_ClPosnwithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_ClPosnwithBOD"}
        Me.mnuCommodity_UCX_ClwiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_ClwiseTerminalSummary"}
        Me.mnuCommodity_UCX_ClwiseTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_ClwiseTO"}
        Me.mnuCommodity_UCX_ClwiseTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_ClwiseTrades"}
        Me.mnuCommodity_UCX_LatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_LatestSpan"}
        Me.mnuCommodity_UCX_MgnCalc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_MgnCalc"}
        Me.mnuCommodity_UCX_MrktPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_MrktPosn"}
        Me.mnuCommodity_UCX_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_Summary"}
        Me.mnuCommodity_UCX_TerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCommodity_UCX_TerminalSummary"}
        Me.mnuCurrency = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency"}
        Me.mnuCurrency_BSECurrency = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency"}
        Me.mnuCurrency_BSECurrency_AllBSESXClientPosnBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_AllBSESXClientPosnBOD"}
        Me.mnuCurrency_BSECurrency_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_AllTrades"}
        Me.mnuCurrency_BSECurrency_ClientPosnBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_ClientPosnBOD"}
        Me.mnuCurrency_BSECurrency_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_ClWiseTerminalSummary"}
        Me.mnuCurrency_BSECurrency_ClwiseTrade = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_ClwiseTrade"}
        Me.mnuCurrency_BSECurrency_LatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_LatestSpan"}
        Me.mnuCurrency_BSECurrency_m2msummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_m2msummary"}
        Me.mnuCurrency_BSECurrency_TerminalWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_BSECurrency_TerminalWiseSummary"}
        Me.mnuCurrency_CombinedReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports"}
        Me.mnuCurrency_CombinedReports_ArbitrageIIICurr = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_ArbitrageIIICurr"}
        Me.mnuCurrency_CombinedReports_ArbritageICurr = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_ArbritageICurr"}
        Me.mnuCurrency_CombinedReports_BarnchwiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_BarnchwiseSummary"}
        Me.mnuCurrency_CombinedReports_ClPosnBODTM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_ClPosnBODTM"}
        Me.mnuCurrency_CombinedReports_CombinedClPosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CombinedClPosition"}
        Me.mnuCurrency_CombinedReports_CombinedCurrenyShort = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CombinedCurrenyShort"}
        Me.mnuCurrency_CombinedReports_CombinedReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CombinedReport"}
        Me.mnuCurrency_CombinedReports_CombScripWiseQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CombScripWiseQty"}
        Me.mnuCurrency_CombinedReports_CON_CurrencyMarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CON_CurrencyMarginReport"}
        Me.mnuCurrency_CombinedReports_CrossTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CrossTrades"}
        Me.mnuCurrency_CombinedReports_CurrencyM2MReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CurrencyM2MReportNew"}
        Me.mnuCurrency_CombinedReports_CurrTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_CurrTO"}
        Me.mnuCurrency_CombinedReports_LatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_LatestSpan"}
        Me.mnuCurrency_CombinedReports_M2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_M2MReport"}
        Me.mnuCurrency_CombinedReports_MINEZO_CurrClWiseMktWidePosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_MINEZO_CurrClWiseMktWidePosn"}
        Me.mnuCurrency_CombinedReports_MINEZO_CurrMarketWidePosition = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_MINEZO_CurrMarketWidePosition"}
        Me.mnuCurrency_CombinedReports_NseBseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_NseBseSummary"}
        Me.mnuCurrency_CombinedReports_NSEMCXSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_NSEMCXSummary"}
        Me.mnuCurrency_CombinedReports_PositionLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_PositionLimit"}
        Me.mnuCurrency_CombinedReports_PositionLimit_ClientWisePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_PositionLimit_ClientWisePosnLimit"}
        Me.mnuCurrency_CombinedReports_PositionLimit_ContactWisePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_PositionLimit_ContactWisePosnLimit"}
        Me.mnuCurrency_CombinedReports_PositionLimit_MemberWisePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_PositionLimit_MemberWisePosnLimit"}
        Me.mnuCurrency_CombinedReports_RCMData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_RCMData"}
        Me.mnuCurrency_CombinedReports_RCMData_ModifiedMCXSXTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_RCMData_ModifiedMCXSXTrades"}
        Me.mnuCurrency_CombinedReports_RCMData_ModifiedNSESXTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_RCMData_ModifiedNSESXTrades"}
        Me.mnuCurrency_CombinedReports_SelfTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_SelfTrades"}
        Me.mnuCurrency_CombinedReports_TMReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_TMReport"}
        Me.mnuCurrency_CombinedReports_TurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_CombinedReports_TurnOver"}
        Me.mnuCurrency_FamilyReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_FamilyReports"}
        Me.mnuCurrency_FamilyReports_MCXCurrClientPositionWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_FamilyReports_MCXCurrClientPositionWithBOD"}
        Me.mnuCurrency_FamilyReports_NSECurrClientPositionWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_FamilyReports_NSECurrClientPositionWithBOD"}
        Me.mnuCurrency_MCXCurrency = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency"}
        Me.mnuCurrency_MCXCurrency_AllClPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_AllClPosnWithBOD"}
        Me.mnuCurrency_MCXCurrency_AllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_AllTrades"}
        Me.mnuCurrency_MCXCurrency_ClPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_ClPosnWithBOD"}
        Me.mnuCurrency_MCXCurrency_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_ClWiseTerminalSummary"}
        Me.mnuCurrency_MCXCurrency_ClWiseTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_ClWiseTrades"}
        Me.mnuCurrency_MCXCurrency_HistoricalData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_HistoricalData"}
        Me.mnuCurrency_MCXCurrency_HistoricalData_BrWiseLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_HistoricalData_BrWiseLedBalHistory"}
        Me.mnuCurrency_MCXCurrency_HistoricalData_ClientLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_HistoricalData_ClientLedBalHistory"}
        Me.mnuCurrency_MCXCurrency_HistoricalData_lientPositionHistoryData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_HistoricalData_lientPositionHistoryData"}
        Me.mnuCurrency_MCXCurrency_LatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_LatestSpan"}
        Me.mnuCurrency_MCXCurrency_M2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_M2MSummary"}
        Me.mnuCurrency_MCXCurrency_MarginCalc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_MarginCalc"}
        Me.mnuCurrency_MCXCurrency_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_Summary"}
        Me.mnuCurrency_MCXCurrency_TerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_TerminalSummary"}
        Me.mnuCurrency_MCXCurrency_TO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrency_TO"}
        Me.mnuCurrency_MCXCurrencyClPosnwithBODNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_MCXCurrencyClPosnwithBODNew"}
        Me.mnuCurrency_NSECurrency = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency"}
        Me.mnuCurrency_NSECurrency_AllClsBODPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_AllClsBODPosn"}
        Me.mnuCurrency_NSECurrency_ClPositionBOD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_ClPositionBOD"}
        Me.mnuCurrency_NSECurrency_ClposnBODNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_ClposnBODNew"}
        Me.mnuCurrency_NSECurrency_ClWiseNSECurrTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_ClWiseNSECurrTrades"}
        Me.mnuCurrency_NSECurrency_ClWiseTerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_ClWiseTerminalSummary"}
        Me.mnuCurrency_NSECurrency_HistoryData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_HistoryData"}
        Me.mnuCurrency_NSECurrency_HistoryData_BrWiseLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_HistoryData_BrWiseLedBalHistory"}
        Me.mnuCurrency_NSECurrency_HistoryData_ClientPositionHistoryData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_HistoryData_ClientPositionHistoryData"}
        Me.mnuCurrency_NSECurrency_HistoryData_NseClientLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_HistoryData_NseClientLedBalHistory"}
        Me.mnuCurrency_NSECurrency_MarginCalc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_MarginCalc"}
        Me.mnuCurrency_NSECurrency_NSECurrAllTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_NSECurrAllTrades"}
        Me.mnuCurrency_NSECurrency_NSECurrencyLatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_NSECurrencyLatestSpan"}
        Me.mnuCurrency_NSECurrency_NSECurrM2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_NSECurrM2MSummary"}
        Me.mnuCurrency_NSECurrency_NSECurrSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_NSECurrSummary"}
        Me.mnuCurrency_NSECurrency_TerminalWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_TerminalWiseSummary"}
        Me.mnuCurrency_NSECurrency_TO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCurrency_NSECurrency_TO"}
        Me.mnuCustomer = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer"}
        Me.mnuCustomer_BCTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BCTrades"}
        Me.mnuCustomer_BDTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BDTrades"}
        Me.mnuCustomer_BrWiseSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BrWiseSummary"}
        Me.mnuCustomer_BrWiseSummary_BrWiseCashSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BrWiseSummary_BrWiseCashSummary"}
        Me.mnuCustomer_BrWiseSummary_BrWiseFNOM2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BrWiseSummary_BrWiseFNOM2MSummary"}
        Me.mnuCustomer_BrWiseSummary_BrWiseFNOSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BrWiseSummary_BrWiseFNOSummary"}
        Me.mnuCustomer_BrWiseSummary_BrWiseMCXSXFNOSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BrWiseSummary_BrWiseMCXSXFNOSummary"}
        Me.mnuCustomer_BrWiseSummary_HeirarchyWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BrWiseSummary_HeirarchyWise"}
        Me.mnuCustomer_BrWiseSummary_NetPositionSymbolWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_BrWiseSummary_NetPositionSymbolWise"}
        Me.mnuCustomer_ClData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClData"}
        Me.mnuCustomer_ClientBackOffDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientBackOffDetails"}
        Me.mnuCustomer_ClientBackOfficeNBFC = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientBackOfficeNBFC"}
        Me.mnuCustomer_ClientExchSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientExchSummary"}
        Me.mnuCustomer_ClientSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary"}
        Me.mnuCustomer_ClientSummary_BCashSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_BCashSummary"}
        Me.mnuCustomer_ClientSummary_CombinedSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_CombinedSummary"}
        Me.mnuCustomer_ClientSummary_CombinedSummary1 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_CombinedSummary1"}
        Me.mnuCustomer_ClientSummary_NBCashSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_NBCashSummary"}
        Me.mnuCustomer_ClientSummary_NCashSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_NCashSummary"}
        Me.mnuCustomer_ClientSummary_NFNOSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_NFNOSummary"}
        Me.mnuCustomer_ClientSummary_NseFnoSummaryNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_NseFnoSummaryNew"}
        Me.mnuCustomer_ClientSummary_OverallCashSummaryNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_OverallCashSummaryNew"}
        Me.mnuCustomer_ClientSummary_ScripwiseCashSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClientSummary_ScripwiseCashSummary"}
        Me.mnuCustomer_ClWiseTOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver"}
        Me.mnuCustomer_ClWiseTOver_BCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver_BCash"}
        Me.mnuCustomer_ClWiseTOver_Cash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver_Cash"}
        Me.mnuCustomer_ClWiseTOver_Combined = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver_Combined"}
        Me.mnuCustomer_ClWiseTOver_FNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver_FNO"}
        Me.mnuCustomer_ClWiseTOver_MCXSXCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver_MCXSXCash"}
        Me.mnuCustomer_ClWiseTOver_MCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver_MCXSXFNO"}
        Me.mnuCustomer_ClWiseTOver_NCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ClWiseTOver_NCash"}
        Me.mnuCustomer_DeliveryIntraday = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_DeliveryIntraday"}
        Me.mnuCustomer_DeliveryIntraday_TurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_DeliveryIntraday_TurnOver"}
        Me.mnuCustomer_DorlalixDueReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_DorlalixDueReport"}
        Me.mnuCustomer_Globe_TMTurnOverData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMBSECashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMBSECashTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMCombinedTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMCombinedTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMMCXCommTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMMCXCommTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMMCXCurrTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMMCXCurrTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMMCXSXCashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMMCXSXCashTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMMCXSXFNOTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMMCXSXFNOTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMNCDEXCommTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMNCDEXCommTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMNSECashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMNSECashTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMNSECurrTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMNSECurrTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMNSEFNOTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMNSEFNOTO"}
        Me.mnuCustomer_Globe_TMTurnOverData_TMOverAllCashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_Globe_TMTurnOverData_TMOverAllCashTO"}
        Me.mnuCustomer_GrpWiseTOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver"}
        Me.mnuCustomer_GrpWiseTOver_BCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver_BCash"}
        Me.mnuCustomer_GrpWiseTOver_Combined = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver_Combined"}
        Me.mnuCustomer_GrpWiseTOver_MCXSXCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver_MCXSXCash"}
        Me.mnuCustomer_GrpWiseTOver_MCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver_MCXSXFNO"}
        Me.mnuCustomer_GrpWiseTOver_NCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver_NCash"}
        Me.mnuCustomer_GrpWiseTOver_NFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver_NFNO"}
        Me.mnuCustomer_GrpWiseTOver_OCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_GrpWiseTOver_OCash"}
        Me.mnuCustomer_JM_CashReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_JM_CashReport"}
        Me.mnuCustomer_JM_CashReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_JM_CashReportNew"}
        Me.mnuCustomer_JM_ClientScripMarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_JM_ClientScripMarginReport"}
        Me.mnuCustomer_JM_ClientScripMarginReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_JM_ClientScripMarginReportNew"}
        Me.mnuCustomer_LastTrade = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_LastTrade"}
        Me.mnuCustomer_MappedData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_MappedData"}
        Me.mnuCustomer_MCXSXCashTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_MCXSXCashTrades"}
        Me.mnuCustomer_MCXSXFNOTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_MCXSXFNOTrades"}
        Me.mnuCustomer_NCTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_NCTrades"}
        Me.mnuCustomer_NDTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_NDTrades"}
        Me.mnuCustomer_NewClient = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_NewClient"}
        Me.mnuCustomer_ProfitLoss = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ProfitLoss"}
        Me.mnuCustomer_ProfitLoss_ClWiseCashPLReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ProfitLoss_ClWiseCashPLReport"}
        Me.mnuCustomer_ProfitLoss_ClWiseCFPLReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ProfitLoss_ClWiseCFPLReport"}
        Me.mnuCustomer_ProfitLoss_ClWiseFNOPLReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_ProfitLoss_ClWiseFNOPLReport"}
        Me.mnuCustomer_TerminalSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary"}
        Me.mnuCustomer_TerminalSummary_BCashTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_BCashTerminal"}
        Me.mnuCustomer_TerminalSummary_CLWiseBCashTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_CLWiseBCashTerminal"}
        Me.mnuCustomer_TerminalSummary_CLWiseMCXSXCashTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_CLWiseMCXSXCashTerminal"}
        Me.mnuCustomer_TerminalSummary_CLWiseMCXSXFNOTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_CLWiseMCXSXFNOTerminal"}
        Me.mnuCustomer_TerminalSummary_CLWiseNCashTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_CLWiseNCashTerminal"}
        Me.mnuCustomer_TerminalSummary_CLWiseNFNOTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_CLWiseNFNOTerminal"}
        Me.mnuCustomer_TerminalSummary_CombinedTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_CombinedTerminal"}
        Me.mnuCustomer_TerminalSummary_MCXSXCashTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_MCXSXCashTerminal"}
        Me.mnuCustomer_TerminalSummary_MCXSXFNOTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_MCXSXFNOTerminal"}
        Me.mnuCustomer_TerminalSummary_NBCashTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_NBCashTerminal"}
        Me.mnuCustomer_TerminalSummary_NCashTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_NCashTerminal"}
        Me.mnuCustomer_TerminalSummary_NFNOTerminal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_TerminalSummary_NFNOTerminal"}
        Me.mnuCustomer_WTPanNo = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuCustomer_WTPanNo"}
        Me.mnuGeneralPledge = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuGeneralPledge"}
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp"}
        Me.mnuHelp_AboutUs = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_AboutUs"}
        Me.mnuHelp_ServerDetail = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_ServerDetail"}
        Me.mnuHelp_ShortCutKeys = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_ShortCutKeys"}
        Me.mnuHelp_ViewLog = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_ViewLog"}
        Me.mnuHelp_ViewLog_ErrorLog = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_ViewLog_ErrorLog"}
        Me.mnuHelp_ViewLog_ServerLog = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_ViewLog_ServerLog"}
        Me.mnuHelp_ViewNotification = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_ViewNotification"}
        Me.mnuHelp_WhtsNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuHelp_WhtsNew"}
        Me.mnuIssueTracker = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker"}
        Me.mnuIssueTracker_IsuClear = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker_IsuClear"}
        Me.mnuIssueTracker_IsuEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker_IsuEntry"}
        Me.mnuIssueTracker_IsuForward = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker_IsuForward"}
        Me.mnuIssueTracker_IsuHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker_IsuHistory"}
        Me.mnuIssueTracker_IsuPersonal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker_IsuPersonal"}
        Me.mnuIssueTracker_IsuReopen = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker_IsuReopen"}
        Me.mnuIssueTracker_IsuReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuIssueTracker_IsuReport"}
        Me.mnuKitTransaction = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction"}
        Me.mnuKitTransaction_KitDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails"}
        Me.mnuKitTransaction_KitDetails_ActivateClients = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_ActivateClients"}
        Me.mnuKitTransaction_KitDetails_ApproveRejectKit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_ApproveRejectKit"}
        Me.mnuKitTransaction_KitDetails_BranchKitDispatch = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_BranchKitDispatch"}
        Me.mnuKitTransaction_KitDetails_ClientActivation = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_ClientActivation"}
        Me.mnuKitTransaction_KitDetails_ExceptionalReceived = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_ExceptionalReceived"}
        Me.mnuKitTransaction_KitDetails_HoKitsRejected = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_HoKitsRejected"}
        Me.mnuKitTransaction_KitDetails_KitDispatchedDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_KitDispatchedDetails"}
        Me.mnuKitTransaction_KitDetails_KitRecdByHo = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_KitRecdByHo"}
        Me.mnuKitTransaction_KitDetails_KitReceivedDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_KitReceivedDetails"}
        Me.mnuKitTransaction_KitDetails_NewKitEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_NewKitEntry"}
        Me.mnuKitTransaction_KitDetails_ReceivedFromFranking = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_ReceivedFromFranking"}
        Me.mnuKitTransaction_KitDetails_RejectedKitsReceivedByBranch = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_RejectedKitsReceivedByBranch"}
        Me.mnuKitTransaction_KitDetails_RejectedKitsResend = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_RejectedKitsResend"}
        Me.mnuKitTransaction_KitDetails_RequestKits = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_RequestKits"}
        Me.mnuKitTransaction_KitDetails_SearchForm = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_SearchForm"}
        Me.mnuKitTransaction_KitDetails_SendForFranking = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_SendForFranking"}
        Me.mnuKitTransaction_KitDetails_UpdateKitStatus = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_UpdateKitStatus"}
        Me.mnuKitTransaction_KitDetails_ViewKitStatus = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_ViewKitStatus"}
        Me.mnuKitTransaction_KitDetails_ViewScanUploads = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_ViewScanUploads"}
        Me.mnuKitTransaction_KitDetails_VwKitStatusHO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitDetails_VwKitStatusHO"}
        Me.mnuKitTransaction_KitReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports"}
        Me.mnuKitTransaction_KitReports_Activated = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_Activated"}
        Me.mnuKitTransaction_KitReports_AllReceived = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_AllReceived"}
        Me.mnuKitTransaction_KitReports_BLnkKits = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_BLnkKits"}
        Me.mnuKitTransaction_KitReports_GENCLCD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_GENCLCD"}
        Me.mnuKitTransaction_KitReports_Kits4Franking = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_Kits4Franking"}
        Me.mnuKitTransaction_KitReports_OnlineOffline = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_OnlineOffline"}
        Me.mnuKitTransaction_KitReports_ViewAllRejectedKitsSent = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_ViewAllRejectedKitsSent"}
        Me.mnuKitTransaction_KitReports_ViewKitsReceivedFromFranking = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_ViewKitsReceivedFromFranking"}
        Me.mnuKitTransaction_KitReports_VwAllNewKits = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_VwAllNewKits"}
        Me.mnuKitTransaction_KitReports_VwRejected = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuKitTransaction_KitReports_VwRejected"}
        Me.mnuLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit"}
        Me.mnuLimit_ChqEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_ChqEntry"}
        Me.mnuLimit_DelRejBoun = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_DelRejBoun"}
        Me.mnuLimit_LimitApproval = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitApproval"}
        Me.mnuLimit_LimitApprovalAcc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitApprovalAcc"}
        Me.mnuLimit_LimitApprovalAccExLD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitApprovalAccExLD"}
        Me.mnuLimit_LimitApprovalRMS = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitApprovalRMS"}
        Me.mnuLimit_LimitDownload = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitDownload"}
        Me.mnuLimit_LimitDownload_DldBouncedChqs = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitDownload_DldBouncedChqs"}
        Me.mnuLimit_LimitDownload_DldLDUnchkd = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitDownload_DldLDUnchkd"}
        Me.mnuLimit_LimitDownload_LimitLD = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitDownload_LimitLD"}
        Me.mnuLimit_LimitDownload_OfflUpld = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitDownload_OfflUpld"}
        Me.mnuLimit_LimitDownload_OnlUpld = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitDownload_OnlUpld"}
        Me.mnuLimit_LimitReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitReport"}
        Me.mnuLimit_LimitUploads = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitUploads"}
        Me.mnuLimit_LimitUploads_BouncedChqUpdt = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitUploads_BouncedChqUpdt"}
        Me.mnuLimit_LimitUploads_EntLimitUpld = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitUploads_EntLimitUpld"}
        Me.mnuLimit_LimitUploads_LimitStatusUpdt = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_LimitUploads_LimitStatusUpdt"}
        Me.mnuLimit_Release = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_Release"}
        Me.mnuLimit_ReleaseLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_ReleaseLimit"}
        Me.mnuLimit_Start = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuLimit_Start"}
        Me.mnuMain = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain"}
        Me.mnuMain_Calc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_Calc"}
        Me.mnuMain_ChangePassword = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_ChangePassword"}
        Me.mnuMain_ChkConnection = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_ChkConnection"}
        Me.mnuMain_ColorPreferences = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_ColorPreferences"}
        Me.mnuMain_Exit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_Exit"}
        Me.mnuMain_QuerySoln = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_QuerySoln"}
        Me.mnuMain_ReconnectBroadcast = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_ReconnectBroadcast"}
        Me.mnuMain_ReconnectToRiskPertServer = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_ReconnectToRiskPertServer"}
        Me.mnuMain_ReloadMasters = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_ReloadMasters"}
        Me.mnuMain_Settings = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_Settings"}
        Me.mnuMain_UserDefinedControls = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_UserDefinedControls"}
        Me.mnuMain_Utility = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_Utility"}
        Me.mnuMain_Utility_ADST = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMain_Utility_ADST"}
        Me.mnuMarginReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports"}
        Me.mnuMarginReports_AllClsPosnReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_AllClsPosnReport"}
        Me.mnuMarginReports_AllSegBODLiveMarginLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_AllSegBODLiveMarginLimit"}
        Me.mnuMarginReports_BranchObligation = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_BranchObligation"}
        Me.mnuMarginReports_BranchPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_BranchPosn"}
        Me.mnuMarginReports_BSEFNOLatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_BSEFNOLatestSpan"}
        Me.mnuMarginReports_ClientMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_ClientMargin"}
        Me.mnuMarginReports_ClientWiseScripMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_ClientWiseScripMargin"}
        Me.mnuMarginReports_CombineMargin2 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_CombineMargin2"}
        Me.mnuMarginReports_CombineMarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_CombineMarginReport"}
        Me.mnuMarginReports_CombMgnMonitor = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_CombMgnMonitor"}
        Me.mnuMarginReports_ControlStatement = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_ControlStatement"}
        Me.mnuMarginReports_ControlStatement_Comm = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_ControlStatement_Comm"}
        Me.mnuMarginReports_ControlStatement_Equity = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_ControlStatement_Equity"}
        Me.mnuMarginReports_FnoBseM2MSummaryIII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_FnoBseM2MSummaryIII"}
        Me.mnuMarginReports_History = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_History"}
        Me.mnuMarginReports_LatestSPAN = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_LatestSPAN"}
        Me.mnuMarginReports_LiveMargins = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_LiveMargins"}
        Me.mnuMarginReports_LiveMgnUtilization = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_LiveMgnUtilization"}
        Me.mnuMarginReports_M2MBSEFNOSummaryV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_M2MBSEFNOSummaryV"}
        Me.mnuMarginReports_M2MFNOSummaryIII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_M2MFNOSummaryIII"}
        Me.mnuMarginReports_M2MFNOSummaryVenV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_M2MFNOSummaryVenV"}
        Me.mnuMarginReports_MarginCalc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MarginCalc"}
        Me.mnuMarginReports_MarginCalcNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MarginCalcNew"}
        Me.mnuMarginReports_MarginShortfall = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MarginShortfall"}
        Me.mnuMarginReports_MarginShortFallNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MarginShortFallNew"}
        Me.mnuMarginReports_MCXSXFNOLatestSpan = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MCXSXFNOLatestSpan"}
        Me.mnuMarginReports_MCXSXFNOM2MSummaryV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MCXSXFNOM2MSummaryV"}
        Me.mnuMarginReports_MCXSXFNOScripWiseClMgn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MCXSXFNOScripWiseClMgn"}
        Me.mnuMarginReports_MCXSXFNOScripWiseMgn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MCXSXFNOScripWiseMgn"}
        Me.mnuMarginReports_MCXSXM2MFNOSummaryIII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MCXSXM2MFNOSummaryIII"}
        Me.mnuMarginReports_MtmReportSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_MtmReportSummary"}
        Me.mnuMarginReports_NewMTMReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_NewMTMReport"}
        Me.mnuMarginReports_OptionCalculator = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionCalculator"}
        Me.mnuMarginReports_OptionITMOTM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM"}
        Me.mnuMarginReports_OptionITMOTM_GreekCalculator = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM_GreekCalculator"}
        Me.mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI"}
        Me.mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII"}
        Me.mnuMarginReports_OptionITMOTM_OptionGreek = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM_OptionGreek"}
        Me.mnuMarginReports_OptionITMOTM_OptionGreeks = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM_OptionGreeks"}
        Me.mnuMarginReports_OptionITMOTM_RiskManager = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM_RiskManager"}
        Me.mnuMarginReports_OptionITMOTM_RiskViewer = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_OptionITMOTM_RiskViewer"}
        Me.mnuMarginReports_PeakMarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_PeakMarginReport"}
        Me.mnuMarginReports_PeakMarginReport_CMPeakMgnReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_PeakMarginReport_CMPeakMgnReport"}
        Me.mnuMarginReports_PeakMarginReport_ComPeakMgnReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_PeakMarginReport_ComPeakMgnReport"}
        Me.mnuMarginReports_PeakMarginReport_FNOPeakMgnReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_PeakMarginReport_FNOPeakMgnReport"}
        Me.mnuMarginReports_ScripWiseClMgn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_ScripWiseClMgn"}
        Me.mnuMarginReports_ScripWiseMgn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_ScripWiseMgn"}
        Me.mnuMarginReports_SummaryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_SummaryReport"}
        Me.mnuMarginReports_uFamilyWiseMarginShortfall = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_uFamilyWiseMarginShortfall"}
        Me.mnuMarginReports_VENNEWMARGINSHORTFALL = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_VENNEWMARGINSHORTFALL"}
        Me.mnuMarginReports_XM2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_XM2MReport"}
        Me.mnuMarginReports_XM2MReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarginReports_XM2MReportNew"}
        Me.mnuMarketStatistics = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics"}
        Me.mnuMarketStatistics_CircuitFilterSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_CircuitFilterSummary"}
        Me.mnuMarketStatistics_DerivativesTrends = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_DerivativesTrends"}
        Me.mnuMarketStatistics_InvestorCategorywiseTurnover = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_InvestorCategorywiseTurnover"}
        Me.mnuMarketStatistics_LIVEMARKETBULKDEALS = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_LIVEMARKETBULKDEALS"}
        Me.mnuMarketStatistics_MarketBulkDeals = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_MarketBulkDeals"}
        Me.mnuMarketStatistics_MarketGainersLosers = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_MarketGainersLosers"}
        Me.mnuMarketStatistics_MarketTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_MarketTurnOver"}
        Me.mnuMarketStatistics_Mrk_MarketBlockDeals = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_Mrk_MarketBlockDeals"}
        Me.mnuMarketStatistics_StockHighLow = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_StockHighLow"}
        Me.mnuMarketStatistics_StockTrends = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_StockTrends"}
        Me.mnuMarketStatistics_TradingHighlights = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_TradingHighlights"}
        Me.mnuMarketStatistics_UnusualVolumeStocks = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMarketStatistics_UnusualVolumeStocks"}
        Me.mnuMoreReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports"}
        Me.mnuMoreReports_AgeingReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_AgeingReport"}
        Me.mnuMoreReports_AllSegBranchWiseTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_AllSegBranchWiseTO"}
        Me.mnuMoreReports_AllSegcombinedreport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_AllSegcombinedreport"}
        Me.mnuMoreReports_BanSecurities = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_BanSecurities"}
        Me.mnuMoreReports_BanSecurities_BanScripProSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_BanSecurities_BanScripProSummary"}
        Me.mnuMoreReports_BanSecurities_BanScripsTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_BanSecurities_BanScripsTrades"}
        Me.mnuMoreReports_BanSecurities_Banscripsummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_BanSecurities_Banscripsummary"}
        Me.mnuMoreReports_BanSecurities_TradedBanScrips = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_BanSecurities_TradedBanScrips"}
        Me.mnuMoreReports_BulkDeal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_BulkDeal"}
        Me.mnuMoreReports_CapitalManagement = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CapitalManagement"}
        Me.mnuMoreReports_CashMarginDualReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CashMarginDualReport"}
        Me.mnuMoreReports_CircuitObservation = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CircuitObservation"}
        Me.mnuMoreReports_CircuitObservation_CircuitObservation1 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CircuitObservation_CircuitObservation1"}
        Me.mnuMoreReports_CircuitObservation_CircuitObservation2 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CircuitObservation_CircuitObservation2"}
        Me.mnuMoreReports_CircuitObservation_CircuitObservationII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CircuitObservation_CircuitObservationII"}
        Me.mnuMoreReports_CLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CLPosnWithBODTM"}
        Me.mnuMoreReports_CrossTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_CrossTrades"}
        Me.mnuMoreReports_FileUploadStatus = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_FileUploadStatus"}
        Me.mnuMoreReports_FirstTrade = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_FirstTrade"}
        Me.mnuMoreReports_GeneralReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_GeneralReports"}
        Me.mnuMoreReports_GrpWiseCashQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_GrpWiseCashQty"}
        Me.mnuMoreReports_GrpWiseCashQty_BSEASMGSMReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_GrpWiseCashQty_BSEASMGSMReport"}
        Me.mnuMoreReports_GrpWiseCashQty_NSEASMGSMReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_GrpWiseCashQty_NSEASMGSMReport"}
        Me.mnuMoreReports_HistoricalData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_HistoricalData"}
        Me.mnuMoreReports_HistoricalData_BrWiseLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_HistoricalData_BrWiseLedBalHistory"}
        Me.mnuMoreReports_HistoricalData_ClientLedBalHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_HistoricalData_ClientLedBalHistory"}
        Me.mnuMoreReports_HistoricalData_ClientPosnHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_HistoricalData_ClientPosnHistory"}
        Me.mnuMoreReports_IlliquidScrips = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_IlliquidScrips"}
        Me.mnuMoreReports_IlliquidScrips_Ssummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_IlliquidScrips_Ssummary"}
        Me.mnuMoreReports_IlliquidScrips_TradedBSE = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_IlliquidScrips_TradedBSE"}
        Me.mnuMoreReports_IlliquidScrips_TradedMCXSX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_IlliquidScrips_TradedMCXSX"}
        Me.mnuMoreReports_IlliquidScrips_TradedNSE = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_IlliquidScrips_TradedNSE"}
        Me.mnuMoreReports_IlliquidScrips_Trades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_IlliquidScrips_Trades"}
        Me.mnuMoreReports_IssuedCapitalDualReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_IssuedCapitalDualReport"}
        Me.mnuMoreReports_LongShort = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort"}
        Me.mnuMoreReports_LongShort_Client = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_Client"}
        Me.mnuMoreReports_LongShort_ClientWiseScripWiseLongShort = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_ClientWiseScripWiseLongShort"}
        Me.mnuMoreReports_LongShort_HedgeReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_HedgeReport"}
        Me.mnuMoreReports_LongShort_LongShortRollOverReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_LongShortRollOverReport"}
        Me.mnuMoreReports_LongShort_MCXSXClient = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_MCXSXClient"}
        Me.mnuMoreReports_LongShort_MCXSXScrips = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_MCXSXScrips"}
        Me.mnuMoreReports_LongShort_Scrip = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_Scrip"}
        Me.mnuMoreReports_LongShort_ScripwiseHedgeReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_LongShort_ScripwiseHedgeReport"}
        Me.mnuMoreReports_MCXSXFNOBanSecurities = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_MCXSXFNOBanSecurities"}
        Me.mnuMoreReports_MCXSXFNOBanSecurities_Ban = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_MCXSXFNOBanSecurities_Ban"}
        Me.mnuMoreReports_MCXSXFNOBanSecurities_MCXSX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_MCXSXFNOBanSecurities_MCXSX"}
        Me.mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary"}
        Me.mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded"}
        Me.mnuMoreReports_NBFCReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_NBFCReport"}
        Me.mnuMoreReports_OpenInterest = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OpenInterest"}
        Me.mnuMoreReports_OpenInterest_All = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OpenInterest_All"}
        Me.mnuMoreReports_OpenInterest_ScripWise = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OpenInterest_ScripWise"}
        Me.mnuMoreReports_OurMktPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OurMktPosn"}
        Me.mnuMoreReports_OurMktPosn_Cash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OurMktPosn_Cash"}
        Me.mnuMoreReports_OurMktPosn_FNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OurMktPosn_FNO"}
        Me.mnuMoreReports_OurMktPosn_MCXSXCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OurMktPosn_MCXSXCash"}
        Me.mnuMoreReports_OurMktPosn_MCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_OurMktPosn_MCXSXFNO"}
        Me.mnuMoreReports_PhysicalDelivery = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PhysicalDelivery"}
        Me.mnuMoreReports_PledgeUnpledge = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge"}
        Me.mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV"}
        Me.mnuMoreReports_PledgeUnpledge_PledgeAnalysisV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_PledgeAnalysisV"}
        Me.mnuMoreReports_PledgeUnpledge_PledgeAnalysysI = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_PledgeAnalysysI"}
        Me.mnuMoreReports_PledgeUnpledge_PledgeAnalysysII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_PledgeAnalysysII"}
        Me.mnuMoreReports_PledgeUnpledge_PledgeHistory = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_PledgeHistory"}
        Me.mnuMoreReports_PledgeUnpledge_PledgeReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_PledgeReport"}
        Me.mnuMoreReports_PledgeUnpledge_PledgeReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_PledgeReportNew"}
        Me.mnuMoreReports_PledgeUnpledge_UnpledgeI = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_PledgeUnpledge_UnpledgeI"}
        Me.mnuMoreReports_ScripWisePhysicalDeliveryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_ScripWisePhysicalDeliveryReport"}
        Me.mnuMoreReports_SelfTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_SelfTrades"}
        Me.mnuMoreReports_SquareOfReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_SquareOfReport"}
        Me.mnuMoreReports_StakeReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_StakeReport"}
        Me.mnuMoreReports_TradesDifference = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_TradesDifference"}
        Me.mnuMoreReports_UserDefinedReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_UserDefinedReports"}
        Me.mnuMoreReports_UserDefinedReportsNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_UserDefinedReportsNew"}
        Me.mnuMoreReports_VarMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_VarMargin"}
        Me.mnuMoreReports_VarMargin_BSE = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_VarMargin_BSE"}
        Me.mnuMoreReports_VarMargin_BSE_NSE = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_VarMargin_BSE_NSE"}
        Me.mnuMoreReports_VarMargin_NSE = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreReports_VarMargin_NSE"}
        Me.mnuMoreUtilities = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities"}
        Me.mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO"}
        Me.mnuMoreUtilities_ClientRemarks = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_ClientRemarks"}
        Me.mnuMoreUtilities_CTCLActivation = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_CTCLActivation"}
        Me.mnuMoreUtilities_DisplayCTCL = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_DisplayCTCL"}
        Me.mnuMoreUtilities_FundUtilization = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_FundUtilization"}
        Me.mnuMoreUtilities_MCXCOMMOFFLINEORDERS = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_MCXCOMMOFFLINEORDERS"}
        Me.mnuMoreUtilities_mnudailyalerts = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_mnudailyalerts"}
        Me.mnuMoreUtilities_OFFLineOrders = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_OFFLineOrders"}
        Me.mnuMoreUtilities_StockUpdate = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMoreUtilities_StockUpdate"}
        Me.mnuMyReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports"}
        Me.mnuMyReports_AllClientsPositionReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_AllClientsPositionReport"}
        Me.mnuMyReports_AllSegmentGrossMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_AllSegmentGrossMargin"}
        Me.mnuMyReports_AllSegmentM2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_AllSegmentM2MReport"}
        Me.mnuMyReports_ALM_BODMarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ALM_BODMarginReport"}
        Me.mnuMyReports_ALM_CashFNOReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ALM_CashFNOReport"}
        Me.mnuMyReports_ALM_ConsolidateReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ALM_ConsolidateReport"}
        Me.mnuMyReports_ALM_FNOReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ALM_FNOReport"}
        Me.mnuMyReports_ALM_FNOShortage = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ALM_FNOShortage"}
        Me.mnuMyReports_ALM_M2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ALM_M2MReport"}
        Me.mnuMyReports_Alvomex_CombinedM2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Alvomex_CombinedM2MReport"}
        Me.mnuMyReports_Alvomex_CombinedM2MReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Alvomex_CombinedM2MReportNew"}
        Me.mnuMyReports_Alvomex_M2MreportIII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Alvomex_M2MreportIII"}
        Me.mnuMyReports_Alvomex_M2MreportIIINew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Alvomex_M2MreportIIINew"}
        Me.mnuMyReports_AlvomexFNOM2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_AlvomexFNOM2MSummary"}
        Me.mnuMyReports_BlockingUnBlockingFile_Galvetro = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_BlockingUnBlockingFile_Galvetro"}
        Me.mnuMyReports_BPTNCashReport_NEW = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_BPTNCashReport_NEW"}
        Me.mnuMyReports_BPTNFNOReport_NEW = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_BPTNFNOReport_NEW"}
        Me.mnuMyReports_BrabeVikReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_BrabeVikReport"}
        Me.mnuMyReports_BranchORZoneWiseUncoveredReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_BranchORZoneWiseUncoveredReport"}
        Me.mnuMyReports_BranchWiseScripConcentrationReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_BranchWiseScripConcentrationReport"}
        Me.mnuMyReports_CashMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_CashMargin"}
        Me.mnuMyReports_CDEqui_OptionMTMReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_CDEqui_OptionMTMReport"}
        Me.mnuMyReports_ChequeDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ChequeDetails"}
        Me.mnuMyReports_ClientExposureReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ClientExposureReport"}
        Me.mnuMyReports_ClientWiseScripWiseVarMgn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ClientWiseScripWiseVarMgn"}
        Me.mnuMyReports_ClientWiseUncoveredReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ClientWiseUncoveredReport"}
        Me.mnuMyReports_ClWiseScripWisePortFolioNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ClWiseScripWisePortFolioNew"}
        Me.mnuMyReports_CombineCashFNOSummNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_CombineCashFNOSummNew"}
        Me.mnuMyReports_Combinedreport_Escorts = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Combinedreport_Escorts"}
        Me.mnuMyReports_CON_ConsolidateReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_CON_ConsolidateReport"}
        Me.mnuMyReports_CON_ConsolidateReportNEW = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_CON_ConsolidateReportNEW"}
        Me.mnuMyReports_Consortium_DetailReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Consortium_DetailReport"}
        Me.mnuMyReports_Consortium_MarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Consortium_MarginReport"}
        Me.mnuMyReports_Consortium_OverAllCashSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Consortium_OverAllCashSummary"}
        Me.mnuMyReports_DayEndMgnRep = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_DayEndMgnRep"}
        Me.mnuMyReports_DayEndSMSSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_DayEndSMSSummary"}
        Me.mnuMyReports_DebitDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_DebitDetails"}
        Me.mnuMyReports_dorlalixFinancialObli = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_dorlalixFinancialObli"}
        Me.mnuMyReports_ElmeVex_MarginData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ElmeVex_MarginData"}
        Me.mnuMyReports_ElmeVexCashFNOMarginCoverReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ElmeVexCashFNOMarginCoverReport"}
        Me.mnuMyReports_Enrich_DayendM2Mreport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Enrich_DayendM2Mreport"}
        Me.mnuMyReports_Enrich_DayendM2MreportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Enrich_DayendM2MreportNew"}
        Me.mnuMyReports_EnrichM2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EnrichM2MReport"}
        Me.mnuMyReports_EnrichM2MReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EnrichM2MReportNew"}
        Me.mnuMyReports_EquityRMSReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EquityRMSReport"}
        Me.mnuMyReports_EVNOBEX_MCXNEW = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EVNOBEX_MCXNEW"}
        Me.mnuMyReports_EVNOBEX_NCDEX = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EVNOBEX_NCDEX"}
        Me.mnuMyReports_evnobex_PositionDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_evnobex_PositionDetails"}
        Me.mnuMyReports_EVNOBEX_RMSReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EVNOBEX_RMSReport"}
        Me.mnuMyReports_EVNOBEX_TradedClientDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EVNOBEX_TradedClientDetails"}
        Me.mnuMyReports_EVNOBEXCombinedReport_NEW = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_EVNOBEXCombinedReport_NEW"}
        Me.mnuMyReports_FNOM2MSummaryNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_FNOM2MSummaryNew"}
        Me.mnuMyReports_FNOM2MSummaryVI = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_FNOM2MSummaryVI"}
        Me.mnuMyReports_FnoM2MSummaryVNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_FnoM2MSummaryVNew"}
        Me.mnuMyReports_FNOSummaryVen = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_FNOSummaryVen"}
        Me.mnuMyReports_FOSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_FOSummary"}
        Me.mnuMyReports_Fut_NBFCRiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Fut_NBFCRiskReport"}
        Me.mnuMyReports_Galvetro_Report = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Galvetro_Report"}
        Me.mnuMyReports_Globe_ClLedgerSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ClLedgerSummary"}
        Me.mnuMyReports_Globe_ClLedgerSummaryNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ClLedgerSummaryNew"}
        Me.mnuMyReports_Globe_ClWiseObligationDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ClWiseObligationDetails"}
        Me.mnuMyReports_Globe_ClWiseObligationDetailsNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ClWiseObligationDetailsNew"}
        Me.mnuMyReports_Globe_ClWiseScripWisePortFolio = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ClWiseScripWisePortFolio"}
        Me.mnuMyReports_Globe_CombinedSummaryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_CombinedSummaryReport"}
        Me.mnuMyReports_Globe_CombinedSummaryReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_CombinedSummaryReportNew"}
        Me.mnuMyReports_Globe_CurrencyM2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_CurrencyM2MSummary"}
        Me.mnuMyReports_Globe_CurrencyM2MSummNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_CurrencyM2MSummNew"}
        Me.mnuMyReports_Globe_ExchangeWiseMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ExchangeWiseMargin"}
        Me.mnuMyReports_Globe_ExchDebtChk = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ExchDebtChk"}
        Me.mnuMyReports_Globe_ExchDebtChkNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_ExchDebtChkNew"}
        Me.mnuMyReports_Globe_M2MReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_M2MReport"}
        Me.mnuMyReports_Globe_MaxMgnUtilization = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_MaxMgnUtilization"}
        Me.mnuMyReports_Globe_StockPayoutReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_StockPayoutReport"}
        Me.mnuMyReports_Globe_StressPoint = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_StressPoint"}
        Me.mnuMyReports_Globe_UserIdwiseTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Globe_UserIdwiseTO"}
        Me.mnuMyReports_GlobeSMS = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_GlobeSMS"}
        Me.mnuMyReports_JM_AllSegmentSummReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_JM_AllSegmentSummReport"}
        Me.mnuMyReports_JM_MarginReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_JM_MarginReportNew"}
        Me.mnuMyReports_JMRiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_JMRiskReport"}
        Me.mnuMyReports_KIFS_CASHNONCASH = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_KIFS_CASHNONCASH"}
        Me.mnuMyReports_Kot_ClientsTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Kot_ClientsTO"}
        Me.mnuMyReports_KYN_FNOM2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_KYN_FNOM2MSummary"}
        Me.mnuMyReports_LASReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_LASReport"}
        Me.mnuMyReports_LASReport1 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_LASReport1"}
        Me.mnuMyReports_LASReport1_LASHoldingReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_LASReport1_LASHoldingReport"}
        Me.mnuMyReports_LASReport1_LASMTFHoldingReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_LASReport1_LASMTFHoldingReport"}
        Me.mnuMyReports_LASReport1_LASSummaryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_LASReport1_LASSummaryReport"}
        Me.mnuMyReports_LongShortReport_Util = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_LongShortReport_Util"}
        Me.mnuMyReports_M2MReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_M2MReportNew"}
        Me.mnuMyReports_Margin_Comm = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Margin_Comm"}
        Me.mnuMyReports_MarginShortfallReply = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MarginShortfallReply"}
        Me.mnuMyReports_MINEZO_CombinedConsolidateReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MINEZO_CombinedConsolidateReport"}
        Me.mnuMyReports_MINEZO_CombinedConsolidateReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MINEZO_CombinedConsolidateReportNew"}
        Me.mnuMyReports_MINEZO_M2MSummReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MINEZO_M2MSummReport"}
        Me.mnuMyReports_MINEZO_M2MSummReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MINEZO_M2MSummReportNew"}
        Me.mnuMyReports_MINEZO_RMSSnapShotNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MINEZO_RMSSnapShotNew"}
        Me.mnuMyReports_MINEZO_ShortMarginReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MINEZO_ShortMarginReport"}
        Me.mnuMyReports_MTMFNOSUMMARY = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MTMFNOSUMMARY"}
        Me.mnuMyReports_MyRepMarginShortFallCurrFO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_MyRepMarginShortFallCurrFO"}
        Me.mnuMyReports_NirPriviNex = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_NirPriviNex"}
        Me.mnuMyReports_OnlineRiskMonitor = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_OnlineRiskMonitor"}
        Me.mnuMyReports_OnlineRiskMonitorFamily = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_OnlineRiskMonitorFamily"}
        Me.mnuMyReports_OpeningBellSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_OpeningBellSummary"}
        Me.mnuMyReports_OpeningBellSummaryNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_OpeningBellSummaryNew"}
        Me.mnuMyReports_PaytmOnlineRiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_PaytmOnlineRiskReport"}
        Me.mnuMyReports_PaytmOnlineRiskReportNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_PaytmOnlineRiskReportNew"}
        Me.mnuMyReports_Raldavel_OptionFNOM2M = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Raldavel_OptionFNOM2M"}
        Me.mnuMyReports_Raldavel_OptionFNOM2MNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Raldavel_OptionFNOM2MNew"}
        Me.mnuMyReports_Raldavel_OptionFNOM2MNew1 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Raldavel_OptionFNOM2MNew1"}
        Me.mnuMyReports_Raldavel_RealTimeRiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Raldavel_RealTimeRiskReport"}
        Me.mnuMyReports_RaldavelNBFCReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RaldavelNBFCReport"}
        Me.mnuMyReports_RelianceReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport"}
        Me.mnuMyReports_RelianceReport_23LegReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_23LegReport"}
        Me.mnuMyReports_RelianceReport_ClientRefNoReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_ClientRefNoReport"}
        Me.mnuMyReports_RelianceReport_MTFLiveReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_MTFLiveReport"}
        Me.mnuMyReports_RelianceReport_PriviNexNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_PriviNexNew"}
        Me.mnuMyReports_RelianceReport_RelBOReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_RelBOReport"}
        Me.mnuMyReports_RelianceReport_RelCOReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_RelCOReport"}
        Me.mnuMyReports_RelianceReport_RelHoldingReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_RelHoldingReport"}
        Me.mnuMyReports_RelianceReport_RelPositionConversionReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_RelPositionConversionReport"}
        Me.mnuMyReports_RelianceReport_RelTradesDataNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_RelTradesDataNew"}
        Me.mnuMyReports_RelianceReport_SecurityMargin = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_SecurityMargin"}
        Me.mnuMyReports_RelianceReport_TradingWithoutMoney = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RelianceReport_TradingWithoutMoney"}
        Me.mnuMyReports_Report1 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Report1"}
        Me.mnuMyReports_Report2 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Report2"}
        Me.mnuMyReports_Report3 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Report3"}
        Me.mnuMyReports_report4 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_report4"}
        Me.mnuMyReports_Report5 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Report5"}
        Me.mnuMyReports_Report7 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Report7"}
        Me.mnuMyReports_RiskManagement = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RiskManagement"}
        Me.mnuMyReports_RiskMonitoring = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RiskMonitoring"}
        Me.mnuMyReports_RiskMonitoringCommodity = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RiskMonitoringCommodity"}
        Me.mnuMyReports_RiskMonitoringComparison = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RiskMonitoringComparison"}
        Me.mnuMyReports_RiskMonitoringSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RiskMonitoringSummary"}
        Me.mnuMyReports_RiskReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_RiskReport"}
        Me.mnuMyReports_ScripConcentration = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ScripConcentration"}
        Me.mnuMyReports_SHI_SummaryReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_SHI_SummaryReport"}
        Me.mnuMyReports_SmsEmailReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_SmsEmailReport"}
        Me.mnuMyReports_SummaryReportPer = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_SummaryReportPer"}
        Me.mnuMyReports_SurveillanceData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_SurveillanceData"}
        Me.mnuMyReports_TMReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_TMReport"}
        Me.mnuMyReports_TotalTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_TotalTrades"}
        Me.mnuMyReports_ven_BillDetails = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ven_BillDetails"}
        Me.mnuMyReports_VEN_CombinedReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_VEN_CombinedReport"}
        Me.mnuMyReports_VEN_CombinedReportII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_VEN_CombinedReportII"}
        Me.mnuMyReports_VEN_FNOM2MSummary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_VEN_FNOM2MSummary"}
        Me.mnuMyReports_VEN_FNOM2MSummaryNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_VEN_FNOM2MSummaryNew"}
        Me.mnuMyReports_Ven_Marginshortfall = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_Ven_Marginshortfall"}
        Me.mnuMyReports_ven_SecurityObli = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_ven_SecurityObli"}
        Me.mnuMyReports_VEN_Summary = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_VEN_Summary"}
        Me.mnuMyReports_VEN_SummaryNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_VEN_SummaryNew"}
        Me.mnuMyReports_VenScripConc = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_VenScripConc"}
        Me.mnuMyReports_WELTALIO_CASHNONCASH = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuMyReports_WELTALIO_CASHNONCASH"}
        Me.mnuPayout = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout"}
        Me.mnuPayout_CashWDReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_CashWDReport"}
        Me.mnuPayout_ModPoutReq = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_ModPoutReq"}
        Me.mnuPayout_ModProcessDate = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_ModProcessDate"}
        Me.mnuPayout_Payouts2Process = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_Payouts2Process"}
        Me.mnuPayout_PayoutsDownload = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutsDownload"}
        Me.mnuPayout_PayoutsDownload_CourDld = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutsDownload_CourDld"}
        Me.mnuPayout_PayoutsDownload_DldRejPouts = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutsDownload_DldRejPouts"}
        Me.mnuPayout_PayoutsDownload_LDPout = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutsDownload_LDPout"}
        Me.mnuPayout_PayoutUploads = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutUploads"}
        Me.mnuPayout_PayoutUploads_CourUpld = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutUploads_CourUpld"}
        Me.mnuPayout_PayoutUploads_UpldCmLedBal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutUploads_UpldCmLedBal"}
        Me.mnuPayout_PayoutUploads_UpldDPExtraChgs = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutUploads_UpldDPExtraChgs"}
        Me.mnuPayout_PayoutUploads_UpldRejPouts = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PayoutUploads_UpldRejPouts"}
        Me.mnuPayout_PoutProcess = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PoutProcess"}
        Me.mnuPayout_PoutReportBR = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PoutReportBR"}
        Me.mnuPayout_PoutReportHO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_PoutReportHO"}
        Me.mnuPayout_ReqPout = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPayout_ReqPout"}
        Me.mnuPledge1 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPledge1"}
        Me.mnuPledge2 = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPledge2"}
        Me.mnuPMLAReport = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuPMLAReport"}
        Me.mnuSalesMISReports = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuSalesMISReports"}
        Me.mnuSalesMISReports_Degignationmaster = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuSalesMISReports_Degignationmaster"}
        Me.mnuSalesMISReports_EmployeeMaster = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuSalesMISReports_EmployeeMaster"}
        Me.mnuSalesMISReports_IntroducerClinetMapping = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuSalesMISReports_IntroducerClinetMapping"}
        Me.mnuSalesMISReports_MAMissing = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuSalesMISReports_MAMissing"}
        Me.mnuSalesMISReports_MASharing = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuSalesMISReports_MASharing"}
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTools"}
        Me.mnuTools_PktsRecd = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTools_PktsRecd"}
        Me.mnuTools_Pref = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTools_Pref"}
        Me.mnuTools_WhatsNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTools_WhatsNew"}
        Me.mnuTradesDATA = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesDATA"}
        Me.mnuTradesData_ApprovedUnapproved = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ApprovedUnapproved"}
        Me.mnuTradesData_BSECash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_BSECash"}
        Me.mnuTradesData_BSEFno = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_BSEFno"}
        Me.mnuTradesData_ExchangeWisePayInOut = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ExchangeWisePayInOut"}
        Me.mnuTradesData_ExchangeWisePayInOut_CashSegment = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ExchangeWisePayInOut_CashSegment"}
        Me.mnuTradesData_ExchangeWisePayInOut_DerivativeSegment = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ExchangeWisePayInOut_DerivativeSegment"}
        Me.mnuTradesData_MCXSXCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_MCXSXCash"}
        Me.mnuTradesData_MCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_MCXSXFNO"}
        Me.mnuTradesData_NSECash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_NSECash"}
        Me.mnuTradesData_NSEFno = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_NSEFno"}
        Me.mnuTradesData_Position = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_Position"}
        Me.mnuTradesData_Position_ClientWisePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_Position_ClientWisePosnLimit"}
        Me.mnuTradesData_Position_MarketWidePosnLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_Position_MarketWidePosnLimit"}
        Me.mnuTradesData_Position_TradingMemberLimit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_Position_TradingMemberLimit"}
        Me.mnuTradesData_RCMTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades"}
        Me.mnuTradesData_RCMTrades_CANFTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_CANFTrades"}
        Me.mnuTradesData_RCMTrades_CanTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_CanTrades"}
        Me.mnuTradesData_RCMTrades_GiveUpApp = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_GiveUpApp"}
        Me.mnuTradesData_RCMTrades_GiveUpRej = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_GiveUpRej"}
        Me.mnuTradesData_RCMTrades_MODFTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_MODFTrades"}
        Me.mnuTradesData_RCMTrades_ModTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_ModTrades"}
        Me.mnuTradesData_RCMTrades_REJFTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_REJFTrades"}
        Me.mnuTradesData_RCMTrades_REJTrades = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_RCMTrades_REJTrades"}
        Me.mnuTradesData_ScripWiseData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData"}
        Me.mnuTradesData_ScripWiseData_ALLCLIntraQtyCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_ALLCLIntraQtyCash"}
        Me.mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO"}
        Me.mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXCash = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXCash"}
        Me.mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXFNO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXFNO"}
        Me.mnuTradesData_ScripWiseData_CombinedScripWiseCashQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_CombinedScripWiseCashQty"}
        Me.mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXCashQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXCashQty"}
        Me.mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXFNOQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXFNOQty"}
        Me.mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty"}
        Me.mnuTradesData_ScripWiseData_FNOScripwiseData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_FNOScripwiseData"}
        Me.mnuTradesData_ScripWiseData_FNOScripWiseMktPosn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_FNOScripWiseMktPosn"}
        Me.mnuTradesData_ScripWiseData_ScripAnalysis = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_ScripWiseData_ScripAnalysis"}
        Me.mnuTradesData_SLBM = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_SLBM"}
        Me.mnuTradesData_TradesWTPanNo = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TradesWTPanNo"}
        Me.mnuTradesData_TradingMemberData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TradingMemberData"}
        Me.mnuTradesData_TradingMemberData_TradingMemberI = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TradingMemberData_TradingMemberI"}
        Me.mnuTradesData_TradingMemberData_TradingMemberII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TradingMemberData_TradingMemberII"}
        Me.mnuTradesData_TradingMemberData_TradingMemberIII = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TradingMemberData_TradingMemberIII"}
        Me.mnuTradesData_TurnoverData = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData"}
        Me.mnuTradesData_TurnoverData_BranchwiseTurnOver = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_BranchwiseTurnOver"}
        Me.mnuTradesData_TurnoverData_BranchWiseTurnOverNew = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_BranchWiseTurnOverNew"}
        Me.mnuTradesData_TurnoverData_MCXSXCashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_MCXSXCashTO"}
        Me.mnuTradesData_TurnoverData_MCXSXFNOTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_MCXSXFNOTO"}
        Me.mnuTradesData_TurnoverData_New = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_New"}
        Me.mnuTradesData_TurnoverData_OverallCashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_OverallCashTO"}
        Me.mnuTradesData_TurnoverData_ScripWiseCombinedTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_ScripWiseCombinedTO"}
        Me.mnuTradesData_TurnoverData_TBSECashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_TBSECashTO"}
        Me.mnuTradesData_TurnoverData_TBSEFNOTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_TBSEFNOTO"}
        Me.mnuTradesData_TurnoverData_TNSECashTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_TNSECashTO"}
        Me.mnuTradesData_TurnoverData_TNSEFNOTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_TNSEFNOTO"}
        Me.mnuTradesData_TurnoverData_TTO = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuTradesData_TurnoverData_TTO"}
        Me.mnuUtilities = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities"}
        Me.mnuUtilities_AssetReg = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_AssetReg"}
        Me.mnuUtilities_AssetReg_AssetRegEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_AssetReg_AssetRegEntry"}
        Me.mnuUtilities_AssetReg_AssetRegVerifn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_AssetReg_AssetRegVerifn"}
        Me.mnuUtilities_AssetReg_RptAssetReg = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_AssetReg_RptAssetReg"}
        Me.mnuUtilities_Circular = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Circular"}
        Me.mnuUtilities_CMS = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_CMS"}
        Me.mnuUtilities_CMS_CMSEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_CMS_CMSEntry"}
        Me.mnuUtilities_CMS_CMSVerifn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_CMS_CMSVerifn"}
        Me.mnuUtilities_CMS_RptCMS = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_CMS_RptCMS"}
        Me.mnuUtilities_Journal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Journal"}
        Me.mnuUtilities_Journal_JournalEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Journal_JournalEntry"}
        Me.mnuUtilities_Journal_JournalVerifn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Journal_JournalVerifn"}
        Me.mnuUtilities_Journal_RptJournal = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Journal_RptJournal"}
        Me.mnuUtilities_JV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_JV"}
        Me.mnuUtilities_JV_Entry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_JV_Entry"}
        Me.mnuUtilities_JV_RptJV = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_JV_RptJV"}
        Me.mnuUtilities_JV_Verifn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_JV_Verifn"}
        Me.mnuUtilities_Limit = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Limit"}
        Me.mnuUtilities_Mail = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Mail"}
        Me.mnuUtilities_Payment = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Payment"}
        Me.mnuUtilities_Payment_ChqCreatn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Payment_ChqCreatn"}
        Me.mnuUtilities_Payment_ReqEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Payment_ReqEntry"}
        Me.mnuUtilities_Payment_ReqVerificatn = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Payment_ReqVerificatn"}
        Me.mnuUtilities_Payment_RptPayment = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Payment_RptPayment"}
        Me.mnuUtilities_Voucher = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Voucher"}
        Me.mnuUtilities_Voucher_RptVchr = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Voucher_RptVchr"}
        Me.mnuUtilities_Voucher_VoucherCheck = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Voucher_VoucherCheck"}
        Me.mnuUtilities_Voucher_VoucherEntry = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuUtilities_Voucher_VoucherEntry"}
        Me.mnuWindows = New System.Windows.Forms.ToolStripMenuItem With {.Name = "mnuWindows"}
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "NewToolStripMenuItem"}
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "OpenToolStripMenuItem"}
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "OptionsToolStripMenuItem"}
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "PasteToolStripMenuItem"}
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "PrintPreviewToolStripMenuItem"}
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "PrintToolStripMenuItem"}
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "RedoToolStripMenuItem"}
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "SaveAsToolStripMenuItem"}
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "SaveToolStripMenuItem"}
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "SearchToolStripMenuItem"}
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "SelectAllToolStripMenuItem"}
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "ToolsToolStripMenuItem"}
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Name = "UndoToolStripMenuItem"}
    End Sub

    ''' <summary>Items the AssignNewTags table leaves out go under the item their name starts with.</summary>
    Private Sub PlaceUnlistedMenuItems()
        mnuCLPosition.DropDownItems.Add(mnuCLPosition_WELTALIO_MarginCollateralSummaryReport) : mnuCLPosition_WELTALIO_MarginCollateralSummaryReport.Text = "Margin & Collateral Summary Report"
        mnuCommodity_CombineReport.DropDownItems.Add(mnuCommodity_CombineReport_Galroria_CommRMSReport) : mnuCommodity_CombineReport_Galroria_CommRMSReport.Text = "Galroria CommRMSReport"
        mnuCommodity_DGCX.DropDownItems.Add(mnuCommodity_DGCX_MeltelorRMSReport) : mnuCommodity_DGCX_MeltelorRMSReport.Text = "MeltelorRMSReport"
        mnuCustomer.DropDownItems.Add(mnuCustomer_DorlalixDueReport) : mnuCustomer_DorlalixDueReport.Text = "DorlalixDueReport"
        mnuMain.DropDownItems.Add(mnuMain_ReconnectToRiskPertServer) : mnuMain_ReconnectToRiskPertServer.Text = "ReconnectToRiskPertServer"
        mnuMarginReports.DropDownItems.Add(mnuMarginReports_VENNEWMARGINSHORTFALL) : mnuMarginReports_VENNEWMARGINSHORTFALL.Text = "Dorlalix Margin ShortFall New Report"
        mnuMyReports.DropDownItems.Add(mnuMyReports_WELTALIO_CASHNONCASH) : mnuMyReports_WELTALIO_CASHNONCASH.Text = "CASH -NON CASH REPORT"
    End Sub

End Class
End Namespace
