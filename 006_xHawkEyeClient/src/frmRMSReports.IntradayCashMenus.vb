' Two context-menu handlers on the report form take the row selected in the report grid and open
' an intraday cash position window for the code found in that row. Each handler checks the
' selection, then maps the active report view to the grid column that holds the code. It then
' either refreshes the window that is already open or builds a new MDI child for it. Each handler
' keeps its open window in its own form-level field, so repeated clicks reuse one window instead
' of stacking copies. The segment-wise handler accepts a narrower set of report views than the
' plain cash handler.
Imports C1.Win.C1FlexGrid

Imports UTIL
Imports ClientCommonUtilities
Imports xHawkEyeStructures.mdlStructures

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports xHawkEyeStructures
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

#Region " Intraday position(Cash) "
    ''' <summary>
    ''' Handles the intraday cash menu item. It reads a code from the current grid row and shows it
    ''' in the intraday cash real-time window, reusing that window while it is still open and
    ''' visible.
    ''' </summary>
    Private Sub cmnuCLPosnIntCash_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCLPosnIntCash.Click
        Try
            ' This stays Nothing when the view is not listed, but that case leaves through Case
            ' Else before any use. So the Trim calls below never see Nothing.
            Dim l_strClientCode As String = Nothing
            ' validselect runs first so that m_iCurrRow refers to a row the grid selection allows.
            ' When it returns False, nothing else happens.
            If validselect() = False Then Exit Sub

            ' The branches differ only in the column name they read, because the header text
            ' varies by report: "ClientCode", "Client Code", "AccountCode", "AccCode" or "Scrip
            ' Name".
            Select Case m_ReportView
                ' Every view in this first group reads "ClientCode". Many later groups read the
                ' same column and are separate Case lines only by grouping.
                Case eReportViewType.RMSSummary_CMLimits, eReportViewType.RMSSummary_CMConsolidated, eReportViewType.RMSSummary_CMExposure, eReportViewType.RMSSummary_CMTurnover, eReportViewType.clPosition_cashDeliveryPos, _
                        eReportViewType.RMSSummary_CM_CMScripwise, eReportViewType.RMSSummary_CMScripwise_CM, _
                        eReportViewType.clPosition_cashOpenPos, eReportViewType.RMSBrokerageRateReport, eReportViewType.RMS_TradeSheetCash, _
                           eReportViewType.ContractNoteDispatch, eReportViewType.ContractNoteProcessing, eReportViewType.RMSContractNoteKYC, eReportViewType.Account, _
                           eReportViewType.OBI, eReportViewType.CreditDeposit, eReportViewType.NCDX_Commodities, eReportViewType.DematPosition, eReportViewType.AccLog _
                           , eReportViewType.Trade_Information, eReportViewType.RMSMarginInterestService, _
                           eReportViewType.FNOOnlineCodeCreation, eReportViewType.FNOOnlineShareLimits, eReportViewType.BoardLotChange, eReportViewType.MTFFinancier, _
                           eReportViewType.BracketOrderInfo, eReportViewType.RMSHDFCIncentive, eReportViewType.InactiveClientCreation, eReportViewType.BlockDeal, eReportViewType.PMS
                    ' The cell is read by column name, so the active grid must have a column with
                    ' exactly this name. A missing column, or a cell that CStr cannot convert,
                    ' raises an exception that the Catch below logs, and no window opens.
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.RMSSummary_TradeWise
                    ' This view labels the column with a space, "Client Code", so the "ClientCode"
                    ' key used elsewhere would not match here.
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                Case eReportViewType.RMSSummary_CMIndentDetails, eReportViewType.CMClientPortfolioMSRates, _
                     eReportViewType.DormantClients, eReportViewType.LicenceActivation
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.RMSSummary_CMScripwise, eReportViewType.RMSSummary_CM_CMScripwiseEmployee, eReportViewType.RMSSummary_CMScripwiseDealer
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.RMSSummary_CMScripwise_scripwise, eReportViewType.RMSSummary_CM_CMScripwise_scripwise
                    ' For the scrip-wise-by-scrip views, the value copied is the scrip name, and
                    ' it goes into the client code box just as a client code would.
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Scrip Name")).Trim

                Case eReportViewType.RMSSummary_CMLimitChange, eReportViewType.RMSSummary_CMLimitPercentChange, eReportViewType.CMPledgeUnpledge, eReportViewType.NetPositionWise, eReportViewType.ObligationsSettlement, eReportViewType.CashPosdN10days, eReportViewType.MF_Details, eReportViewType.MoneyLedger

                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.BenePosition, eReportViewType.BeneRecords, eReportViewType.RMSBrokerageSlab, eReportViewType.RMSClientCharges, eReportViewType.BeneHoldings
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.RMSSummaryFO_FOLimits, eReportViewType.RMSSummaryFO_FOLimitChange, eReportViewType.RMSSummaryFO_FOLimitPercentChange, eReportViewType.CurrentStockFeatures, eReportViewType.CSFCurrentlySuspendedScrips, eReportViewType.RMSCSFMarketLots, _
                     eReportViewType.CSFExposureMargin, eReportViewType.CSFPriceBand, eReportViewType.CSFMarketWideLimit, eReportViewType.PMLA

                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.SLBM_Lend, eReportViewType.SLBM_Borrow, eReportViewType.SLBM_Positions, eReportViewType.SLBM_Obligations, _
                     eReportViewType.SLBM_Recall, eReportViewType.SLBM_Repay, eReportViewType.SLBM_Margin, eReportViewType.SLBM_Trades
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.TradeEnquiry_balancedDispatch
                    ' The balanced dispatch enquiry also uses the spaced header "Client Code".
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                Case eReportViewType.RMSMTMSummary

                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.RMSMTMDetails
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.NCDX_Delivery_GTD, eReportViewType.NCDX_Delivery_SlugBook, eReportViewType.NCDX_Trade_View, eReportViewType.DdpiRequestCorporate, eReportViewType.DdpiRequest, eReportViewType.DPScripwise, _
                     eReportViewType.MarginCall, eReportViewType.ClientLedger, eReportViewType.ClientHoldings, eReportViewType.ClientBankDetails, eReportViewType.ClientNominee, _
                     eReportViewType.ClientSegmentActivation, eReportViewType.ClientKYCModification, eReportViewType.ClientFundPayout, eReportViewType.ClientFundPayin, _
                     eReportViewType.ClientMarginStatement, eReportViewType.ClientPledgeRequest, eReportViewType.ClientUnpledgeRequest

                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.abnormal_trades
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.BulkDeals, eReportViewType.LargeDeals
                    ' Bulk and large deal reports keep the code under "AccountCode".
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("AccountCode")).Trim
                Case eReportViewType.DeliveryDetailsPrint
                    ' The delivery print view keeps it under "AccCode".
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("AccCode")).Trim

                Case eReportViewType.Tradesheet, eReportViewType.TSheetCash
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.CreateNasClientDetails
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case Else
                    ' Any other report view has no column mapped, so the click is ignored without
                    ' a message.
                    Exit Sub

            End Select
            ' Reuse needs all three conditions: the field is set, the form is not disposed, and
            ' Visible is True. A hidden but undisposed window fails the test, and a new instance
            ' created below overwrites the field.
            If Not (ofrmClientpositionIntraCash Is Nothing) AndAlso Not ofrmClientpositionIntraCash.IsDisposed AndAlso ofrmClientpositionIntraCash.Visible = True Then
                ' The code is set before PerformRetriveData so that retrieval runs for the newly
                ' picked code. On this path an empty code is passed through unchecked.
                ofrmClientpositionIntraCash.xtbClientCode.Text = l_strClientCode.Trim
                ofrmClientpositionIntraCash.Show()
                ofrmClientpositionIntraCash.BringToFront()
                ' Data is pulled again even though the window already existed, so its contents
                ' follow the latest selection.
                ofrmClientpositionIntraCash.PerformRetriveData()
            Else
                ' A new window is created only when the trimmed code is non-empty. For example, a
                ' row whose ClientCode cell is blank or all spaces opens nothing.
                If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_strClientCode.Trim <> "" Then
                    ' The new instance is stored in the form-level field, so the next click finds
                    ' it and takes the reuse branch.
                    ofrmClientpositionIntraCash = New frmClientRealTime
                    ' This attaches the window to g_objMDIMain as its MDI parent, so it opens
                    ' inside that frame.
                    ofrmClientpositionIntraCash.MdiParent = g_objMDIMain
                    ' ReportView tells the shared frmClientRealTime class which report to show.
                    ' Here it is the intraday cash view; the segment-wise handler passes
                    ' clPosition_IntCashSegWise instead.
                    ofrmClientpositionIntraCash.ReportView = eReportViewType.clPosition_IntCash
                    ' The matching main-menu entry is disabled only when this handler creates the
                    ' window. The reuse path leaves the menu as it is.
                    g_objMDIMain.mnuCLPosition_IntCash.Enabled = False
                    ofrmClientpositionIntraCash.Title = "Intraday Cash"
                    ' As on the reuse path, the code is in place before Show and
                    ' PerformRetriveData.
                    ofrmClientpositionIntraCash.xtbClientCode.Text = l_strClientCode.Trim
                    ofrmClientpositionIntraCash.Show()
                    ofrmClientpositionIntraCash.BringToFront()
                    ofrmClientpositionIntraCash.PerformRetriveData()
                End If
            End If

        Catch ex As Exception
            ' Every failure in the handler, including grid lookup errors, is logged with the
            ' current method and not rethrown. The click then simply has no visible effect.
            UTIL.mdlLog.ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
#End Region
#Region " Intraday position(Cash) segment wise "
    ''' <summary>
    ''' Follows the same flow as the intraday cash handler, but drives a separate window field and
    ''' opens frmClientRealTime in its segment-wise view.
    ''' </summary>
    Private Sub cmnuCPosnCashSegWise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCPosnCashSegWise.Click
        Try
            Dim l_strClientCode As String = Nothing
            If validselect() = False Then Exit Sub

            Select Case m_ReportView
                ' Unlike the plain cash handler, this list lacks the CM limits, consolidated,
                ' exposure, turnover and cash delivery position views. Clicking in those reports
                ' therefore exits at Case Else.
                Case eReportViewType.RMSSummary_CM_CMScripwise, eReportViewType.RMSSummary_CMScripwise_CM, _
                        eReportViewType.clPosition_cashOpenPos, eReportViewType.RMSBrokerageRateReport, eReportViewType.RMS_TradeSheetCash, _
                        eReportViewType.ContractNoteDispatch, eReportViewType.ContractNoteProcessing, eReportViewType.RMSContractNoteKYC, eReportViewType.Account, _
                        eReportViewType.OBI, eReportViewType.CreditDeposit, eReportViewType.NCDX_Commodities, eReportViewType.DematPosition, eReportViewType.AccLog _
                        , eReportViewType.Trade_Information, eReportViewType.RMSMarginInterestService, _
                        eReportViewType.FNOOnlineCodeCreation, eReportViewType.FNOOnlineShareLimits, eReportViewType.BoardLotChange, eReportViewType.MTFFinancier, _
                        eReportViewType.BracketOrderInfo, eReportViewType.RMSHDFCIncentive, eReportViewType.InactiveClientCreation, eReportViewType.BlockDeal, eReportViewType.PMS
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case eReportViewType.RMSSummary_TradeWise
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim
                ' CMClientPortfolioMSRates is also missing from this group, so that view opens
                ' nothing here either.
                Case eReportViewType.RMSSummary_CMIndentDetails, _
                     eReportViewType.DormantClients, eReportViewType.LicenceActivation
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.RMSSummary_CMScripwise, eReportViewType.RMSSummary_CM_CMScripwiseEmployee, eReportViewType.RMSSummary_CMScripwiseDealer
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.RMSSummary_CMScripwise_scripwise, eReportViewType.RMSSummary_CM_CMScripwise_scripwise
                    ' As in the other handler, the scrip name goes into the client code box for
                    ' these views.
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Scrip Name")).Trim

                Case eReportViewType.RMSSummary_CMLimitChange, eReportViewType.RMSSummary_CMLimitPercentChange, eReportViewType.CMPledgeUnpledge, eReportViewType.NetPositionWise, eReportViewType.ObligationsSettlement, eReportViewType.CashPosdN10days, eReportViewType.MF_Details, eReportViewType.MoneyLedger

                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.BenePosition, eReportViewType.BeneRecords, eReportViewType.RMSBrokerageSlab, eReportViewType.RMSClientCharges, eReportViewType.BeneHoldings
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.RMSSummaryFO_FOLimits, eReportViewType.RMSSummaryFO_FOLimitChange, eReportViewType.RMSSummaryFO_FOLimitPercentChange, eReportViewType.CurrentStockFeatures, eReportViewType.CSFCurrentlySuspendedScrips, eReportViewType.RMSCSFMarketLots, _
                     eReportViewType.CSFExposureMargin, eReportViewType.CSFPriceBand, eReportViewType.CSFMarketWideLimit, eReportViewType.PMLA

                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.SLBM_Lend, eReportViewType.SLBM_Borrow, eReportViewType.SLBM_Positions, eReportViewType.SLBM_Obligations, _
                     eReportViewType.SLBM_Recall, eReportViewType.SLBM_Repay, eReportViewType.SLBM_Margin, eReportViewType.SLBM_Trades
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.TradeEnquiry_balancedDispatch
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim
                Case eReportViewType.RMSMTMSummary
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.RMSMTMDetails
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.NCDX_Delivery_GTD, eReportViewType.NCDX_Delivery_SlugBook, eReportViewType.NCDX_Trade_View, eReportViewType.DdpiRequestCorporate, eReportViewType.DdpiRequest, eReportViewType.DPScripwise, _
                     eReportViewType.MarginCall, eReportViewType.ClientLedger, eReportViewType.ClientHoldings, eReportViewType.ClientBankDetails, eReportViewType.ClientNominee, _
                     eReportViewType.ClientSegmentActivation, eReportViewType.ClientKYCModification, eReportViewType.ClientFundPayout, eReportViewType.ClientFundPayin, _
                     eReportViewType.ClientMarginStatement, eReportViewType.ClientPledgeRequest, eReportViewType.ClientUnpledgeRequest
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.abnormal_trades
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.BulkDeals, eReportViewType.LargeDeals
                    ' Bulk and large deals again read "AccountCode", matching the first handler.
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("AccountCode")).Trim
                Case eReportViewType.DeliveryDetailsPrint
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("AccCode")).Trim
                Case eReportViewType.Tradesheet, eReportViewType.TSheetCash
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case eReportViewType.CreateNasClientDetails
                    l_strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case Else
                    ' Unmapped views leave without touching the segment-wise window.
                    Exit Sub
            End Select
            ' The segment-wise window has its own field, so it can be open alongside the intraday
            ' cash window, and each is reused independently.
            If Not (ofrmClientpositionIntraCashSegWise Is Nothing) AndAlso Not ofrmClientpositionIntraCashSegWise.IsDisposed AndAlso ofrmClientpositionIntraCashSegWise.Visible = True Then
                ofrmClientpositionIntraCashSegWise.xtbClientCode.Text = l_strClientCode.Trim
                ofrmClientpositionIntraCashSegWise.Show()
                ofrmClientpositionIntraCashSegWise.BringToFront()
                ' Retrieval reruns for the new code, mirroring the refresh in the first handler.
                ofrmClientpositionIntraCashSegWise.PerformRetriveData()
            Else
                ' The same rule applies: only a non-empty trimmed code creates a new segment-wise
                ' window.
                If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_strClientCode.Trim <> "" Then
                    ofrmClientpositionIntraCashSegWise = New frmClientRealTime
                    ofrmClientpositionIntraCashSegWise.MdiParent = g_objMDIMain
                    ' Selects the segment-wise view in the shared window class, which is what
                    ' makes this window differ from the plain intraday cash one.
                    ofrmClientpositionIntraCashSegWise.ReportView = eReportViewType.clPosition_IntCashSegWise
                    ' Disables the segment-wise main menu entry, not the plain intraday cash one.
                    g_objMDIMain.mnuCLPosition_IntCashSegWise.Enabled = False
                    ofrmClientpositionIntraCashSegWise.Title = "Intraday Cash Segment Wise"
                    ofrmClientpositionIntraCashSegWise.xtbClientCode.Text = l_strClientCode.Trim
                    ofrmClientpositionIntraCashSegWise.Show()
                    ofrmClientpositionIntraCashSegWise.BringToFront()
                    ' Retrieval runs last, after the MDI parent, view, title and code are all set.
                    ofrmClientpositionIntraCashSegWise.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed exactly as in the first handler, so a failed lookup
            ' leaves the segment-wise window unchanged.
            UTIL.mdlLog.ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
#End Region

End Class
End Namespace
