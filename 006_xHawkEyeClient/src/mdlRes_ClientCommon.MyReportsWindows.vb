Option Explicit On
Option Strict On

Namespace xHawkEyeClient

    Partial Public Module mdlRes_ClientCommon

#Region "FORM VARIABLES"

        ''' <summary>
        ''' Holder for the single open instance of this report window. As a module field it is
        ''' shared across the whole client and stays Nothing until first assigned. Because it is
        ''' declared WithEvents, assigning a new form moves any Handles-bound handlers from the old
        ''' instance to the new one, and assigning Nothing detaches them.
        ''' </summary>
        Public WithEvents oFrmGlobeMaxMgnUtilization As frmDevXReport

        ''' <summary>
        ''' A form shown with Show is disposed when closed, but the field still points at it. Test
        ''' for Nothing or IsDisposed before reusing it, or a fresh instance is never created and
        ''' the dead one gets shown. Read and assign these holders only on the UI thread, since
        ''' Windows Forms controls belong to the thread that created them.
        ''' </summary>
        Public WithEvents oFrmCommPosnDetails As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmEVNOBEXCashReportNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmUserDefinedReport As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmBPTFNOReportNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmEVNOBEXCombinedReportNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmCombinedReportIIDorlalixNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmSurveillanceData As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmFinancialObli As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmSecurityObli As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmNBFCRiskReport As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents ofrmVenBillDetails As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmDealerTradeDetails As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Form objec to show the RMS Reports
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmCommRMSReport As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmEVNOBEXPosnDetails As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmAgriNonAgriRiskReport As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents ofrmMgnMonitorClient As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Form objec for the report
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmGalvetroReport As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Form Object to display Commodities under Ban
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmTradedBanComm As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Form Object to display Ban Commodity Trades
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmBanCommTrades As frmDevXReport

        ''' <summary>
        ''' Kept apart from the two ban commodity holders above, so all three windows can be open at
        ''' the same time and each is checked on its own.
        ''' </summary>
        Public WithEvents oFrmBanCommSummary As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmGalvetro_DealerwiseReport As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmCDEqOptionMTMReport As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmEVNOBEXTradedClientDetails As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmAllSegBranchWiseTO As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents ofrmBPTRMSReport As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmBPTMCXNew As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmVenMarginshortfall As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmBPTNCDEX As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents ofrmApprovedUnapproved As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmMINEZOCombConsolidatedReport As frmClientRealTime

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmMINEZOCombConsolidatedReportNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmKNAM2MSummReport As frmClientRealTime

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmKNAM2MSummReportNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmKNARMSSnapShotNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmMarginShortfallNew As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmShortMarginReport As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Form Object name for displaying Commodity RMS Snap Shot Report
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public WithEvents oFrmCommRMSSnapShot As frmDevXReport

        ''' <summary>
        ''' Each risk monitoring window has its own holder. Closing or replacing this one leaves the
        ''' comparison, commodity and summary windows below untouched.
        ''' </summary>
        Public WithEvents oFrmRiskMonitoring As frmDevXReport

        ''' <summary>
        ''' The MCX, DGCX and NCDEX M2M summaries use three separate holders, so one window per
        ''' exchange can be open at once.
        ''' </summary>
        Public WithEvents ofrmCommMcxM2MSummary As frmDevXReport

        Public WithEvents ofrmCommDGCXM2MSummary As frmDevXReport

        Public WithEvents ofrmCommNcdexM2MSummary As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents ofrmCapitalManagement As frmDevXReport

        Public WithEvents oFrmRiskMonitoringComparison As frmDevXReport

        Public WithEvents oFrmRiskMonitoringCommodity As frmDevXReport

        Public WithEvents oFrmRiskMonitoringSummary As frmDevXReport

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Maintaing only 1 instance of the form.
        ''' New Instance is be created only if the earlier instance is closed.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public WithEvents oFrmAlvomexM2MSummReportNew As frmDevXReport

        ''' <summary>
        ''' Typed as frmDisplayDataNew, not frmDevXReport, so only that form type can be stored
        ''' here.
        ''' </summary>
        Public WithEvents oFrmDisplayDataSms As frmDisplayDataNew

        ''' <summary>
        ''' The frmClientRealTime window here and the frmDevXReport window in the New holder below
        ''' are tracked separately. Opening one neither closes nor replaces the other.
        ''' </summary>
        Public WithEvents oFrmDorlalixSummary As frmClientRealTime

        Public WithEvents oFrmDorlalixSummaryNew As frmDevXReport

        ''' <summary>
        ''' Separate from the New holder further down, which takes a frmDevXReport instead of a
        ''' frmClientRealTime.
        ''' </summary>
        Public WithEvents oFrmDorlalixFNOM2MSummary As frmClientRealTime

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmKYNFNOM2MSummary As frmClientRealTime

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmSHISummaryReport As frmClientRealTime

        ''' <summary>
        ''' Typed as frmRMSReports. Together with the holder below, the two combined report windows
        ''' are tracked independently.
        ''' </summary>
        Public WithEvents oFrmVENCombinedReport As frmRMSReports

        Public WithEvents oFrmVENCombinedReportII As frmRMSReports

        ''' <summary>
        ''' The frmRMSReports window here and the frmDevXReport window in the New holder below each
        ''' keep their own single instance.
        ''' </summary>
        Public WithEvents oFrmOpeningBellSummary As frmRMSReports

        Public WithEvents oFrmOpeningBellSummaryNew As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmDayEndSMSSummary As frmRMSReports

        Public WithEvents oFrmDorlalixFNOM2MSummaryNew As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmVellemexRealTimeRiskReport As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmGlobeM2MReport As frmClientRealTime

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmTMReport As frmClientRealTime

        ''' <summary>
        ''' This and each Globe holder with a New twin below are paired. The frmClientRealTime and
        ''' frmDevXReport windows are separate fields, so both may be open together.
        ''' </summary>
        Public WithEvents oFrmGlobeCombinedSummary As frmClientRealTime

        Public WithEvents oFrmGlobeCombinedSummaryNew As frmDevXReport

        Public WithEvents oFrmGlobeExchDebitChkReport As frmClientRealTime

        Public WithEvents oFrmGlobeExchDebitChkReportNew As frmDevXReport

        Public WithEvents oFrmGlobeClWiseOblDetails As frmClientRealTime

        Public WithEvents oFrmGlobeClWiseOblDetailsNew As frmDevXReport

        Public WithEvents oFrmGlobeClLedgerSummary As frmClientRealTime

        Public WithEvents oFrmGlobeClLedgerSummaryNew As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmGlobeStockPayoutReport As frmClientRealTime

        Public WithEvents oFrmGlobeCurrencyM2MSummary As frmClientRealTime

        Public WithEvents oFrmGlobeCurrencyM2MSummaryNew As frmDevXReport

        ''' <summary>
        ''' Same single-instance rule: create a new form only when this holder is Nothing or its
        ''' form has been closed.
        ''' </summary>
        Public WithEvents oFrmGlobeExchangeWiseMarginReport As frmDevXReport

#End Region

    End Module

End Namespace
