' Keeps module-wide references to report and monitoring form instances, one field per screen, so
' any code in the application can reach the window of a given report through a single shared slot.
' Each field is declared WithEvents, so event handlers in this module can attach through Handles
' clauses, and those handlers follow whichever instance is currently assigned. Every field starts
' as Nothing, so callers must check for Nothing or create an instance before using one.
Namespace xHawkEyeClient
Partial Module mdlRes_ClientCommon


    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches Handles-bound handlers from the
    ''' previous instance and attaches them to the new one. Setting the field to Nothing detaches
    ''' them but does not close the form.
    ''' </summary>
    Public WithEvents oFrmGlobeSMSReport As frmDevXReport
    Public WithEvents oFrmMTMFNOSummary As frmClientRealTime
    ''' <summary>
    ''' These five slots share frmRMSReports, so each report needs its own instance; pointing two
    ''' slots at one object would make both refer to the same window.
    ''' </summary>
    Public WithEvents oFrmNBMgnData As frmRMSReports
    Public WithEvents oFrmNakedShortCash As frmRMSReports
    Public WithEvents oFrmNakedShortFNO As frmRMSReports
    Public WithEvents oFrmVenNakedShortSell As frmRMSReports
    Public WithEvents oFrmNakedShortMCXSXFNO As frmRMSReports
    ''' <summary>
    ''' From here on most slots hold frmDevXReport, so the field name, not the class, is what tells
    ''' one report window apart from another.
    ''' </summary>
    Public WithEvents ofrmClientpositionWithBODNew As frmDevXReport
    Public WithEvents ofrmNseCommClientPosition As frmDevXReport
    Public WithEvents ofrmBseCommClientPosition As frmDevXReport
    Public WithEvents ofrmApprovedNonapprovedposn As frmDevXReport
    Public WithEvents ofrmClientpositionCashNew As frmDevXReport
    Public WithEvents ofrmClientpositionFNONew As frmDevXReport
    Public WithEvents ofrmClpositionIntraCombinedNew As frmDevXReport
    Public WithEvents ofrmClientpositionIntraCashNew As frmDevXReport
    Public WithEvents ofrmClpositionIntraCashSegWiseNew As frmDevXReport
    Public WithEvents ofrmClientpositionIntraFNONew As frmDevXReport
    Public WithEvents ofrmAllPosnNew As frmDevXReport
    ''' <summary>
    ''' This slot and the one above it share a class and differ only by suffix, but they are
    ''' separate fields and can hold different instances at the same time.
    ''' </summary>
    Public WithEvents ofrmAllPosnNew1 As frmDevXReport
    Public WithEvents ofrmMCXAllPosnNew As frmDevXReport
    Public WithEvents ofrmMCXAllPosnNewoffline As frmDevXReport
    Public WithEvents ofrmNCDEXAllPosnNew As frmDevXReport
    Public WithEvents ofrmAllSegCombinedReport As frmDevXReport
    Public WithEvents ofrmMappedClients As frmDevXReport
    Public WithEvents ofrmNBFCAllPosn As frmDevXReport
    Public WithEvents oFrmOptionPremiumNew As frmDevXReport
    Public WithEvents ofrmCashCollateralRepNew As frmDevXReport
    Public WithEvents oFrmFNOCollateralReportNEW As frmDevXReport
    Public WithEvents ofrmCashCollateralDetail As frmDevXReport
    Public WithEvents ofrmClientpositionWithBODAllSegments As frmDevXReport
    Public WithEvents ofrmClientReport As frmDevXReport
    Public WithEvents ofrmMCXClpositionWithBODNew As frmDevXReport
    Public WithEvents ofrmMCXBRwiseCLPosnBOD As frmDevXReport
    Public WithEvents ofrmNCDEXClpositionWithBODNew As frmDevXReport
    Public WithEvents ofrmNSESXClpositionWithBODNew As frmDevXReport
    Public WithEvents ofrmMCXSXClpositionWithBODNew As frmDevXReport
    Public WithEvents ofrmDGCXClientPosnBOD As frmDevXReport
    Public WithEvents ofrmDGCXAllClientPosnBOD As frmDevXReport
    Public WithEvents ofrmUCXClPosnwithBOD As frmDevXReport
    Public WithEvents ofrmUCXAllClientPosnBOD As frmDevXReport
    Public WithEvents ofrmUCXClwiseTrades As frmDevXReport
    Public WithEvents ofrmUCXAllTrades As frmDevXReport
    Public WithEvents ofrmUCXClwiseTerminalSummary As frmDevXReport
    Public WithEvents ofrmUCXTerminalSummary As frmDevXReport
    Public WithEvents ofrmUCXSummary As frmDevXReport
    Public WithEvents ofrmUCXLatestSpan As frmDevXReport
    Public WithEvents ofrmUCXClwiseTO As frmDevXReport
    Public WithEvents ofrmMrktPosnUCX As frmDevXReport
    Public WithEvents ofrmUCXMgnCalc As frmDevXReport
    Public WithEvents ofrmBSESXClientPosnBOD As frmDevXReport
    Public WithEvents ofrmBSESXAllBSESXClientPosnBOD As frmDevXReport
    Public WithEvents ofrmBSESXClwiseTrade As frmDevXReport
    Public WithEvents ofrmBSESXAllTrades As frmDevXReport
    Public WithEvents ofrmBSESXTerminalWiseSummary As frmDevXReport
    Public WithEvents ofrmBSESXClWiseTerminalSummary As frmDevXReport
    Public WithEvents ofrmIpstaClientpositionWithBODNew As frmDevXReport
    Public WithEvents ofrmIpstaAllPosn As frmDevXReport
    Public WithEvents ofrmIpstaSummary As frmDevXReport
    Public WithEvents ofrmIpstaAllTrades As frmDevXReport
    Public WithEvents ofrmClientpositionSLBM As frmDevXReport
    Public WithEvents ofrmTradesDataNew As frmDevXReport
    Public WithEvents ofrmCustomerLastTrade As frmDevXReport
    Public WithEvents ofrmMTMReportSummary As frmDevXReport
    ''' <summary>
    ''' A few slots use other form classes, and a Handles clause on one of them can only name events
    ''' that class declares.
    ''' </summary>
    Public WithEvents ofrmPriviNexNew As frmNewPriviNex
    Public WithEvents ofrmScripConcentration As frmDevXReport
    Public WithEvents ofrmScripConcentAnalysis As frmAnalysisNew
    Public WithEvents ofrmOpenInterestAnalysis As frmOpenInterestAnalysis
    Public WithEvents ofrmCashHoldingDetail As frmDevXReport
    Public WithEvents ofrmCommMTFReport As frmDevXReport
    Public WithEvents ofrmCombineMargin2 As frmDevXReport
    Public WithEvents ofrmRiskManagement As frmDevXReport
    ''' <summary>
    ''' The last three slots share frmNewDevx2. Module fields live as long as the application, so a
    ''' form stored in any slot stays referenced after it closes until the slot is cleared or
    ''' reassigned.
    ''' </summary>
    Public WithEvents ofrmGlobalSurveillance As frmNewDevx2
    Public WithEvents ofrmMeltelorRMS As frmNewDevx2
    Public WithEvents ofrmDebitClientTrading As frmNewDevx2

End Module

End Namespace
