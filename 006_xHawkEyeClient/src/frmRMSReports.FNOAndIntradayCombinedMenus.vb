' Handles two context-menu entries on the RMS report grid that jump from the selected report row
' to a real-time client position window. One entry opens an FNO window and the other opens a
' combined intraday Cash+FNO window. Each handler first lets validselect accept the selection,
' then uses the report kind in m_ReportView to choose which column of row m_iCurrRow in cfgReport
' holds the code to look up. Report kinds not listed in a handler's Select Case are ignored by
' that handler. Each target window is kept in a form-level field, so a visible instance is reused
' and refreshed, while a missing, disposed or hidden one is replaced by a new MDI child of
' g_objMDIMain.
#Region "Imports"
Option Explicit On
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.mdlSP
Imports xHawkEyeClient.mdlRes_ClientCommon
Imports ClientServer.btnActivations
Imports ClientServer.btnOms
Imports System.Data.SqlClient
Imports System.Math
Imports xHawkEyeStructures.mdlEssentials
Imports ClientServer.frmRMSConfig
Imports ClientServer.btnRmsReports
Imports ClientServer
Imports System.Reflection
Imports System.Security.Cryptography
Imports xHawkEyeStructures.mdlStructures_Common
Imports ClientServer.frmReports
Imports System.Collections.Concurrent
Imports UTIL.mdlLog

Imports xHawkEyeClient.mdlResource
Imports DevExpress
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports C1.Win.C1FlexGrid

#End Region
Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Context Menu Functions"

    ' Client Realtime
    Private Sub cmnuCLPosnFNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnFNO.Click
        ' Opens or refreshes the FNO client position window for the code in the selected row. The
        ' deal-wise reconciliation log report is routed to a separate family-wise FNO window
        ' instead.
        Try
            ' Stays Nothing only when no case matches, and that path returns before the value is
            ' used.
            Dim l_ClientCode As String = Nothing

            ' Nothing happens unless validselect accepts the current selection. After that,
            ' m_iCurrRow is the grid row the code is read from.
            If validselect() Then
                ' The column name depends on how each report labels its key column. For example,
                ' rptLedgerSharingBSE reads "Client Code" with a space, while most reports read
                ' "ClientCode". A cell that holds no value makes the conversion or the Trim call
                ' throw, and the Catch below logs it instead of opening a window.
                Select Case m_ReportView
                    Case eReportViewType.ReportConsolidatedNetPositionAcrossClients, eReportViewType.ReportConsolidatedNetPositionAcrossClients_AsOn, eReportViewType.FrmShortCoverConsolidatedNetPosition, eReportViewType.FrmShortCoverConsolidatedNetPositionAsOn, eReportViewType.FrmShortCoverConsolidatedNetPositionBalancesVsBarcodeValuesAsOn, eReportViewType.FrmShortCoverConsolidatedNetPositionBalancesVsBarcodeValues, eReportViewType.FrmShortCovertReportBranchwise, eReportViewType.FrmShortCovertReportBranchSubBrokerwise, eReportViewType.FrmShortCovertReportSubBrokerwise, eReportViewType.FrmShortCovertReportTraderwise, eReportViewType.rptClosingStockWithPL_AsOnCash, eReportViewType.frmReportUnusedCollateralAnalysis, eReportViewType.frmReportPayoutRegister, eReportViewType.rptMarginShortfallReport, eReportViewType.ReportClosingStockAndPLStatement, eReportViewType.frmReportsRMS_AsOnBurse, eReportViewType.frmReportsRMS_BufferVsBalance_AsOnBurse, eReportViewType.ReportsRMSVsBSE_AsOnBurse, eReportViewType.ReportsRMSToCoverVsBSE_AsOnBurse, eReportViewType.ReportsRMSBufferVsBSE_AsOnBurse, eReportViewType.ReportsRMSVsNSE_AsOnBurse, eReportViewType.ReportsCollateralUnused_AsOnBurse, eReportViewType.ReportsCollateralLTVLessThan20_AsOnBurse, eReportViewType.ReportsLTVAnalysis_AsOnBurse, eReportViewType.ReportsLTVAnalysisSmaller_AsOnBurse, eReportViewType.ReportSecuritiesObligation_AsOnBurse, eReportViewType.ReportsOpenPosBeyondMargin_AsOnBurse, eReportViewType.ReportsOpenPosBeyondMarginCumulative_AsOnBurse, eReportViewType.ReportsClientwiseCollateralSecurityWiseBreakupCash_AsOnBurse, eReportViewType.ReportsClientwiseCollateralSecurityWiseBreakupCash_WithoutHaircut_AsOnBurse, eReportViewType.ReportsReuseInfo_AsOnBurse, eReportViewType.rptCollateralSecuritywiseBreakup, eReportViewType.rptCollateralSecuritywiseBreakupConsolidated
                        ' Worked example: with m_ReportView set to FrmShortCovertReportBranchwise
                        ' and the selected ClientCode cell holding " A123 ", l_ClientCode becomes
                        ' "A123" after Trim.
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptLedgerSharingBSE
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Client Code"), String).Trim
                    Case eReportViewType.ReportsClientwisePositionInFOContracts, eReportViewType.ReportRMS_AsOnBurse_eligible_Nse_Fo, eReportViewType.ReportRMS_AsOnBurse_eligible_Nse_Cd, eReportViewType.frmSebiMarginShort
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.frmSebiMarginShortAsOn, eReportViewType.frmReportSebiMarginShortNSEFO, eReportViewType.frmReportSebiMarginShortNSEFOAsOn, eReportViewType.rptAvailableCollateralSDDetailsAsOn
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptScripWiseMarginCalculationStatement, eReportViewType.rptscripwisemargincalculationstatementgrosscollateral
                        ' For these scrip-wise margin reports, the scrip name, not a client code,
                        ' is what gets written into the target window's client code box.
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Scrip Name"), String).Trim
                    Case eReportViewType.CmbCliCshFoDtlRptCshSsnReuseBalAmt, eReportViewType.CmbCliCshFoDtlRptDefaulters, eReportViewType.CmbCliCshFoDtlRptDefaultersYstdy, eReportViewType.CmbCliCshFoDtlRptFO
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.frmReportCommodityDefaulters, eReportViewType.FrmComCliFODetailsRptFoBalanceAmount, eReportViewType.FrmComCliFODetailsRptFoMargin, eReportViewType.CommodityLegerSharing, eReportViewType.CommoditySbSummaryReport
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.ReportRMSRatioToCash_AsOnBurse, eReportViewType.ReportRMSRatioToFO_AsOnBurse, eReportViewType.ReportRMSNONRatio_AsOnBurse, eReportViewType.ReportRMSRatioToCash, eReportViewType.ReportRMSRatioToFO, eReportViewType.ReportRMSNONRatio, eReportViewType.FrmShortCoverMarginVsCollateralSegementWise, eReportViewType.FrmShortCoverMarginVsCollateralSegementWiseAsOn, eReportViewType.FrmShortCoverMarginVsCollateralLimitVsSubLimit
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.ShortCoverMarginVsCollateralSegementWise, eReportViewType.ShortCoverMarginVsCollateralSegementWiseAsOn, eReportViewType.ShortCoverMarginVsCollateralTypeWise, eReportViewType.FrmShortCoverEODPosition, eReportViewType.FrmShortCoverEODPositionAsOn, eReportViewType.frmShortCoverConsolidatedDetailsByBranchWithBrokerage, eReportViewType.frmShortCoverConsolidatedDetailsByBranchWithBrokerageReportAsOn, eReportViewType.Report_Litigation
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.frmReportsRMS_BufferVsBalance
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Client Code"), String).Trim
                    Case eReportViewType.frmReportsRMS_CollateralEvaluation
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.ReportsClosingStock, eReportViewType.rptWithdrawableamountRCCOSharingStaticDetails, eReportViewType.frm_rptBurseExcessAmount_DPShortageAmount, eReportViewType.rptDPWiseHoldingValueReport, eReportViewType.ReportDpSecurityPosition, eReportViewType.ReportDpSecurityPositionAsOn, eReportViewType.ReportDpSecurityPositionConsFamily, eReportViewType.ReportDpSecurityPositionConsFamilyAsOn, eReportViewType.frmReportPledgedStatement, eReportViewType.rptAvailableCollateralSDDetails, eReportViewType.rptestimatedmarginshortfall, eReportViewType.CollateralHoldingReportNon, eReportViewType.REPORT_NSDL_ACCOUNT_OPENING, eReportViewType.REPORT_NSDL_ACCOUNT_Closure, eReportViewType.REPORTS_OBO_DELETED, eReportViewType.REPORTS_Introducer_Updated, eReportViewType.REPORTS_CHECKCALI, eReportViewType.frmBSEExposureToRMSCombined, eReportViewType.REPORTHOLDING_FO_AND_CDS, eReportViewType.REPORTHOLDINGMKTPLUSPLEDGE, eReportViewType.SaudaReportonReckoner
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptSymbolCodeConversionReportBSECodeConversion
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.ReportClientDPDetailsStatement, eReportViewType.rptBSEBulkDealReport
                        ' DP detail and bulk deal reports label their code column AccountCode.
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("AccountCode"), String).Trim
                    Case eReportViewType.check_frmReportPayoutCheck
                        ' The payout check report keys its rows by AccCode.
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("AccCode"), String).Trim
                    Case eReportViewType.frmBenPopulation, eReportViewType.ReportsRMSVsNSE
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.Report_DealWiseReconcilationLogBSE ' For Opening Detail window.
                        ' The family code is read here, and the block below sends it to the
                        ' family-wise window rather than the ordinary FNO window.
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("FamilyCode"), String).Trim
                    Case Else
                        ' Any other report kind has no known code column, so the click does
                        ' nothing.
                        Return
                End Select
                ' Only the deal-wise reconciliation log goes to the family-wise FNO window held in
                ' oFrmFRClPosnFNO. Every other matched report uses ofrmClientpositionFNO.
                If m_ReportView = eReportViewType.Report_DealWiseReconcilationLogBSE Then
                    ' An instance that exists, is not disposed and is visible is reused. Its code
                    ' box is overwritten and the data retrieved again, so the window follows the
                    ' latest right-click. This path does not check whether the code is empty.
                    If Not oFrmFRClPosnFNO Is Nothing AndAlso Not oFrmFRClPosnFNO.IsDisposed AndAlso oFrmFRClPosnFNO.Visible Then
                        oFrmFRClPosnFNO.xtbClientCode.Text = l_ClientCode.Trim
                        oFrmFRClPosnFNO.Show()
                        oFrmFRClPosnFNO.BringToFront()
                        ' Retrieval is called after the code box is filled, so it works on the
                        ' code just taken from the report row.
                        oFrmFRClPosnFNO.PerformRetriveData()
                    Else
                        ' A new window is opened only when the trimmed code is non-empty.
                        ' Otherwise the click ends without any window.
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_ClientCode.Trim <> "" Then
                            ' The new instance replaces whatever the field held, including a
                            ' hidden or disposed form.
                            oFrmFRClPosnFNO = New frmClientRealTime
                            ' Setting MdiParent to g_objMDIMain makes the window an MDI child of
                            ' the main window.
                            oFrmFRClPosnFNO.MdiParent = g_objMDIMain
                            ' rptClientFNO is the view type given to this family-wise window, and
                            ' it is assigned before the code is filled and PerformRetriveData is
                            ' called.
                            oFrmFRClPosnFNO.ReportView = eReportViewType.rptClientFNO
                            ' The main-menu entry for the family-wise FNO window is disabled once
                            ' this instance is created from the report.
                            g_objMDIMain.mnuCLPosition_FamilyReports_ClPosnFNO.Enabled = False
                            ' The title is the only visible label telling this family-wise window
                            ' apart from the ordinary FNO window, since both are
                            ' frmClientRealTime.
                            oFrmFRClPosnFNO.Title = "Family Wise Client Position FNO"
                            oFrmFRClPosnFNO.xtbClientCode.Text = l_ClientCode.Trim
                            oFrmFRClPosnFNO.Show()
                            oFrmFRClPosnFNO.BringToFront()
                            oFrmFRClPosnFNO.PerformRetriveData()
                        End If
                    End If
                Else
                    ' Same reuse rule as the family-wise branch, applied to the ordinary FNO
                    ' client position window in ofrmClientpositionFNO.
                    If Not ofrmClientpositionFNO Is Nothing AndAlso Not ofrmClientpositionFNO.IsDisposed AndAlso ofrmClientpositionFNO.Visible Then
                        ofrmClientpositionFNO.xtbClientCode.Text = l_ClientCode.Trim
                        ofrmClientpositionFNO.Show()
                        ofrmClientpositionFNO.BringToFront()
                        ofrmClientpositionFNO.PerformRetriveData()
                    Else
                        ' As in the family-wise branch, an empty code leaves no window opened.
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_ClientCode.Trim <> "" Then
                            ofrmClientpositionFNO = New frmClientRealTime
                            ofrmClientpositionFNO.MdiParent = g_objMDIMain
                            ' ClientPositionStatement_FNO and the title below distinguish this
                            ' window from the family-wise one, even though both are
                            ' frmClientRealTime instances.
                            ofrmClientpositionFNO.ReportView = eReportViewType.ClientPositionStatement_FNO
                            ' Disables the main menu's own FNO client position entry, mirroring
                            ' the family-wise branch.
                            g_objMDIMain.mnuCLPosition_FNO.Enabled = False
                            ofrmClientpositionFNO.Title = "Client Position (FNO)"
                            ofrmClientpositionFNO.xtbClientCode.Text = l_ClientCode.Trim
                            ofrmClientpositionFNO.Show()
                            ofrmClientpositionFNO.BringToFront()
                            ' PerformRetriveData is called last, after ReportView, title and code
                            ' are set, so the first load uses all of them.
                            ofrmClientpositionFNO.PerformRetriveData()
                        End If
                    End If
                End If
            End If
        Catch cc As Exception
            ' Any failure, from a bad cell value to form creation, is logged with the current
            ' method. The click is otherwise dropped, so the report form stays usable.
            ErrorLog_Common(cc, MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the combined intraday Cash+FNO window for the selected row's code. Its
    ''' list of report kinds overlaps the FNO handler's but is not the same. It adds views such as
    ''' rptJVReport, rptCurrentMarginSheeetAsOn, rptMIOCStock and ReportIncomeAllocation. It has no
    ''' case for the deal-wise reconciliation log or rptAvailableCollateralSDDetailsAsOn, so those
    ''' reports do nothing here.
    ''' </summary>
    Private Sub cmnuCLIntCombined_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLIntCombined.Click
        Try
            Dim l_ClientCode As String = Nothing

            ' The same validselect gate and current row index are used as in the FNO handler.
            If validselect() Then
                ' Most cases read the ClientCode column. The rest differ only in the column name,
                ' which can be "Client Code", "Scrip Name", "AccountCode" or "AccCode".
                Select Case m_ReportView
                    Case eReportViewType.ReportConsolidatedNetPositionAcrossClients, eReportViewType.ReportConsolidatedNetPositionAcrossClients_AsOn, eReportViewType.FrmShortCoverConsolidatedNetPosition, eReportViewType.FrmShortCoverConsolidatedNetPositionAsOn, eReportViewType.FrmShortCoverConsolidatedNetPositionBalancesVsBarcodeValuesAsOn, eReportViewType.FrmShortCoverConsolidatedNetPositionBalancesVsBarcodeValues, eReportViewType.FrmShortCovertReportBranchwise, eReportViewType.FrmShortCovertReportSubBrokerwise, eReportViewType.FrmShortCovertReportBranchSubBrokerwise, eReportViewType.FrmShortCovertReportTraderwise, eReportViewType.frmReportUnusedCollateralAnalysis, eReportViewType.frmReportPayoutRegister, eReportViewType.ReportClosingStockAndPLStatement, eReportViewType.rptMIOCStock, eReportViewType.rptMarginShortfallReport, eReportViewType.rptPriceTickBulk, eReportViewType.rptClosingStockWithPL_AsOnCash, eReportViewType.rptClosingStockWithPL_AsOnFO, eReportViewType.frmReportsRMS_AsOnBurse, eReportViewType.frmReportsRMS_BufferVsBalance_AsOnBurse, eReportViewType.ReportsRMSVsBSE_AsOnBurse, eReportViewType.ReportsRMSToCoverVsBSE_AsOnBurse, eReportViewType.ReportsRMSBufferVsBSE_AsOnBurse, eReportViewType.ReportsRMSVsNSE_AsOnBurse, eReportViewType.ReportsCollateralUnused_AsOnBurse, eReportViewType.ReportsCollateralLTVLessThan20_AsOnBurse, eReportViewType.ReportsLTVAnalysis_AsOnBurse, eReportViewType.ReportsLTVAnalysisSmaller_AsOnBurse, eReportViewType.ReportSecuritiesObligation_AsOnBurse, eReportViewType.ReportsOpenPosBeyondMargin_AsOnBurse, eReportViewType.ReportsOpenPosBeyondMarginCumulative_AsOnBurse, eReportViewType.ReportsClientwiseCollateralSecurityWiseBreakupCash_AsOnBurse, eReportViewType.ReportsClientwiseCollateralSecurityWiseBreakupCash_WithoutHaircut_AsOnBurse, eReportViewType.ReportsReuseInfo_AsOnBurse, eReportViewType.rptCollateralSecuritywiseBreakup, eReportViewType.rptCollateralSecuritywiseBreakupConsolidated, eReportViewType.ReportIncomeAllocation
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim

                    Case eReportViewType.ReportsClientwisePositionInFOContracts, eReportViewType.ReportRMS_AsOnBurse_eligible_Nse_Fo, eReportViewType.ReportRMS_AsOnBurse_eligible_Nse_Cd, eReportViewType.frmSebiMarginShort
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptLedgerSharingBSE
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Client Code"), String).Trim
                    Case eReportViewType.frmSebiMarginShortAsOn, eReportViewType.frmReportSebiMarginShortNSEFO, eReportViewType.frmReportSebiMarginShortNSEFOAsOn
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptScripWiseMarginCalculationStatement, eReportViewType.rptscripwisemargincalculationstatementgrosscollateral
                        ' The scrip name is passed on as if it were a client code, exactly as in
                        ' the FNO handler.
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Scrip Name"), String).Trim
                    Case eReportViewType.CmbCliCshFoDtlRptCshSsnReuseBalAmt, eReportViewType.CmbCliCshFoDtlRptDefaulters, eReportViewType.CmbCliCshFoDtlRptDefaultersYstdy, eReportViewType.CmbCliCshFoDtlRptFO, eReportViewType.FrmCliShtPosRecPNLAnalReportStockWise, eReportViewType.FrmCliShtPosRecPNLAnalReportFNO, eReportViewType.rptClosingStockSebiCmDFO, eReportViewType.frmReportsRMS_PayIn_NewPayin
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.frmReportCommodityDefaulters, eReportViewType.FrmComCliFODetailsRptFoBalanceAmount, eReportViewType.FrmComCliFODetailsRptFoMargin, eReportViewType.CommodityLegerSharing, eReportViewType.CommoditySbSummaryReport
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.ReportRMSRatioToCash_AsOnBurse, eReportViewType.ReportRMSRatioToFO_AsOnBurse, eReportViewType.ReportRMSNONRatio_AsOnBurse, eReportViewType.ReportRMSRatioToCash, eReportViewType.ReportRMSRatioToFO, eReportViewType.ReportRMSNONRatio, eReportViewType.FrmShortCoverMarginVsCollateralSegementWise, eReportViewType.FrmShortCoverMarginVsCollateralSegementWiseAsOn, eReportViewType.FrmShortCoverMarginVsCollateralLimitVsSubLimit, eReportViewType.FrmReportCombinedMarginVsCollectionAsOn
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.ShortCoverMarginVsCollateralSegementWise, eReportViewType.ShortCoverMarginVsCollateralSegementWiseAsOn, eReportViewType.ShortCoverMarginVsCollateralTypeWise, eReportViewType.FrmShortCoverEODPosition, eReportViewType.FrmShortCoverEODPositionAsOn, eReportViewType.frmShortCoverConsolidatedDetailsByBranchWithBrokerage, eReportViewType.frmShortCoverConsolidatedDetailsByBranchWithBrokerageReportAsOn, eReportViewType.Report_Litigation
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.frmReportsRMS_BufferVsBalance
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Client Code"), String).Trim
                    Case eReportViewType.frmReportsRMS_CollateralEvaluation
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptSymbolCodeConversionReportBSECodeConversion
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptWithdrawableamountRCCOSharingStaticDetails, eReportViewType.frm_rptBurseExcessAmount_DPShortageAmount, eReportViewType.rptDPWiseHoldingValueReport, eReportViewType.ReportDpSecurityPosition, eReportViewType.ReportDpSecurityPositionAsOn, eReportViewType.ReportDpSecurityPositionConsFamily, eReportViewType.ReportDpSecurityPositionConsFamilyAsOn, eReportViewType.frmReportPledgedStatement, eReportViewType.ReportsClosingStock, eReportViewType.rptAvailableCollateralSDDetails, eReportViewType.rptestimatedmarginshortfall, eReportViewType.CollateralHoldingReportNon, eReportViewType.REPORT_NSDL_ACCOUNT_OPENING, eReportViewType.REPORT_NSDL_ACCOUNT_Closure, eReportViewType.REPORTS_OBO_DELETED, eReportViewType.REPORTS_Introducer_Updated, eReportViewType.REPORTS_CHECKCALI, eReportViewType.frmBSEExposureToRMSCombined, eReportViewType.REPORTHOLDING_FO_AND_CDS, eReportViewType.REPORTHOLDINGMKTPLUSPLEDGE, eReportViewType.SaudaReportonReckoner
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptBSEBulkDealReport, eReportViewType.ReportClientDPDetailsStatement
                        ' Bulk deal and client DP detail reports use AccountCode as their code
                        ' column here too.
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("AccountCode"), String).Trim
                    Case eReportViewType.rptCurrentMarginSheeetAsOn
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.check_frmReportPayoutCheck
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("AccCode"), String).Trim
                    Case eReportViewType.frmBenPopulation, eReportViewType.ReportsRMSVsNSE
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case eReportViewType.rptJVReport
                        l_ClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case Else
                        ' Unlisted report kinds leave the intraday window untouched.
                        Return
                End Select

                ' Only one combined intraday window is kept, in ofrmClientpositionIntraCombined. A
                ' visible one is re-pointed at the new code and refreshed without checking for an
                ' empty code.
                If Not ofrmClientpositionIntraCombined Is Nothing AndAlso Not ofrmClientpositionIntraCombined.IsDisposed AndAlso ofrmClientpositionIntraCombined.Visible Then
                    ofrmClientpositionIntraCombined.xtbClientCode.Text = l_ClientCode.Trim
                    ofrmClientpositionIntraCombined.Show()
                    ofrmClientpositionIntraCombined.BringToFront()
                    ofrmClientpositionIntraCombined.PerformRetriveData()
                Else
                    ' A new intraday window is created only for a non-empty trimmed code.
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_ClientCode.Trim <> "" Then
                        ofrmClientpositionIntraCombined = New frmClientRealTime
                        ofrmClientpositionIntraCombined.MdiParent = g_objMDIMain
                        ' rptIntradayPosition is the view type for the Cash+FNO intraday window,
                        ' and it is set before the code and the retrieval.
                        ofrmClientpositionIntraCombined.ReportView = eReportViewType.rptIntradayPosition
                        ' The main menu's intraday combined entry is disabled once this window is
                        ' created from the report.
                        g_objMDIMain.mnuCLPosition_IntCombined.Enabled = False
                        ofrmClientpositionIntraCombined.Title = "Intraday Combined (Cash+FNO)"
                        ofrmClientpositionIntraCombined.xtbClientCode.Text = l_ClientCode.Trim
                        ofrmClientpositionIntraCombined.Show()
                        ofrmClientpositionIntraCombined.BringToFront()
                        ' Retrieval runs after the code box is filled, so the window loads data
                        ' for the code read from the selected row.
                        ofrmClientpositionIntraCombined.PerformRetriveData()
                    End If
                End If
            End If
        Catch cc As Exception
            ' Errors are logged with the method name and the click is abandoned, leaving any
            ' existing intraday window as it was.
            ErrorLog_Common(cc, MethodInfo.GetCurrentMethod())
        End Try
    End Sub

#End Region


End Class
End Namespace
