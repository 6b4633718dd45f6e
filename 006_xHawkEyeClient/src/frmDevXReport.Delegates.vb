' Declares the delegate types the report form uses to hand report data to its population, refresh
' and messaging routines, and holds no logic of its own. Each delegate is a Sub that takes one
' payload: an ArrayList of response records, a DataTable, a typed array of margin-shortfall
' records, a String, or nothing at all. Because the class is partial, these declarations merge
' with the form's other parts into one type, and the Inherits clause here must agree with any base
' class those parts name. The declarations only fix signatures; which method an instance runs is
' set when the instance is made with AddressOf.
#Region " Namespace Imports "

Imports xHawkEyeStructures
Imports ClientServer
Imports xMail
Imports UTIL
Imports System
Imports System.Net.Sockets
Imports System.net
Imports System.String
Imports System.io
Imports Microsoft.VisualBasic
Imports xHawkeyeClientUtil
Imports DevExpress.XtraBars
Imports xCommonStruct



#End Region

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Global Variables"
#Region "Data Related Variables"

#End Region

#Region "Variables for Reports"

#Region "Reports"


#End Region
#End Region

#Region "GUI Related Variables"

#Region "Grid Related Variables"

#End Region

#End Region

#End Region

#Region "Events and Delegates"

    ''' <summary>
    ''' The ArrayList-based delegates carry untyped elements, so the target has to cast each element
    ''' to the record type it expects, and a wrong element type fails only at run time, not at
    ''' compile time.
    ''' </summary>
    Private Delegate Sub dg_PopulateScripConcentration(ByVal alScripConcentrateReport As ArrayList)
    Private Delegate Sub dg_PopulateNCMBClPositionwithBOD(ByVal alSPOTClPosn As ArrayList)
    Private Delegate Sub dg_populateCurrencyCombinedReport(ByVal alCashData As ArrayList)
    Delegate Sub dg_UCXPopulateFiledetail(ByVal alTradesResp As ArrayList)
    Private Delegate Sub dg_PopulateUCXClPosnBODData(ByVal alClPosnRes As ArrayList)
#End Region

#Region "Delegate Declarations"

    ''' <summary>
    ''' These four share one DataTable signature but are distinct delegate types, so an instance of
    ''' one cannot be assigned to a variable of another, though one method can still be wrapped by
    ''' any of them through AddressOf.
    ''' </summary>
    Private Delegate Sub dg_PopulateReport1(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateReport2(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateReport7(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateReport5(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Public and parameterless, so code outside the form can name this type, and its target
    ''' receives no input and must draw anything it needs from state it can reach itself.
    ''' </summary>
    Public Delegate Sub dg_SendReq4ReportsRefresh()

    Private Delegate Sub dg_PopulateMCXClPosnHistoryData(ByVal alMCXDt As ArrayList)
    Private Delegate Sub dg_PopulateMCXM2MComSummary(ByVal alCommM2MResp As ArrayList)
    Private Delegate Sub dg_PopulateMCXRCMTrades(ByVal alRCMTrds As ArrayList)
    Private Delegate Sub dg_PopulateMCXSXClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateMCXSXRCMTrades(ByVal alRCMTrds As ArrayList)
    Private Delegate Sub dg_PopulateMTFLiveDtData(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateMTMReportSummary(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateMappedClientsData(ByVal alMCXData As ArrayList)
    Private Delegate Sub dg_PopulateMappedData(ByVal alCasRep As ArrayList)
    Private Delegate Sub dg_PopulateMarginDifferencereport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateMarginShortFallCurrFO(ByVal oalMarginShortFallCurrFO As ArrayList)
    ''' <summary>
    ''' The only delegate here that takes a typed array instead of an ArrayList, DataTable or
    ''' String, so element types are checked when the instance is built and invoked, and the target
    ''' needs no per-element cast.
    ''' </summary>
    Private Delegate Sub dg_PopulateMarginShortfallData(ByVal alMCXData As mdlStructures.MarginShortFall_Data())
    Private Delegate Sub dg_PopulateMarginShortfallReply(ByVal AlSPANMgnData As ArrayList)
    Private Delegate Sub dg_PopulateMargin_CommData(ByVal oalMargin_Comm As ArrayList)
    Private Delegate Sub dg_PopulateMarketBlockDeals(ByVal alMktBlDeal As ArrayList)
    Private Delegate Sub dg_PopulateMarketBulkDeals(ByVal alMktBDeal As ArrayList)
    Private Delegate Sub dg_PopulateMgnMonitorClientDetails(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateMktWidePosnCurr(ByVal alMKTDt As ArrayList)
    Private Delegate Sub dg_PopulateNBFCRiskReport(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXClPosnHistoryData(ByVal alNCDEXDt As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXM2MComSummary(ByVal alCommM2MResp As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXRCMTrades(ByVal alRCMTrds As ArrayList)
    Private Delegate Sub dg_PopulateNSESXClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateNSESXRCMTrades(ByVal alRCMTrds As ArrayList)
    Private Delegate Sub dg_PopulateNakedShortMCX(ByVal alMCXDt As ArrayList)
    Private Delegate Sub dg_PopulateQuavetixreport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateNewMTMReport(ByVal allCashQtyRes As ArrayList)
    Private Delegate Sub dg_PopulateNseCommClientPositionData(ByVal alClPosnRes As ArrayList)
    ''' <summary>
    ''' ByVal on a reference type such as DataTable or ArrayList passes the reference, not a copy,
    ''' so the target works on the same object the caller holds, and a caller that keeps filling or
    ''' clearing it after the call changes what the target sees.
    ''' </summary>
    Private Delegate Sub dg_PopulateOMMOIClientWise(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateOfflineOrders(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateOmmOITMOIV(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateOnlineMonitor(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateOnlineRiskMonitor(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateOnlineRiskMonitorFamily(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateOpeningBellSummaryNew(ByVal alSMSSumdt As ArrayList)
    Private Delegate Sub dg_PopulateOptionGreeksData(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateOptionMTMReport(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateOptionPremium(ByVal alOptionData As ArrayList)
    Private Delegate Sub dg_PopulatePMLA(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Naming this parameter dt instead of dtNew has no effect on matching: AddressOf binds a
    ''' method by parameter types, not by names.
    ''' </summary>
    Private Delegate Sub dg_PopulatePaytmOnlineRiskReportNew(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulatePeakMarginReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePledgeHistDates(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePledgeHistory(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePledgeReportIV(ByVal alFNOData As ArrayList)
    Private Delegate Sub dg_PopulatePledgeReportV(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePledgeStatus(ByVal alTCResp As ArrayList)
    ''' <summary>
    ''' A caller may legally pass Nothing or an empty list for any reference-typed parameter here,
    ''' since the signature requires no non-empty payload, and such input reaches the target
    ''' unchanged for it to handle.
    ''' </summary>
    Private Delegate Sub dg_PopulateRealTimeRiskReportNew(ByVal alRealTimeRiskdt As ArrayList)
    Private Delegate Sub dg_PopulateRelBOReport(ByVal alHold As ArrayList)
    Private Delegate Sub dg_PopulateRelCOReport(ByVal alHold As ArrayList)
    Private Delegate Sub dg_PopulateRelHoldingReport(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateRelPositionConversionReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateRelianceAnalysisData(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateRelianceAnalysisDetails(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateRelianceClientRefNoReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateRiskManagement(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateRiskMonitoringCommodity(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateRiskMonitoringComparison(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateRiskMonitoringSummary(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateRiskReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateSAgriNonAgriRiskReportData(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateSHIEQRMSReport(ByVal oalShiEq As ArrayList)
    Private Delegate Sub dg_PopulateSPOTClPositionwithBOD(ByVal alSPOTClPosn As ArrayList)
    Private Delegate Sub dg_PopulateSPOTClWiseTrades(ByVal alMCXTradesResp As ArrayList)
    Private Delegate Sub dg_PopulateSPOTClientWiseTerminalSummary(ByVal alClTermData As ArrayList)
    Private Delegate Sub dg_PopulateSPOTLATESTSPAN(ByVal alSPOTLatSPANResp As ArrayList)
    Private Delegate Sub dg_PopulateSPOTSummary(ByVal alICEXSumm As ArrayList)
    Private Delegate Sub dg_PopulateSPOTTerminalSummary(ByVal alClTermData As ArrayList)
    Private Delegate Sub dg_PopulateSecuriryObligation(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateSecurityMargin(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateShortMarginReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateStressPointReport(ByVal alMrgRepI As ArrayList)
    Private Delegate Sub dg_PopulateSurveillanceData(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateAlvomexCombinedM2MReportNew(ByVal alComM2M As ArrayList)
    Private Delegate Sub dg_PopulateAlvomexM2MReportIIINew(ByVal alM2M As ArrayList)
    Private Delegate Sub dg_PopulateTotalSecuritiesNew(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateTradedBanCommReport(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateTradingWithoutMoneyDtData(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateTurnOverNewReport(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulateVarMargin(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateVenClientPosn(ByVal allCashQtyRes As ArrayList)
    Private Delegate Sub dg_PopulateVenCommodityCombinedM2M(ByVal alSummaryData As ArrayList)
    Private Delegate Sub dg_PopulateVenMarginShortFallNew(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulateVenMarginshortfallData(ByVal alMCXData As ArrayList)
    Private Delegate Sub dg_PopulateVenScripConcReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateDorlalixCombinedIIReport(ByVal alCombdt As ArrayList)
    Private Delegate Sub dg_PopulateDorlalixFNOM2MSummaryNew(ByVal alFNOM2M As ArrayList)
    Private Delegate Sub dg_PopulateDorlalixSummaryNew(ByVal alSummData As ArrayList)
    ''' <summary>
    ''' One of only two delegates here that take a String instead of report data, so its target
    ''' receives text rather than records.
    ''' </summary>
    Private Delegate Sub dg_PopulateDorlalixtimer(ByVal str As String)
    Private Delegate Sub dg_PopulateXM2MReportNew(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulatecombinedReport_Escorts(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_Populatereport6(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Its signature is identical to dg_PopulateReport7, yet the two remain separate types and
    ''' cannot stand in for one another without a new AddressOf conversion.
    ''' </summary>
    Private Delegate Sub dg_ProcessReport7Combo(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Public, so code outside the form can build and pass instances of it; its ArrayList payload
    ''' follows the same untyped-element rule as the other list delegates.
    ''' </summary>
    Public Delegate Sub dg_SPOTPopulateFiledetail(ByVal alSPOTFileDetail As ArrayList)
    ''' <summary>
    ''' Private and parameterless, so only this form can create instances, and the target must read
    ''' any checkbox or grid state on its own because none is passed in.
    ''' </summary>
    Private Delegate Sub dg_ShowAllCheckChanged()
    ''' <summary>
    ''' Public with a single String, and Nothing satisfies the signature, so the target decides how
    ''' a missing or empty message is shown or ignored.
    ''' </summary>
    Public Delegate Sub dg_ShowErrMsg(ByVal sErrMsg As String)

#End Region

End Class
End Namespace
