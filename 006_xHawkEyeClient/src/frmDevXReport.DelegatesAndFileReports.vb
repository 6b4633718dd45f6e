' Declares the delegate types this form uses to move report-population calls from worker threads
' onto the UI thread. It also holds a turnover-scaling helper and the population routines for
' several DevExpress grid reports. Each Populate method first checks InvokeRequired and, off the
' UI thread, re-invokes itself through a delegate with a matching signature. On the UI thread it
' binds the data to grdCtrlRMSReport, updates the title and status bar, and restores the saved
' layout under a per-report registry key. The routines share GridView1, grdCtrlRMSReport, the
' timers and the g_bCanReq4Data, m_bRefresh and m_bEnableAutoSave flags. Exceptions are logged
' through ErrorLog_Common and are not rethrown.
Imports UTIL
Imports ClassLibrary.mdlCommon
Imports System.Threading
Imports System.Data.SqlClient
Imports xHawkEyeClient.clsBroadcast
Imports A = xHawkEyeStructures
Imports xHawkEyeStructures
Imports Excel = Microsoft.Office.Interop.Excel
Imports C1.Win.C1FlexGrid
Imports xHawkEyeClient.mdlToolbar
Imports System.Math
Imports System.Timers
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public signature for handlers that receive a line count; the Long parameter allows counts
    ''' beyond the Integer range.
    ''' </summary>
    Public Delegate Sub UpdLineCountEventHandler(ByVal iCnt As Long)

    ''' <summary>
    ''' Each delegate below must match its target method's parameter list exactly, or AddressOf will
    ''' not bind it. Most take an ArrayList of response records or a DataTable, so one delegate can
    ''' serve several methods with the same shape.
    ''' </summary>
    Private Delegate Sub dgPopulateAllClient(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dgPopulateAllClient1(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dgPopulateAllFNOQty(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dgPopulateAllSegmentCombined(ByVal alCUclBODPosn As ArrayList)
    Private Delegate Sub dgPopulateBseCommAllClientPosnWithBodNew(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dgPopulateDGCXAllClientPosnBOD(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dgPopulateDGCXAllEXCHSummary(ByVal dtNew As DataTable)
    Private Delegate Sub dgPopulateIpstaAllClientPosnBOD(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dgPopulateMCXAllClientPosnBOD(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dgPopulateMCXAllClientPosnBODoffline(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dgPopulateNBFCAllClient(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dgPopulateNCDEXAllClientPosnBOD(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dgPopulateNseCommAllClientPosnWithBodNew(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dgPopulateOurMktUCXPosnReport(ByVal alDatadt As ArrayList)
    Private Delegate Sub dgPopulateScripMgn(ByVal alTCResp As ArrayList)
    Private Delegate Sub dgPopulateUCXAllClientPosnBOD(ByVal alMXUAllClPosn As ArrayList)
    Private Delegate Sub dgPopulateUCXAllTrades(ByVal alMCXTradesRes As ArrayList)
    Private Delegate Sub dgPopulateUCXClwiseTerminalSummary(ByVal alClTermData As ArrayList)
    Private Delegate Sub dgPopulateUCXClwiseTo(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dgPopulateUCXClwiseTrades(ByVal alMCXTradesResp As ArrayList)
    Private Delegate Sub dgPopulateUCXLatestSpan(ByVal alMCXLatSPANResp As ArrayList)
    Private Delegate Sub dgPopulateUCXSummary(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dgPopulateUCXTerminalwiseSummary(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_Populate23LegDtData(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateAllCashQty(ByVal allCashQtyRes As ArrayList)
    Private Delegate Sub dg_PopulateAllCommodityRiskReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateAllSegBODLiveMarginLimit(ByVal alClientExposureReport As ArrayList)
    Private Delegate Sub dg_PopulateAllSegBranchWiseTO(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateAllSegmentGrossMargin(ByVal alComM2M As ArrayList)
    ''' <summary>
    ''' Unlike most of these, this one carries a typed structure array rather than an ArrayList, so
    ''' the bound method gets strongly typed records.
    ''' </summary>
    Private Delegate Sub dg_PopulateAllSegmentM2M(ByVal stResp() As A.mdlStructures.AllSegmentM2MReport_Data)
    Private Delegate Sub dg_PopulateAllTrades(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateApprovedUnapproved(ByVal alFNOData As ArrayList)
    Private Delegate Sub dg_PopulateApprovedUnapprovedPosn(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateArbitrageReportIX(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateArbitrageReportVI(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateArbitrageReportVII(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateArbitrageReportVIII(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateEVNOBEXCashData(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateEVNOBEXCombinedCommodity(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateEVNOBEXCombinedData(ByVal alCombinedData As ArrayList)
    ''' <summary>
    ''' Parameterless delegate, so a method bound to it is invoked with no argument array.
    ''' </summary>
    Private Delegate Sub dg_PopulateEVNOBEXDealerMaster()
    Private Delegate Sub dg_PopulateBPTMCXData(ByVal alMCXData As ArrayList)
    Private Delegate Sub dg_PopulateBPTNCDEXData(ByVal alNCDEXData As ArrayList)
    Private Delegate Sub dg_PopulateEVNOBEXNseFNOSegmentData(ByVal alFNOData As ArrayList)
    Private Delegate Sub dg_PopulateEVNOBEXPosnDetails(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateBPTRMSReport(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateEVNOBEXSalesPersonMaster()
    Private Delegate Sub dg_PopulateEVNOBEXTradedClientDetails(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateBSESXAllClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateBSESXAllTradesData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateBSESXClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateBSESXClTradesData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateBSESXTerminalWiseSummaryData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateBanCommTrades(ByVal alMCXTradesRes As ArrayList)
    Private Delegate Sub dg_PopulateBanCommsummary(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateBillDetails(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateBlockingUnBlockingFile(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateBlockingUnBlockingFileStatus(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateBranchOrZoneWiseUncoveredReport(ByVal alClientWiseUncoveredReport As ArrayList)
    Private Delegate Sub dg_PopulateBranchWiseScripConcentrateReport(ByVal alBranchWiseScripConcentrateReport As ArrayList)
    Private Delegate Sub dg_PopulateBseCommClientPositionData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateCLPosnTMData(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateCONConsolidateReport(ByVal alConData As ArrayList)
    Private Delegate Sub dg_PopulateCRTIntraSegmentWise(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateCRTIntraSegmentWiseHO(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateCapitalManagement(ByVal alCapMngmtResp As ArrayList)
    Private Delegate Sub dg_PopulateCashClientSummary(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateCashClientSummaryNew(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateCashCollateralDetailReport(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateCashCollateralReport(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateCashHolding(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateCashMarginReport(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateCashPeakMarginReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateClWiseMktWidePosnCurr(ByVal alMKTDt As ArrayList)
    ''' <summary>
    ''' Takes a typed array of per-client, per-scrip portfolio structures instead of an ArrayList.
    ''' </summary>
    Private Delegate Sub dg_PopulateClWiseScripWisePortFolio(ByVal alClScrip() As A.mdlStructures.stGlobeClWiseScripWisePortfolioData)
    Private Delegate Sub dg_PopulateClientExposureReport(ByVal alClientExposureReport As ArrayList)
    Private Delegate Sub dg_PopulateClientPosition(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateClientPositionBODAllSegmentsData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionFNONew(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionIntra(ByVal alClPosnInt As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionIntraCash(ByVal alClPosnInt As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionIntraFNO(ByVal alClPosnInt As ArrayList)
    Private Delegate Sub dg_PopulateClientPositionSLBM(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateClientReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateClientSummaryNew(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateClientWiseScripWiseVarMgn(ByVal alClientWiseUncoveredReport() As A.mdlStructures.stClientWiseScripWiseVarMgn)
    Private Delegate Sub dg_PopulateClientWiseUncoveredReport(ByVal alClientWiseUncoveredReport As ArrayList)
    Private Delegate Sub dg_PopulateCombineMarginReport(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateCombineMarginReport2(ByVal alCNDTResp As ArrayList)
    Private Delegate Sub dg_PopulateCombinedClientLimitReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCombinedClientOIVReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCombinedConsolidateReportNew(ByVal alConData As ArrayList)
    Private Delegate Sub dg_PopulateCombinedCurrenyShort(ByVal alMCXDt As ArrayList)
    Private Delegate Sub dg_PopulateCombinedTMLimitReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCombinedTMOIVReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommExpiry(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommITMOTM(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommMgnShortFall(ByVal alMCXDt As ArrayList)
    Private Delegate Sub dg_PopulateCommOpenInterest(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommPosnDetails(ByVal alMrgRepI As ArrayList)
    Private Delegate Sub dg_PopulateCommRMSReport(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateCommRMSSnapShot(ByVal alRMSSnapShotdt As ArrayList)
    Private Delegate Sub dg_PopulateCommScrips(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommTurnOver(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommodityM2MReportNew(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateCommodityMTFReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommodityMarginReq(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommodityPosnReq(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateCommodityRiskReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateCommodityTMReportNew(ByVal alCTMDt As ArrayList)
    Private Delegate Sub dg_PopulateCorpus(ByVal alDatadtC As ArrayList)
    Private Delegate Sub dg_PopulateCurrCombinedClPosnLimit(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateCurrPositionLimitContractWise(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateCurrPositionLimitMemberWise(ByVal alDatadt As ArrayList)
    Private Delegate Sub dg_PopulateCurrencyM2MReportNew(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateCustomerLastTradeAnalysis(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulateCustomerLastTradedata(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulateCustomerTrade(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateDGCXClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateDGCXM2MComSummary(ByVal alCommM2MResp As ArrayList)
    Private Delegate Sub dg_PopulateDealMoneyReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateDealerTradeDetails(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateDealerTradeDetailsupdate()
    Private Delegate Sub dg_PopulateDealerTradeDetailsupdateNew()
    ''' <summary>
    ''' General DataTable-shaped delegate; PopulateRelianceClientRefNoReport reuses it to marshal
    ''' itself because its signature is a single DataTable.
    ''' </summary>
    Private Delegate Sub dg_PopulateDtData(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateDtDispData(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateRaldavelOptionFNOM2MNew(ByVal alOpM2M As ArrayList)
    Private Delegate Sub dg_PopulateEnrichDayEndM2MReportNew(ByVal alEDEres As ArrayList)
    Private Delegate Sub dg_PopulateEnrichM2MReportNew(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateExchWisePayInPayout(ByVal alExchWisePayInOut As ArrayList)
    Private Delegate Sub dg_PopulateExchWisePayInPayoutDerivativeSegment(ByVal alExchWisePayInOut As ArrayList)
    Private Delegate Sub dg_PopulateFNOCollateralReport(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulateFNOCollateralReport1(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateFNOM2MSummaryNew(ByVal alFNOM2M As ArrayList)
    Private Delegate Sub dg_PopulateFOSummary(ByVal alFOSummary As ArrayList)
    Private Delegate Sub dg_PopulateFamCUClientPosnWithBOD(ByVal alCUclPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateFamMCXClientPosnBOD(ByVal alMCXClPosn As ArrayList)
    ''' <summary>
    ''' Has no access modifier, so in a VB class it defaults to Public and is visible outside the
    ''' form, unlike the Private delegates around it.
    ''' </summary>
    Delegate Sub dg_PopulateFiledetail(ByVal alTradesResp As ArrayList)
    Private Delegate Sub dg_PopulateFinancialObligation(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeClLedgerSummaryNew(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeClWiseOblDetailsNew(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeCombinedSummaryNew(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeCurrencyM2MSummary(ByVal alCurrM2MData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeExchDebitChkReportNew(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeExchangeWiseMargin(ByVal alSegmentData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeM2MReportNew(ByVal alSummData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeMaxMgnUtilization(ByVal alMrgRepI As ArrayList)
    Private Delegate Sub dg_PopulateGlobeSMSReport(ByVal alSegmentData As ArrayList)
    Private Delegate Sub dg_PopulateGlobeUserIdwiseTO(ByVal alMrgRepI As ArrayList)
    Private Delegate Sub dg_PopulateHedgeReport(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateHedgeReportCur(ByVal alCollData As ArrayList)
    Private Delegate Sub dg_PopulateIpstaClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateIpstaSummary(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateIpstaTrades(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateJMAllSegSummary(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateJMCashReportNew(ByVal alCasRep As ArrayList)
    Private Delegate Sub dg_PopulateJMClScripWiseEqtReportNew(ByVal alClScripEqt As ArrayList)
    Private Delegate Sub dg_PopulateJMMarginReportNew(ByVal alMrgRepI As ArrayList)
    Private Delegate Sub dg_PopulateJMRiskReport(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateKNAM2MSummaryReportNew(ByVal alTCResp As ArrayList)
    ''' <summary>
    ''' Takes a typed snapshot structure array rather than an ArrayList.
    ''' </summary>
    Private Delegate Sub dg_PopulateKNARMSSnapShotNew(ByVal alRMSSnapShotdt() As A.mdlStructures.stRMSSnapShot)
    Private Delegate Sub dg_PopulateGalvetroDealerwiseReport(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateGalvetroReport(ByVal alCashData As ArrayList)
    Private Delegate Sub dg_PopulateDALNELIXRiskMonitoring(ByVal alTCResp As ArrayList)
    ''' <summary>
    ''' Also declared without a modifier, so it is Public like dg_PopulateFiledetail.
    ''' </summary>
    Delegate Sub dg_PopulateLastTradeTime(ByVal alTradesResp As ArrayList)
    ''' <summary>
    ''' Parameterless and Public by default.
    ''' </summary>
    Delegate Sub dg_PopulateLedBal()
    Private Delegate Sub dg_PopulateLiveMarketBulkDeals(ByVal alLiveMktBDeal As ArrayList)
    Private Delegate Sub dg_PopulateM2MFnoSummaryVI(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateMCXBRClPosnBODData(ByVal alClPosnRes As ArrayList)
    Private Delegate Sub dg_PopulateMCXClPosnBODData(ByVal alClPosnRes As ArrayList)
    ''' <summary>
    ''' Carries an Integer packet count for a counter display call.
    ''' </summary>
    Private Delegate Sub dgDisplayCounter(ByVal iPktcount As Integer)

    ''' <summary>
    ''' Scales the turnover and lot columns of only the first row of each consecutive run of equal
    ''' ClientCode values. Each value is divided by 100 * g_iAmtDivideFactor and rounded to zero
    ''' decimals. Example: CashBuy 250000 with factor 1000 gives 250000 / 100000 = 2.5, and
    ''' Math.Round's default banker's rounding yields 2. Later rows in the same run keep their raw
    ''' values. If the same client appears again after a different one, that row is scaled as well.
    ''' </summary>
    Private Function FormatdtTurnOverNewReport(ByVal dt As DataTable) As DataTable
        ' Sets the return value up front, so the caller gets the same table back even when the
        ' column is absent or an exception is caught partway through.
        FormatdtTurnOverNewReport = dt
        Try

            Dim sClientCode As String = ""
            With dt
                ' DataTable column-name lookup is case-insensitive when the name is unambiguous,
                ' which is why "Clientcode", "ClientCode" and "clientCode" all resolve to the same
                ' column here.
                If .Columns.Contains("Clientcode") = True Then

                    For i As Integer = 0 To .Rows.Count - 1
                        ' The comparison is against the previous row's code, so grouping depends
                        ' on row order. An unsorted table produces several "first" rows for one
                        ' client.
                        If sClientCode <> Conv2Str(.Rows(i).Item("ClientCode")) Then
                            sClientCode = Conv2Str(.Rows(i).Item("clientCode"))
                            ' Conv2Dbl turns the cell into a Double before dividing, so the
                            ' quotient is floating point and Math.Round picks the whole number.
                            .Rows(i).Item("CashBuy") = Math.Round(Conv2Dbl(.Rows(i).Item("CashBuy")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("CashSell") = Math.Round(Conv2Dbl(.Rows(i).Item("CashSell")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("CashIntradDay") = Math.Round(Conv2Dbl(.Rows(i).Item("CashIntradDay")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("FutTurnOver") = Math.Round(Conv2Dbl(.Rows(i).Item("FutTurnOver")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("OptTurnOver") = Math.Round(Conv2Dbl(.Rows(i).Item("OptTurnOver")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("CurrOptLots") = Math.Round(Conv2Dbl(.Rows(i).Item("CurrOptLots")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("CurrFutTurnOver") = Math.Round(Conv2Dbl(.Rows(i).Item("CurrFutTurnOver")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("CurrOptTurnOver") = Math.Round(Conv2Dbl(.Rows(i).Item("CurrOptTurnOver")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i).Item("OptLots") = Math.Round(Conv2Dbl(.Rows(i).Item("OptLots")) / (100 * g_iAmtDivideFactor), 0)
                        End If
                    Next
                    ' Commits the edits so every row reports Unchanged. Code that later inspects
                    ' RowState will not see these rows as modified.
                    .AcceptChanges()
                    ' Returns the same DataTable instance that was passed in, now edited in place.
                    Return dt
                End If
            End With
        Catch ex As Exception
            ' After a logged failure the function still returns dt through the earlier assignment.
            ' Rows processed before the failure stay scaled, and their changes are not accepted.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Function

    ''' <summary>
    ''' Binds a ready-made DataTable to the report grid, optionally saves it to Excel, and pins the
    ''' reference and client columns on the left.
    ''' </summary>
    Public Sub PopulateRelianceClientRefNoReport(dtNew As DataTable)
        ' Invoke is synchronous, so the calling worker thread waits here until the UI thread has
        ' finished populating the grid. Exit Sub stops the worker copy from touching controls
        ' itself.
        If InvokeRequired Then
            Dim pResDelegate As New dg_PopulateDtData(AddressOf PopulateRelianceClientRefNoReport)
            Invoke(pResDelegate, New Object() {dtNew})
            Exit Sub
        End If
        Try
            ' The auto-save timer is enabled only when both auto-save and data requests are
            ' allowed; when auto-save is off, the timer is left as it is.
            If m_bEnableAutoSave Then g_TimerAutoSave.Enabled = m_bEnableAutoSave And g_bCanReq4Data

            GridView1.OptionsView.EnableAppearanceEvenRow = False
            GridView1.OptionsView.EnableAppearanceOddRow = False
            ' Clearing the DataSource first releases the previous report's binding before the new
            ' table is attached.
            grdCtrlRMSReport.DataSource = Nothing
            UpdateTitlePopulatingData()
            ' With ShowOnlyPredefinedDetails set to False, the grid can show detail views for any
            ' relations the DataTable carries.
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False

            grdCtrlRMSReport.DataSource = dtNew
            UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            ' Makes every column read-only, so the report cannot be edited in the grid.
            For iColIterator As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(iColIterator).OptionsColumn.AllowEdit = False
            Next
            ' When auto-save is on, the bound grid is written to an .xls file in the startup
            ' folder. The file is named after the current report view and today's date in
            ' ddMMMyyyy form; StartAutoSave then runs after the file is written.
            If m_bEnableAutoSave Then
                Dim ssave As clsSaveExcel = New clsSaveExcel
                sCallerGridforMenu = "grdCtrlRMSReport"
                ssave.SaveExcelDevX(grdCtrlRMSReport, Application.StartupPath & "\" & m_ReportView.ToString() & "_" & Now.ToString("ddMMMyyyy") & ".xls")
                StartAutoSave()
            End If
            ApplyColorDevex()
            ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> RelianceClientRefNoReport", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
            ' The layout is restored after binding, so the saved settings apply to columns that
            ' now exist.
            RestoreLayout(regkeyRelianceClientRefNoReport)
            ShowActivityMet()
            ' Pinning happens after RestoreLayout, so it overrides any fixed style from the saved
            ' layout. The column check matters because ColumnByFieldName returns Nothing for an
            ' absent field, which would raise an exception here.
            If dtNew.Columns.IndexOf("RefNo") <> -1 Then
                GridView1.Columns.ColumnByFieldName("RefNo").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            End If
            If dtNew.Columns.IndexOf("ClientCode") <> -1 Then
                GridView1.Columns.ColumnByFieldName("ClientCode").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            End If
        Catch ex As Exception
            ' Resets a possibly busy cursor before logging, so the form does not stay in a wait
            ' state after a failure.
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Binds a DataTable for an auto-refreshing risk report. Here the InvokeRequired check sits
    ''' inside the Try, so errors raised while marshaling are logged as well.
    ''' </summary>
    Public Sub PopulatePaytmOnlineRiskReportNew(ByVal dt As DataTable)
        Try
            If InvokeRequired Then
                Dim pResDelegate As New dg_PopulatePaytmOnlineRiskReportNew(AddressOf PopulatePaytmOnlineRiskReportNew)
                Invoke(pResDelegate, New Object() {dt})
                Exit Sub
            End If
            If g_bCanReq4Data Then g_Timer.Enabled = g_bCanReq4Data
            m_bEnableAutoRefresh = True

            grdCtrlRMSReport.DataSource = Nothing
            grdCtrlRMSReport.DataSource = dt

            ' Turning off column auto-width keeps each column at its own width, with horizontal
            ' scrolling instead of squeezing. The footer gives ShowColumnSummary somewhere to
            ' display totals.
            GridView1.OptionsView.ColumnAutoWidth = False
            GridView1.OptionsView.ShowFooter = True

            UpdateTitlePopulateDone()
            ' Marks data requests as allowed after the first successful population.
            If g_bCanReq4Data = False Then g_bCanReq4Data = True
            For iColIterator As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(iColIterator).OptionsColumn.AllowEdit = False
            Next
            ' The saved layout is restored only on a first load, not on an auto-refresh, so column
            ' changes the user makes survive refreshes. m_bRefresh is then cleared, so the next
            ' non-refresh load restores the layout again.
            If Not m_bRefresh Then RestoreLayout(regkeyPaytmOnlineRiskReportNew)
            m_bRefresh = False
            ShowEnableAutoRefresh()
            ' Column summaries, group summaries and column formatting all use the same registry
            ' key and run after binding, so they apply to the new columns.
            ShowColumnSummary(regkeyPaytmOnlineRiskReportNew)
            AddGroupSummary(regkeyPaytmOnlineRiskReportNew)
            FormatColumnDevXCol(regkeyPaytmOnlineRiskReportNew)
            ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> Paytm Online Risk Report New  ", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Shows blocking and unblocking records in the grid with an auto-filter row. Unlike the other
    ''' routines, it neither touches the timers nor runs an Excel auto-save.
    ''' </summary>
    Public Sub PopulateBlockingUnBlockingFile(ByVal dtNew As DataTable)
        If InvokeRequired Then
            Dim pResDelegate As New dg_PopulateBlockingUnBlockingFile(AddressOf PopulateBlockingUnBlockingFile)
            Invoke(pResDelegate, New Object() {dtNew})
            Exit Sub
        End If
        Try

            ' Even and odd row striping are disabled, as in PopulateRelianceClientRefNoReport.
            GridView1.OptionsView.EnableAppearanceEvenRow = False
            GridView1.OptionsView.EnableAppearanceOddRow = False
            grdCtrlRMSReport.DataSource = Nothing
            UpdateTitlePopulatingData()
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False

            grdCtrlRMSReport.DataSource = dtNew
            UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> Blocking UnBlocking Data For File", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
            ' The layout for this view is restored under its own registry key once the data is
            ' bound.
            RestoreLayout(regBlockingUnBlockingFileCreation)
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Reports where the blocking and unblocking file was written, using the FilePath column of the
    ''' returned table, and does not bind any grid.
    ''' </summary>
    Public Sub PopulateBlockingUnBlockingFileStatus(ByVal dtNew As DataTable)
        If InvokeRequired Then
            Dim pResDelegate As New dg_PopulateBlockingUnBlockingFileStatus(AddressOf PopulateBlockingUnBlockingFileStatus)
            Invoke(pResDelegate, New Object() {dtNew})
            Exit Sub
        End If
        Try
            Dim sFilePath As String = ""
            ' The loop overwrites sFilePath on every row, so only the last row's path is shown.
            ' With no rows, or without a FilePath column, the message shows the initial value.
            For i As Integer = 0 To dtNew.Rows.Count - 1
                If Not dtNew.Columns.IndexOf("FilePath") = -1 Then
                    ' CStr raises an exception on a DBNull cell. The Catch then logs it, and no
                    ' message box appears.
                    sFilePath = CStr(dtNew.Rows(i).Item("FilePath"))
                End If
            Next
            ' MessageBox.Show is modal on the UI thread, so the activity line and title update
            ' only happen after the user dismisses it.
            MessageBox.Show("File Created On :" & sFilePath, "xHawkeye Client", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> Blocking UnBlocking File Created", False, False)
            UpdateTitlePopulateDone()
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
