' Two context-menu handlers on the summary form open a client-position window for the row selected
' in the report grid. Each handler uses the current report view (m_ReportView) to choose which
' grid column holds the key to pass on. That column is usually "ClientCode", but can be "Client
' Code", "Scrip Name", "AccountCode", "AccCode" or, for branch details, "EntityID" from a second
' grid. If the target window is already open and visible, it is reused: its client code box is
' overwritten and its data reloaded. Otherwise a new frmClientRealTime is created as an MDI child,
' the matching main-menu item is disabled, and the window is shown and loaded. Both handlers rely
' on validselect() passing and on m_iCurrRow indexing the selected row, and any exception is
' logged rather than rethrown.
Imports System.Reflection
Imports UTIL.mdlLog
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.mdlStructures.eReportViewType
Imports BONotificationClientServer
Imports CheckedComboBox.ucCheckedComboBox
Imports UTIL.mdlExportExcel
Imports C1.Win.C1FlexGrid
Namespace xHawkEyeClient


    Partial Public Class frmSummary
        Inherits System.Windows.Forms.Form

#Region " Variable's "

        ''' <summary>
        ''' Selects both the column each handler reads and whether the click does anything at all; a
        ''' view missing from a handler's Select Case makes that menu item a silent no-op.
        ''' </summary>
        Private m_ReportView As xHawkEyeStructures.mdlStructures.eReportViewType
        ''' <summary>
        ''' Used unchecked as a row index into CfgReport, or into cfgBrSummaryDetails for branch
        ''' details, so it must already point at the row the user picked when these handlers run.
        ''' </summary>
        Private m_iCurrRow As Integer

#End Region

#Region "CLPosn With BOD"

        ''' <summary>
        ''' Opens or refreshes the "Client Position with BOD" window, held in
        ''' ofrmClientpositionWithBOD, for the key read from the current row.
        ''' </summary>
        Private Sub cmnuCLPosnWithBOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnWithBOD.Click
            Dim szClientCode As String
            Try

                'Check the selected row.
                If validselect() = True Then


                    ' Every Case that falls through assigns this, and Case Else leaves the Sub, so
                    ' the code reaching the display step never uses the initial Nothing. An empty
                    ' cell that yields Nothing would throw at ToString, and that is caught and
                    ' logged below.
                    szClientCode = Nothing
                    'get the ClientCode for CLPosition Report
                    Select Case m_ReportView

                        ' Most views expose the key as "ClientCode". For example, in ePandLView
                        ' with a row holding " A100 ", szClientCode becomes "A100". This list
                        ' differs from the cash handler's: eRealTime_CLPosn and the
                        ' open-buy/open-sell quantity views, among others, are accepted only here.
                        Case ePandLView, eRealTime_CLPosn, eCashCommoditySegmentWise, eCashSectorWiseClientExposure, eCLPosnWithOpenBuyQty, eCLPosnWithOpenBuyQtyLoss, eCLPosnWithOpenBuyQtyProfit, eCLPosnWithOpenSellQty, eCLPosnWithOpenSellQty_Profit, eCLPosnWithOpenSellQty_Loss, eFutureCLPosn, eCKV_ClientExposure, eCKV_ClientsBrok_Static, eCKV_INC_EXC_Brok_Static, eCKV_Clients_With_ChangedSlab, eCKV_Clients_With_Inc_Slab, eCKV_Clients_With_Dec_Slab, CrossMarginOpenPosition, eFullMarginShortfallReport, eCLPosnWithOpenSellQty_Settled, eFullMarginClientExposure, eCLPosnWithOpenSellQty_Loss_Settled, ConsolidatedROFOVROrder, eApplicableBrokerage, eOpenPositionBrokerage_OpeningVR, eOpenPositionBrokerage_ClosingVR, eApplicableBrokerage_Incremental, eApplicableBrokerage_Percent_Incremental, eApplicableBrokerage_Incremental_Gainers, eApplicableBrokerage_Incremental_Losers, eSEBI_INTERNAL_brokerageReport, rptFinancePayin, rptFinancePayout, eMemberTurnOverReport, CLPosnWithOpenSellQty_ROFOVROrder, SellUnderlyingShare_Derivative, charges_Reco_Tax
                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim


                        ' This view's grid titles the column "Client Code" with a space, so
                        ' reading "ClientCode" here would not find it.
                        Case CLPosn_User

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("Client Code").ToString.Trim

                        Case CLPosnWithClientDetails, eTrailOpenPositionbroakage, eNALClientDetails, ModifiedBrokerage_ClientDetails, ClosedPositionDetails

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case CLPosnSales2Client_Purchase, eCKV_Client_Bod_Bal, eCLGapValue

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case frmNSEDP, eScripwise_DP_Summary

                            ' For these views the value passed on comes from "Scrip Name", so the
                            ' client position window's code box receives a scrip name.
                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("Scrip Name").ToString.Trim

                        Case eCashLedgerSegment_OpenPosition, eCashLedgerSegment_OpenPosition_6CrLoss, eCashLedgerSegment_OpenPosition_DepoLoss, eOthers, eSplouts, eNoRefLoss, eAutoSquareOff, eMarginViolationTradingLoss

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eClientwise_OpenPosn_Galdera, eSymbolwise_OpenPosn_Galdera, eScripwiseExpiry_OpenPosn_Galdera, eTopExposureClients, eApplicableBrokerage_Fresh

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                            'EOD Management
                        Case EODCashLedgerBalance, EODFoLedgerBalance, EODDerivativeSBU, EODRiskMonitoringFO, EODRiskMonitoringCA, EODFoLedgerBrok, EODFundWithSwing, EODFundWithOutSwing, EODMARTClientsBrok, EODClientLedgerBalance

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case EODCL_NoBranch_NoSBU, EODCL_NoSBU, EODCL_NoBranch, EODCL_SegmentWise, EODCALedgerBrok, BOD_FOLedgerBalance, BOD_CASHLedgerBalance, EOD_Financial_Details

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eCLDetailsUserWise

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("Client Code").ToString.Trim

                        Case eEODGroupLedgerBalance

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eEODCommodityDetailswise_OpenPosition

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        ' eCLPosnWithMTMMargin, eScripWiseCLPosn_ClientBuyQty, eCLPosnWith_SCMCash
                        ' and SpotRate_Adjustment are handled here but not in the cash handler.
                        Case eCLPosnWithMTMMargin, eCLPosnWithOpenSellQty_SettlementWise, eCLPosnWithOpenSellQtyLoss_SettlementWise, eScripWiseCLPosn_ClientBuyQty, eCLPosnWithAutoSelectionofSettlement, eCLPosnWithAutoBorrowDate, eCLPosnWith_SCMCash, eScripWisePosn, eNPATermClientSummary, SpotRate_Conversion, eprivilegeremovedclient_Clawback_LimitSquare, eOptionLotSensitivity, eNPATermClientSummaryNew_Rejected, eCLPosnWithClosingDP, eBalance_Mstr_NegDP, eCLtwistOF_OpVol, eCLtwistOF_OpVolLoss, eCLtwistOF_CloVolLoss, eCLtwistOF_CloVol, eCLtwistOF_MonVol, eCLtwistOF_MonVolLoss, SpotRate_Adjustment

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case frmClientDetails, eDematAccount

                            ' Client-detail and demat views key rows by "AccountCode" rather than
                            ' "ClientCode".
                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("AccountCode").ToString.Trim


                        Case eLedgerWithCM

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case frmSebi

                            ' The SEBI view stores the key under "AccCode".
                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("AccCode").ToString.Trim

                        Case frmSummary_ROE, eSEBI_Branchwise_BOD

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eBranchDetails

                            ' Reads from cfgBrSummaryDetails instead of CfgReport, using the same
                            ' m_iCurrRow, so in this view that index must refer to the branch
                            ' summary grid.
                            szClientCode = cfgBrSummaryDetails.Rows(m_iCurrRow).Item("EntityID").ToString.Trim

                        ' Unlisted views leave without opening a window or logging anything.
                        Case Else
                            'do nothing
                            Exit Sub
                    End Select

                    'set and display the form
                    If (Not ofrmClientpositionWithBOD Is Nothing) AndAlso (Not ofrmClientpositionWithBOD.IsDisposed) AndAlso ofrmClientpositionWithBOD.Visible Then

                        ' Reuse requires the window to exist, not be disposed and be visible;
                        ' AndAlso stops IsDisposed being read on Nothing. A hidden but live
                        ' instance fails this test and gets replaced. Unlike the creation branch,
                        ' this path does not check for a blank code.
                        ofrmClientpositionWithBOD.xtbClientCode.Text = szClientCode.Trim

                        ofrmClientpositionWithBOD.Show()
                        ofrmClientpositionWithBOD.BringToFront()
                        ' The new code is written to xtbClientCode before PerformRetriveData runs,
                        ' so the reload happens after the new code is already in place.
                        ofrmClientpositionWithBOD.PerformRetriveData()

                    Else

                        ' And binds tighter than Or, and m_iCurrRow cannot equal -1 and 0 at once,
                        ' so only a blank trimmed code stops creation here. For example, a
                        ' ClientCode cell of "   " trims to "" and no window opens.
                        If m_iCurrRow = -1 And m_iCurrRow = 0 Or szClientCode.Trim = "" Then
                            'do nothing
                        Else
                            ' Each creation replaces the shared reference, so later clicks find
                            ' and reuse this instance while it stays visible.
                            ofrmClientpositionWithBOD = New frmClientRealTime
                            ofrmClientpositionWithBOD.MdiParent = g_objMDIMain
                            ' ReportView is set to eRealTime_ClientPositionWithBOD, which puts the
                            ' generic frmClientRealTime into BOD mode before it is shown.
                            ofrmClientpositionWithBOD.ReportView = eRealTime_ClientPositionWithBOD
                            ' Disables the main-menu entry for the same report while this window
                            ' is open.
                            g_objMDIMain.mnuCLPosition_CLPosnWithBOD.Enabled = False
                            ofrmClientpositionWithBOD.Title = "Client Position with BOD"
                            ofrmClientpositionWithBOD.xtbClientCode.Text = szClientCode.Trim
                            ofrmClientpositionWithBOD.Show()
                            ofrmClientpositionWithBOD.BringToFront()
                            ofrmClientpositionWithBOD.PerformRetriveData()
                        End If

                    End If

                End If


            Catch ex As System.Exception
                ' Logs the exception together with this method's metadata, so a bad column name or
                ' row index ends here instead of reaching the caller.
                ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
            End Try
        End Sub

#End Region

#Region "CLPosn_Cash->"

        ''' <summary>
        ''' Mirrors the BOD handler but drives ofrmClientpositionCash in eCLPosn_Cash mode; its
        ''' accepted views differ, so the same grid row may open one window and not the other.
        ''' </summary>
        Private Sub cmnuCLPosnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnCash.Click
            Dim szClientCode As String
            Try

                'Check the selected row.
                If validselect() = True Then


                    ' Cleared so that only a matched Case supplies the key; Case Else exits before
                    ' it is used.
                    szClientCode = Nothing
                    'get the ClientCode for CLPosition Report
                    Select Case m_ReportView

                        ' eCLPosn_ShortValue is accepted only by this handler, while
                        ' eRealTime_CLPosn, the open-buy quantity views and charges_Reco_Tax are
                        ' absent here and fall to Case Else.
                        Case ePandLView, eCashCommoditySegmentWise, eCashSectorWiseClientExposure, eCLPosnWithOpenSellQty_Profit, eCLPosnWithOpenSellQty_Loss, eFutureCLPosn, eCKV_ClientExposure, eCKV_ClientsBrok_Static, eCKV_INC_EXC_Brok_Static, eCKV_Clients_With_ChangedSlab, eCKV_Clients_With_Inc_Slab, eCKV_Clients_With_Dec_Slab, CrossMarginOpenPosition, eFullMarginShortfallReport, eCLPosnWithOpenSellQty_Settled, eFullMarginClientExposure, eCLPosnWithOpenSellQty_Loss_Settled, ConsolidatedROFOVROrder, eApplicableBrokerage, eOpenPositionBrokerage_OpeningVR, eOpenPositionBrokerage_ClosingVR, eApplicableBrokerage_Incremental, eApplicableBrokerage_Percent_Incremental, eApplicableBrokerage_Incremental_Gainers, eApplicableBrokerage_Incremental_Losers, eSEBI_INTERNAL_brokerageReport, rptFinancePayin, rptFinancePayout, eMemberTurnOverReport, eCLPosn_ShortValue

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case CLPosn_User

                            ' Same spaced "Client Code" column as in the BOD handler for this
                            ' view.
                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("Client Code").ToString.Trim

                        Case CLPosnWithClientDetails, eTrailOpenPositionbroakage, eNALClientDetails, ModifiedBrokerage_ClientDetails, ClosedPositionDetails

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case CLPosnSales2Client_Purchase, eCKV_Client_Bod_Bal, eCLGapValue

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case frmNSEDP, eScripwise_DP_Summary

                            ' As in the BOD handler, these views pass the "Scrip Name" value as
                            ' the code.
                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("Scrip Name").ToString.Trim

                        Case eCashLedgerSegment_OpenPosition, eCashLedgerSegment_OpenPosition_6CrLoss, eCashLedgerSegment_OpenPosition_DepoLoss, eOthers, eSplouts, eNoRefLoss, eAutoSquareOff, eMarginViolationTradingLoss

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eClientwise_OpenPosn_Galdera, eSymbolwise_OpenPosn_Galdera, eScripwiseExpiry_OpenPosn_Galdera, eTopExposureClients, eApplicableBrokerage_Fresh

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case EODCashLedgerBalance, EODFoLedgerBalance, EODDerivativeSBU, EODRiskMonitoringFO, EODRiskMonitoringCA, EODFoLedgerBrok, EODFundWithSwing, EODFundWithOutSwing, EODMARTClientsBrok, EODClientLedgerBalance

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case EODCL_NoBranch_NoSBU, EODCL_NoSBU, EODCL_NoBranch, EODCL_SegmentWise, EODCALedgerBrok, BOD_FOLedgerBalance, BOD_CASHLedgerBalance, EOD_Financial_Details

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eCLDetailsUserWise

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("Client Code").ToString.Trim

                        Case eEODGroupLedgerBalance

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eEODCommodityDetailswise_OpenPosition

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        ' This list omits the MTM margin, client-buy-quantity, SCM cash and
                        ' spot-rate adjustment views that the BOD handler accepts.
                        Case eCLPosnWithOpenSellQty_SettlementWise, eCLPosnWithOpenSellQtyLoss_SettlementWise, eCLPosnWithAutoSelectionofSettlement, eCLPosnWithAutoBorrowDate, eScripWisePosn, eNPATermClientSummary, SpotRate_Conversion, eprivilegeremovedclient_Clawback_LimitSquare, eOptionLotSensitivity, eNPATermClientSummaryNew_Rejected, eCLPosnWithClosingDP, eBalance_Mstr_NegDP, eCLtwistOF_OpVol, eCLtwistOF_OpVolLoss, eCLtwistOF_CloVolLoss, eCLtwistOF_CloVol, eCLtwistOF_MonVol, eCLtwistOF_MonVolLoss

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eLedgerWithCM

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case frmClientDetails, eDematAccount

                            ' Account-keyed views use "AccountCode" here as well.
                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("AccountCode").ToString.Trim

                        Case frmSebi

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("AccCode").ToString.Trim

                        Case frmSummary_ROE, eSEBI_Branchwise_BOD

                            szClientCode = CfgReport.Rows(m_iCurrRow).Item("ClientCode").ToString.Trim

                        Case eBranchDetails

                            ' Branch details again read "EntityID" from cfgBrSummaryDetails with
                            ' m_iCurrRow as the index.
                            szClientCode = cfgBrSummaryDetails.Rows(m_iCurrRow).Item("EntityID").ToString.Trim

                        ' Views not listed here do nothing, with no message or log entry.
                        Case Else
                            'do nothing
                            Exit Sub
                    End Select

                    'set and display the form
                    If (Not ofrmClientpositionCash Is Nothing) AndAlso (Not ofrmClientpositionCash.IsDisposed) AndAlso ofrmClientpositionCash.Visible Then

                        ' Reached only when the cash window exists, is not disposed and is
                        ' visible; the code is overwritten even if it is blank.
                        ofrmClientpositionCash.xtbClientCode.Text = szClientCode.Trim

                        ofrmClientpositionCash.Show()
                        ofrmClientpositionCash.BringToFront()
                        ' Retrieval runs after the new code is in place, so the refreshed window
                        ' reflects the clicked row.
                        ofrmClientpositionCash.PerformRetriveData()

                    Else

                        ' Because the row comparisons can never both hold, this branch skips
                        ' creation only when the trimmed code is empty.
                        If m_iCurrRow = -1 And m_iCurrRow = 0 Or szClientCode.Trim = "" Then
                            'do nothing
                        Else
                            ' The new instance is stored in the shared field so the reuse branch
                            ' can find it on the next click.
                            ofrmClientpositionCash = New frmClientRealTime
                            ofrmClientpositionCash.MdiParent = g_objMDIMain
                            ' eCLPosn_Cash selects the cash variant of frmClientRealTime,
                            ' distinguishing it from the BOD window built from the same form
                            ' class.
                            ofrmClientpositionCash.ReportView = eCLPosn_Cash
                            ' Disables the cash entry on the main menu while this window is open.
                            g_objMDIMain.mnuCLPosition_Cash.Enabled = False
                            ofrmClientpositionCash.Title = "Client Position (Cash)"
                            ofrmClientpositionCash.xtbClientCode.Text = szClientCode.Trim
                            ofrmClientpositionCash.Show()
                            ofrmClientpositionCash.BringToFront()
                            ofrmClientpositionCash.PerformRetriveData()
                        End If



                    End If

                End If


            Catch ex As System.Exception
                ' Any failure, such as a missing column in the chosen grid, is logged with this
                ' method's details and the click has no further effect.
                ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
            End Try
        End Sub

#End Region

    End Class

End Namespace
