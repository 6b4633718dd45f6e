' Holds module-level references to the client's commodity, currency and related report windows,
' one field per report. The fields use three form types: frmRMSReports, frmDevXReport, and
' frmDevxReportsNew from xHawkeyeClientUtil. Nothing is assigned here, so each field is Nothing
' until set.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures
Imports UTIL

Namespace xHawkEyeClient
Partial Module mdlRes_ClientCommon


    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can bind to the form's events. Because a
    ''' Module's members are shared, each field points to at most one window of its report for the
    ''' whole client at a time.
    ''' </summary>
    Public WithEvents ofrmCurrClPosnBODTM As frmRMSReports
    Public WithEvents ofrmBSESXLatestSpan As frmRMSReports


    Public WithEvents ofrmMCXLatestSPAN As frmRMSReports

    Public WithEvents ofrmMCXMarginShortfall As frmRMSReports
    Public WithEvents ofrmMCXCurrencyLatestSpan As frmRMSReports

    Public WithEvents ofrmCombinedClientPosition As frmRMSReports
    Public WithEvents ofrmMINEZOCommodityMarginReport As frmRMSReports

    Public WithEvents ofrmComClPosnBODTM As frmRMSReports
    Public WithEvents ofrmGlobeCommodityM2MReport As frmRMSReports
    Public WithEvents ofrmCommodityTMReport As frmRMSReports
    Public WithEvents ofrmCommClientWisePosnLimit As frmRMSReports
    Public WithEvents ofrmContractWisePosnLimit As frmRMSReports
    Public WithEvents ofrmMemberWisePosnLimit As frmRMSReports

    Public WithEvents ofrmDeliveryIntentionList As frmRMSReports '//NCDEX
    Public WithEvents ofrmNCDEXLatestSPAN As frmRMSReports

    ''' <summary>
    ''' These two fields use the frmDevxReportsNew type rather than frmRMSReports, so code using
    ''' them must go through that type's members.
    ''' </summary>
    Public WithEvents ofrmNCDEXLatestSPANnew As xHawkeyeClientUtil.frmDevxReportsNew
    Public WithEvents ofrmMCXLatestSPANnew As xHawkeyeClientUtil.frmDevxReportsNew

    Public WithEvents ofrmNCDEXMarginShortfall As frmRMSReports


    Public WithEvents ofrmCONCommodityMarginSummary As frmRMSReports


    Public WithEvents ofrmCommodityClientBackOffDetails As frmRMSReports

    ''' <summary>
    ''' From here to the end, the fields are typed frmDevXReport.
    ''' </summary>
    Public WithEvents ofrmCommModifiedMCXTrades As frmDevXReport
    Public WithEvents ofrmCommModifiedNCDEXTrades As frmDevXReport
    Public WithEvents ofrmRiskReport As frmDevXReport
    Public WithEvents oFrmCommodityCombinedM2M As frmDevXReport
    Public WithEvents ofrmFNOM2MSummaryNew As frmDevXReport
    Public WithEvents ofrmCommodityRiskReport As frmDevXReport
    Public WithEvents ofrmAllCommodityRiskReport As frmDevXReport
    Public WithEvents ofrmGlobeM2MReportNew As frmDevXReport
    Public WithEvents ofrmCurrencyM2MReportNew As frmDevXReport
    Public WithEvents ofrmCommodityM2MReportNew As frmDevXReport
    Public WithEvents ofrmCurrModifiedNSESXTrades As frmDevXReport

    Public WithEvents ofrmCurrModifiedMCXSXTrades As frmDevXReport
    Public WithEvents ofrmMobileFistLogs As frmDevXReport

End Module
End Namespace
