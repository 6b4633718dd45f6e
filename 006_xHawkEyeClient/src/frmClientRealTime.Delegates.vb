' Declares the delegate types nested in the frmClientRealTime form, giving the class fixed
' signatures to bind its methods to with AddressOf. Most are Subs taking a single ArrayList,
' fourteen take no arguments, and three take other types: a SingleTradeResponse, a ToolStripItem
' with a String, or a String alone. Every one is a Sub, so none returns a value, and any result
' has to travel through the argument objects or through state the bound method can reach. What
' each delegate does is decided entirely by the method bound to it.
Imports xHawkEyeClient.xHawkEyeWebRefObjs
Imports System.Math
Imports xHawkEyeClient.WCF_Demo
Imports xHawkEyeStructures


Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each delegate type is distinct even when signatures match, so a dgPopulateSummaryReport
    ''' instance cannot be assigned to a dgPopulateSummaryReportPer variable, although one method
    ''' taking a single ArrayList can be bound to either type.
    ''' </summary>
    Private Delegate Sub dgPopulateSummaryReport(ByVal alSmryRpt As ArrayList)
    Private Delegate Sub dgPopulateSummaryReportPer(ByVal alSmryRpt As ArrayList)
    ''' <summary>
    ''' The ArrayList is passed ByVal, which copies only the reference, so a bound method that adds,
    ''' removes or reorders items changes the very list the caller holds. ArrayList instance members
    ''' are not synchronized, so the caller and the handler touching the list on different threads
    ''' at once would race.
    ''' </summary>
    Private Delegate Sub dgPopulateTMCommTO(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dgPopulateTMCurrTO(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dgPopulateTMTO(ByVal alCNDTResp As ArrayList)
    ''' <summary>
    ''' ArrayList stores its elements as Object, so a handler must cast each element to its concrete
    ''' type, and a wrong cast throws InvalidCastException at run time rather than failing at
    ''' compile time.
    ''' </summary>
    Private Delegate Sub dgPopulateTotalTurnOver(ByVal alTTOResp As ArrayList)

    Private Delegate Sub dgPopulateTradeBseCash(ByVal alTCResp As ArrayList)
    Private Delegate Sub dgPopulateTradesWTPANNo(ByVal alTWPNResp As ArrayList)

    ''' <summary>
    ''' If Nothing is passed as the ArrayList, the delegate call itself still succeeds; any failure
    ''' comes from the bound method when it first touches the list.
    ''' </summary>
    Private Delegate Sub dgUpdateRealTimeClient(ByVal alUpdateRealTimeClntRes As ArrayList)

    ''' <summary>
    ''' Unlike its neighbours, this signature carries one strongly typed SingleTradeResponse from
    ''' mdlStructures, so a wrong argument is caught at compile time on a direct call, but only at
    ''' run time when passed through the Object array of Control.Invoke.
    ''' </summary>
    Private Delegate Sub dgUpdateTrades(ByVal oSingleTrade As mdlStructures.SingleTradeResponse)

    Private Delegate Sub dg_ClientData(ByVal alClientData As ArrayList)

    ''' <summary>
    ''' A parameterless delegate like this matches any Sub with no arguments; if it is passed to
    ''' Control.Invoke with a non-empty argument array, the parameter count mismatch is raised at
    ''' run time.
    ''' </summary>
    Private Delegate Sub dg_PerformRetriveData()

    ''' <summary>
    ''' When one of these single-ArrayList types goes through Control.Invoke(method, args), passing
    ''' the list on its own works because an ArrayList is not an Object array, so the ParamArray
    ''' wraps it as the one expected argument.
    ''' </summary>
    Private Delegate Sub dg_PopulateALMBODMarginReport(ByVal alFNOData As ArrayList)
    Private Delegate Sub dg_PopulateALMCashFNOReport(ByVal alFNOData As ArrayList)
    Private Delegate Sub dg_PopulateALMConsolidateReport(ByVal alConData As ArrayList)

    Private Delegate Sub dg_PopulateALMFNOReport(ByVal alFNOData As ArrayList)
    Private Delegate Sub dg_PopulateALMFNOShoratgeReport(ByVal alFNOData As ArrayList)
    Private Delegate Sub dg_PopulateALMm2mReport(ByVal alM2MData As ArrayList)
    Private Delegate Sub dg_PopulateAllCashQty(ByVal allCashQtyRes As ArrayList)

    Private Delegate Sub dg_PopulateArbitRageReport4(ByVal alScripData As ArrayList)

    Private Delegate Sub dg_PopulateArbitRageReport5(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateArbitrageAllSegmentPosn(ByVal alARCFData As ArrayList)
    Private Delegate Sub dg_PopulateArbitrageCashFNOPosition(ByVal alARCFData As ArrayList)

    Private Delegate Sub dg_PopulateArbitrageReport2(ByVal alARCFData As ArrayList)
    ''' <summary>
    ''' Parameter names such as alCombinedData or alPosnData play no part in binding; only the count
    ''' and types of the target method's parameters must match.
    ''' </summary>
    Private Delegate Sub dg_PopulateEVNOBEXCombinedData(ByVal alCombinedData As ArrayList)
    Private Delegate Sub dg_PopulateBanScripsummary(ByVal alPosnData As ArrayList)
    Private Delegate Sub dg_PopulateBrObligationUni(ByVal alBrObligationRes As ArrayList)

    Private Delegate Sub dg_PopulateBranchObligation(ByVal alObligationData As ArrayList)

    Private Delegate Sub dg_PopulateBranchWiseTO(ByVal alGrpDt As ArrayList)

    Private Delegate Sub dg_PopulateCONConsolidateReport(ByVal alConData As ArrayList)

    Private Delegate Sub dg_PopulateCONFNOReport(ByVal alFNOData As ArrayList)

    Private Delegate Sub dg_PopulateCONOverAllCashSummary(ByVal alCONSumm As ArrayList)
    Private Delegate Sub dg_PopulateCRTIntraSegmentWise(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateCUAllClientBODPosn(ByVal alCUclBODPosn As ArrayList)
    Private Delegate Sub dg_PopulateCUCLWiseTerminal(ByVal alCUCLTermTResp As ArrayList)

    Private Delegate Sub dg_PopulateCUClWiseCurrTrades(ByVal alTradesResp As ArrayList)
    Private Delegate Sub dg_PopulateCUClientPosnWithBOD(ByVal alCUclPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateCUTerminalWiseSummary(ByVal alCNDTResp As ArrayList)

    Private Delegate Sub dg_PopulateCUallTrades(ByVal alTCResp As ArrayList)

    Private Delegate Sub dg_PopulateCashCollateralReport(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateClIntraDealer(ByVal alClIntTerminalRes As ArrayList)
    Private Delegate Sub dg_PopulateClIntraFNODealer(ByVal alClIntraTermRes As ArrayList)
    Private Delegate Sub dg_PopulateClWisePL(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateClientLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionFNO(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionIntra(ByVal alClPosnInt As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionIntraCash(ByVal alClPosnInt As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionIntraFNO(ByVal alClPosnInt As ArrayList)

    Private Delegate Sub dg_PopulateClientPosnHistory(ByVal alClData As ArrayList)

    Private Delegate Sub dg_PopulateClientWisePosnLimitLimit(ByVal alTMLimitData As ArrayList)
    Private Delegate Sub dg_PopulateClientWiseScripMgn(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateCombinedCashQtyDetails(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateCombinedConsolidateReport(ByVal alConData As ArrayList)
    Private Delegate Sub dg_PopulateCommClIntraDealer(ByVal alClIntTerminalRes As ArrayList)

    Private Delegate Sub dg_PopulateConsortiumDetailReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateCurrClientLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateDGCXSummary(ByVal alMCXSumm As ArrayList)

    Private Delegate Sub dg_PopulateDealerwiseClCombined(ByVal alMCXClPosn As ArrayList)
    Private Delegate Sub dg_PopulateFNOCollateralReport(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateFNOM2MSummaryIII(ByVal alFNOM2MIIIResp As ArrayList)
    Private Delegate Sub dg_PopulateFamRepClientPosn(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateFamRepIntraClPosn(ByVal alRealTimeClientRes As ArrayList)


    ''' <summary>
    ''' These date-list delegates share one signature, so a single handler could serve them all, yet
    ''' each delegate type still has to be constructed separately.
    ''' </summary>
    Private Delegate Sub dg_PopulateGetClPosnHistoryDates(ByVal alDatadt As ArrayList)

    Private Delegate Sub dg_PopulateGetMCXClPosnHistoryDates(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateGetMCXCurrClPosnHistoryDates(ByVal alDatadt As ArrayList)

    Private Delegate Sub dg_PopulateGetNCDEXClPosnHistoryDates(ByVal alDatadt As ArrayList)

    Private Delegate Sub dg_PopulateGetNseCurrClPosnHistoryDates(ByVal alDatadt As ArrayList)

    Private Delegate Sub dg_PopulateGlobeClLedgerSummary(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeClWiseOblDetails(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeCombinedSummary(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeCurrencyM2MSummary(ByVal alCurrM2MData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeExchDebitChkReport(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeM2MReport(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeStockPayoutReport(ByVal alStockData As ArrayList)

    Private Delegate Sub dg_PopulateGroupWiseTO(ByVal alGrpDt As ArrayList)
    Private Delegate Sub dg_PopulateIlliquidScrips(ByVal alIllScrips As ArrayList)
    Private Delegate Sub dg_PopulateIlliquidScripsTrades(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateKNAM2MSummaryReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateKNAMCXSummary(ByVal oMINEZOSumm As ArrayList)
    Private Delegate Sub dg_PopulateKYNFNOM2MSummary(ByVal alFNOM2M As ArrayList)

    Private Delegate Sub dg_PopulateLatSPAN(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateMCXAllTrades(ByVal alMCXTradesRes As ArrayList)
    Private Delegate Sub dg_PopulateMCXCLWiseTerminal(ByVal alClTermData As ArrayList)

    Private Delegate Sub dg_PopulateMCXClWiseTrades(ByVal alMCXTradesResp As ArrayList)

    Private Delegate Sub dg_PopulateMCXClientLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateMCXClientPosnHistory(ByVal alClData As ArrayList)
    Private Delegate Sub dg_PopulateMCXCommodityAllClientPosnBOD(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dg_PopulateMCXCommodityClientPosnBOD(ByVal alMCXClPosn As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrAllTrades(ByVal alMCXTradesRes As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrencyAllClientPosnBOD(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrencyClientPosnBOD(ByVal alMCXClPosn As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrencySummary(ByVal alCurrSumm As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrClientLedBalHistory(ByVal alClLedBal As ArrayList)

    Private Delegate Sub dg_PopulateMCXCurrClientPosnHistory(ByVal alClData As ArrayList)
    Private Delegate Sub dg_PopulateMCXSummary(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateMCXTerminalWiseSummary(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateMTMFNOSUMMARY(ByVal alFNOM2MIIIResp As ArrayList)
    Private Delegate Sub dg_PopulateMarketWidePosnLimit(ByVal alPosnData As ArrayList)

    Private Delegate Sub dg_PopulateMgnHistory(ByVal alHistory As ArrayList)
    Private Delegate Sub dg_PopulateElmeVexCommoditySummary(ByVal alElmeVexSumm As ArrayList)
    Private Delegate Sub dg_PopulateElmeVexCommoditySummaryII(ByVal alElmeVexSumm As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXAllClientPosnBOD(ByVal alNCDEXPosnBod As ArrayList)

    Private Delegate Sub dg_PopulateNCDEXAllTrades(ByVal alNCDEXAllTrades As ArrayList)

    Private Delegate Sub dg_PopulateNCDEXClWiseTerminal(ByVal alNCDEXTermData As ArrayList)

    Private Delegate Sub dg_PopulateNCDEXClWiseTrades(ByVal alNCDEXTradesResp As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXClientLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXClientPosnBOD(ByVal alNCDEXClPosnBod As ArrayList)

    Private Delegate Sub dg_PopulateNCDEXClientPosnHistory(ByVal alClData As ArrayList)

    Private Delegate Sub dg_PopulateNCDEXSummary(ByVal alNCDEXSumm As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXTerminalSummary(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateNSECurrencySummary(ByVal alCurrSumm As ArrayList)
    Private Delegate Sub dg_PopulateNakedSellReport(ByVal alSRepDt As ArrayList)

    Private Delegate Sub dg_PopulateNseCurrClientPosnHistory(ByVal alClData As ArrayList)
    Private Delegate Sub dg_PopulateOpenInterest(ByVal alOIDataResp As ArrayList)


    Private Delegate Sub dg_PopulateOptionPremium(ByVal alOptionData As ArrayList)
    Private Delegate Sub dg_PopulateSHISummaryReport(ByVal alSummData As ArrayList)

    Private Delegate Sub dg_PopulateScripWiseCombTOData(ByVal alCQResp As ArrayList)
    Private Delegate Sub dg_PopulateScripWiseFNoQty(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateAlvomexFNOM2MSummaryIII(ByVal alFNOM2MIIIResp As ArrayList)
    Private Delegate Sub dg_PopulateTMReport(ByVal alSummData As ArrayList)

    Private Delegate Sub dg_PopulateTerminal(ByVal alCNDTResp As ArrayList)

    Private Delegate Sub dg_PopulateTerminalSummary(ByVal alClIntTerminalRes As ArrayList)

    Private Delegate Sub dg_PopulateTradesDifference(ByVal alTrdDiffResp As ArrayList)
    Private Delegate Sub dg_PopulateTradingMemberLimit(ByVal alTMLimitData As ArrayList)
    Private Delegate Sub dg_PopulateTradingmemberIData(ByVal alPosnData As ArrayList)
    Private Delegate Sub dg_PopulateTradingmemberIIData(ByVal alPosnData As ArrayList)
    Private Delegate Sub dg_PopulateTradingmemberIIIData(ByVal alPosnData As ArrayList)

    Private Delegate Sub dg_PopulateTurnOverData(ByVal alCQResp As ArrayList)
    Private Delegate Sub dg_PopulateDorlalixFNOM2MSummary(ByVal alFNOM2M As ArrayList)
    Private Delegate Sub dg_PopulateDorlalixSummary(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateXM2MReport(ByVal alTCResp As ArrayList)
    ''' <summary>
    ''' A run of nine parameterless types starts here; calling Invoke on the delegate itself runs
    ''' the bound method synchronously on the caller's thread, so reaching the form's UI thread
    ''' needs Control.Invoke or BeginInvoke instead.
    ''' </summary>
    Private Delegate Sub dg_RefreshGlobeM2MReport()
    Private Delegate Sub dg_RetriveData()
    Private Delegate Sub dg_ShowAllCheckChanged()
    Private Delegate Sub dg_ShowDivideDone()
    Private Delegate Sub dg_UpdateTitlePopulateDone()
    Private Delegate Sub dg_UpdateTitlePopulateDoneTimer()
    Private Delegate Sub dg_UpdateTitlePopulatingData()
    Private Delegate Sub dg_UpdateTitleStartRequest()
    Private Delegate Sub dg_UpdateTree()
    ''' <summary>
    ''' Both parameters are reference types passed ByVal, so the bound method can change properties
    ''' of the given ToolStripItem but cannot replace the item or the string the caller holds.
    ''' </summary>
    Private Delegate Sub dggetSubMenus(ByVal oMenu As ToolStripItem, ByVal RightsAssigned As String)
    ''' <summary>
    ''' Public delegates are visible outside the form as frmClientRealTime.dg_SendReq4ReportsRefresh
    ''' and so on, so other classes can declare variables of these types and bind their own methods,
    ''' while the Private types can be named only inside this class and its nested types.
    ''' </summary>
    Public Delegate Sub dg_SendReq4ReportsRefresh()
    Public Delegate Sub dg_SendReq4ShowAll()
    Public Delegate Sub dg_SendRequest4MyReports()
    ''' <summary>
    ''' dg_ShowErrMsg is the only public type that carries text; its handler receives the string
    ''' exactly as given, including Nothing or an empty string, and has to cope with those itself.
    ''' </summary>
    Public Delegate Sub dg_ShowErrMsg(ByVal sErrMsg As String)
    ''' <summary>
    ''' Declared between Public types, this one is still Private, because accessibility comes from
    ''' each declaration's own modifier and not from its position.
    ''' </summary>
    Private Delegate Sub dg_PopulateFirstTradeDetails(ByVal alFirsttrdData As ArrayList)

    ''' <summary>
    ''' dg_PopulateFiledetail and dg_PopulateLastTradeTime have the same single-ArrayList shape as
    ''' the private types, but being Public they can be constructed and invoked by code outside the
    ''' form.
    ''' </summary>
    Public Delegate Sub dg_PopulateFiledetail(ByVal alTradesResp As ArrayList)
    Public Delegate Sub dg_PopulateLastTradeTime(ByVal alTradesResp As ArrayList)
    ''' <summary>
    ''' dg_PopulateLedBal takes no arguments, so it carries no data; whatever its handler needs must
    ''' already be reachable from the bound method when it runs.
    ''' </summary>
    Public Delegate Sub dg_PopulateLedBal()
    ''' <summary>
    ''' Visual Basic is case-insensitive and binding ignores parameter names, so the capitalised
    ''' AlArRepData makes no difference; any Sub taking one ArrayList can be bound here.
    ''' </summary>
    Private Delegate Sub dg_PopulateDealerNetPosnData(ByVal AlArRepData As ArrayList)
End Class
End Namespace
