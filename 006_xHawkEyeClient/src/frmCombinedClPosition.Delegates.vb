' Declares, inside the partial form class, delegate types that fix call signatures: most take one
' ArrayList, a few take one DataTable, three take nothing, one takes a message string and one
' takes a menu item plus a string. Being nested in the form, they are visible to all of its
' partial parts. An instance bound with AddressOf to a method of matching shape can be passed to
' the form's Invoke or BeginInvoke, which runs that method on the thread that created the form's
' controls. No state is shared and no call order is set up here; the types only define parameter
' lists.
Imports xHawkEyeClient.PointerClass
Imports DevExpress.XtraEditors
Imports System.Math

Namespace xHawkEyeClient
Partial Public Class frmCombinedClPosition
    Inherits System.Windows.Forms.Form

#Region "DELEGATES"
    ''' <summary>
    ''' An ArrayList holds Object elements, so a method bound to this or any sibling ArrayList
    ''' delegate must cast each element itself. The signature alone does not fix what the list
    ''' contains.
    ''' </summary>
    Private Delegate Sub dg_PopulateCrossTradesData(ByVal alData As ArrayList)
    ''' <summary>
    ''' This has the same shape as dg_PopulateCrossTradesData, but the two are distinct types. An
    ''' instance of one cannot be stored in a variable of the other, although the same method can be
    ''' bound to either with AddressOf.
    ''' </summary>
    Private Delegate Sub dg_PopulateCrossTradesDetails(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateCurrArbitRageReportI(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateCurrArbitRageReportIDetails(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateCurrBrWiseLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateCurrBrWiseLedBalHistoryDetails(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateCurrBranchSummary(ByVal alBrSummResp As ArrayList)
    Private Delegate Sub dg_PopulateCurrBranchSummaryDetail(ByVal alBrSummResp As ArrayList)
    Private Delegate Sub dg_PopulateCurrCrossSummaryDetails(ByVal alCmbClPosn As ArrayList)
    Private Delegate Sub dg_PopulateCurrCrossTradesData(ByVal alData As ArrayList)
    Private Delegate Sub dg_PopulateCurrSelfTradesData(ByVal alData As ArrayList)
    Private Delegate Sub dg_PopulateDGCXSummary(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateDGCXSummaryDetails(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateFNOM2MSummaryVDetails(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulateFNOScripWiseData(ByVal alMktPosn As ArrayList)
    Private Delegate Sub dg_PopulateFNOScripWiseMktPosn(ByVal alMktPosn As ArrayList)
    Private Delegate Sub dg_PopulateFNOScripWiseMktPosnDetails(ByVal alMktPosn As ArrayList)
    Private Delegate Sub dg_PopulateFNOScripWisePosnDetails(ByVal alMktPosn As ArrayList)
    ''' <summary>
    ''' This takes a DataTable rather than an ArrayList, so a bound method can read rows and typed
    ''' columns directly. dg_PopulateParamRequest and dg_PopulateScripProdet share this shape.
    ''' </summary>
    Private Delegate Sub dg_PopulateFileUploadStatus(ByVal dtNew As DataTable)
    ''' <summary>
    ''' This is declared Public, so code outside the form can name the type and build an instance of
    ''' it. Most siblings are Private and can only be named inside the class.
    ''' </summary>
    Public Delegate Sub dg_PopulateFiledetail(ByVal alTradesResp As ArrayList)
    Private Delegate Sub dg_PopulateGetBSEGroupNames(ByVal alBGrpNames As ArrayList)
    Private Delegate Sub dg_PopulateGetCurrLedBalHistoryDates(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateGetLedBalHistoryDates(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateGetMCXCurrLedBalHistoryDates(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateGetMCXLedBalHistoryDates(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateGetNCDEXLedBalHistoryDates(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateGetNSEASMGSMGroupNames(ByVal alBGrpNames As ArrayList)
    ''' <summary>
    ''' Only the count and types of parameters decide which methods can bind here. A name such as
    ''' stBGrpSegNames plays no part, so a method whose ArrayList parameter has a different name
    ''' still matches.
    ''' </summary>
    Private Delegate Sub dg_PopulateGetSegmentASMGSMReport(ByVal stBGrpSegNames As ArrayList)
    Private Delegate Sub dg_PopulateGrpWiseArbitRageReport3(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateGrpWiseArbitRageReport3Details(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateIlliquidScripsummary(ByVal alPosnData As ArrayList)
    Private Delegate Sub dg_PopulateIlliquidScripsummaryDetails(ByVal alClPosn As ArrayList)
    Private Delegate Sub dg_PopulateM2MCurrSummary(ByVal alCurrM2MResp As ArrayList)
    Private Delegate Sub dg_PopulateM2MFnoSummaryV(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateM2MMCXCurrSummary(ByVal alCurrM2MResp As ArrayList)

    Private Delegate Sub dg_PopulateMCXBrWiseLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateMCXBrWiseLedBalHistoryDetails(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrBrWiseLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrBrWiseLedBalHistoryDetails(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateMCXCurrencyM2MSummaryDetails(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulateMCXNCDEXSummary(ByVal alElmeVexSumm As ArrayList)
    Private Delegate Sub dg_PopulateMCXNCDEXSummaryDetails(ByVal alCmbClPosn As ArrayList)
    ''' <summary>
    ''' This single-ArrayList shape repeats across many declarations. Choosing which type to
    ''' instantiate depends only on which variable or parameter will hold it, not on what the list
    ''' carries.
    ''' </summary>
    Private Delegate Sub dg_PopulateElmeVexMarginData(ByVal alMgnData As ArrayList)
    Private Delegate Sub dg_PopulateElmeVexMarginDataDt(ByVal alMgnDataDt As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXBrWiseLedBalHistory(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateNCDEXBrWiseLedBalHistoryDetails(ByVal alClLedBal As ArrayList)
    Private Delegate Sub dg_PopulateNSEASMGSMReport(ByVal alBGrpDt As ArrayList)
    Private Delegate Sub dg_PopulateNSEASMGSMReportDetails(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateNSEBSESummary(ByVal alNSEMCX As ArrayList)
    Private Delegate Sub dg_PopulateNSEBSESummaryDetails(ByVal alNSEMCXSummaryDetails As ArrayList)
    Private Delegate Sub dg_PopulateNSECurrencyM2MSummaryDetails(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulateNSEMCXSUmmary(ByVal alNSEMCX As ArrayList)
    Private Delegate Sub dg_PopulateNSEMCXSummaryDetails(ByVal alNSEMCXSummaryDetails As ArrayList)
    Private Delegate Sub dg_PopulateNseBseCommSummary(ByVal alElmeVexSumm As ArrayList)
    Private Delegate Sub dg_PopulateNseBseCommSummaryDetails(ByVal alCmbClPosn As ArrayList)
    Private Delegate Sub dg_PopulateParamRequest(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePhysicalDelivery(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulatePhysicalDeliveryDetails(ByVal alFNOSumm As ArrayList)

    Private Delegate Sub dg_PopulatePledgeReport(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulatePledgeReportI(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulatePledgeReportIDetails(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulatePledgeReportII(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulatePledgeReportIIDetails(ByVal alFNOSumm As ArrayList)

    Private Delegate Sub dg_PopulateSRECommodityMarginSummaryII(ByVal alSRESumm As ArrayList)
    Private Delegate Sub dg_PopulateSRECommodityMarginSummaryIIDetails(ByVal alSRESummDet As ArrayList)
    Private Delegate Sub dg_PopulateScripAnalysisData(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateScripAnalysisDetails(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateScripCashData(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateScripFNOData(ByVal alScripData As ArrayList)
    Private Delegate Sub dg_PopulateScripProdet(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateScripWsieOpenInterest(ByVal alScripWOIntdt As ArrayList)
    Private Delegate Sub dg_PopulateScripWsieOpenInterestDetails(ByVal alSWOIntData As ArrayList)
    Private Delegate Sub dg_PopulateSelfTradesData(ByVal alData As ArrayList)

    ''' <summary>
    ''' There are no parameters, so any data the bound method needs must come from the form's fields
    ''' rather than from the caller.
    ''' </summary>
    Private Delegate Sub dg_RowColourStyleReport()
    ''' <summary>
    ''' This is Public and parameterless, so code outside the form can create an instance without
    ''' supplying any data.
    ''' </summary>
    Public Delegate Sub dg_SendReq4ReportsRefresh()
    Private Delegate Sub dg_ShowDivideDone()
    ''' <summary>
    ''' This is Public with a single String, so a caller can pass a message to a bound method
    ''' through Invoke. The string arrives exactly as the caller passed it.
    ''' </summary>
    Public Delegate Sub dg_ShowErrMsg(ByVal sErrMsg As String)
    ''' <summary>
    ''' ToolStripItem is the common base of menu items, buttons and other ToolStrip entries, so this
    ''' one signature accepts any of them. The RightsAssigned string is handed to the bound method
    ''' alongside the item.
    ''' </summary>
    Private Delegate Sub dggetSubMenus(ByVal oMenu As System.Windows.Forms.ToolStripItem, ByVal RightsAssigned As String)

#End Region

End Class
End Namespace
