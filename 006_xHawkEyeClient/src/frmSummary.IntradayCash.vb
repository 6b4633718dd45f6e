' Two context-menu handlers on the summary grid open a client's intraday cash view: one plain, one
' segment-wise. Each reads a client or account code from the selected row, taking the column name
' from the current report view in m_ReportView. Each then opens or reuses an MDI child
' frmClientRealTime that is held in its own field. A window is reused while it exists, is not
' disposed and is visible; otherwise a new one is built. In both paths the code goes into
' xtbClientCode, the window is shown and brought to front, and PerformRetriveData is called.
' Exceptions end the click and are passed to ErrorLog_Common.
Imports System.Reflection
Imports xHawkEyeStructures
Imports ClientServer
Imports UTIL

Namespace xHawkEyeClient
Partial Public Class frmSummary
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

#End Region

#Region "Context Menu events"

    ''' <summary>
    ''' Opens the plain Intraday Cash window for the client on row m_iCurrRow. The window is held in
    ''' ofrmClientpositionIntraCash so later clicks reuse it. The report views handled here are a
    ''' wider set than in cmnuCPosnCashSegWise_Click.
    ''' </summary>
    Private Sub cmnuCLPosnIntCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnIntCash.Click
        ' A failure anywhere below, including a cell value that CStr cannot convert such as
        ' DBNull, jumps to the Catch, and no window is opened or refreshed.
        Try
            Dim strClientCode As String = Nothing
            ' Nothing happens unless validselect() returns True, so every later step assumes it
            ' has accepted the current selection.
            If validselect() Then
                ' The views differ only in the column that holds the code and, for one view, in
                ' which grid is read. Any view not listed falls to Case Else and the click does
                ' nothing.
                Select Case m_ReportView
                    Case mdlStructures.eReportViewType.tdyPosition, mdlStructures.eReportViewType.ydyPosition, mdlStructures.eReportViewType.tdyPosition_o, mdlStructures.eReportViewType.ydyPosition_o, mdlStructures.eReportViewType.Brokerage, mdlStructures.eReportViewType.ClientActivity, _
                                mdlStructures.eReportViewType.PreReport, mdlStructures.eReportViewType.PreBrCash, _
                                mdlStructures.eReportViewType.PreBrComd, mdlStructures.eReportViewType.PreBrCdx, mdlStructures.eReportViewType.PreBrNdx, mdlStructures.eReportViewType.PreBrICm, _
                                mdlStructures.eReportViewType.ExpBrCash, mdlStructures.eReportViewType.ExpBrComd, mdlStructures.eReportViewType.ExpBrCdx, mdlStructures.eReportViewType.ExpBrNdx, mdlStructures.eReportViewType.ExpBrICm, mdlStructures.eReportViewType.PreBrCashIDX, mdlStructures.eReportViewType.ExpBrCashIDX, _
                                mdlStructures.eReportViewType.ClientLevelCashBrocerageReport, mdlStructures.eReportViewType.ClientLevelCashBrocerageReportCOMP, _
                                mdlStructures.eReportViewType.ClientDetailReport, mdlStructures.eReportViewType.ClientDetailNSECurrReport, _
                                mdlStructures.eReportViewType.NetPosition, mdlStructures.eReportViewType.ChargesReportV1, mdlStructures.eReportViewType.VendorChargesReport, _
                                mdlStructures.eReportViewType.InstrumentWiseChargesReportForTrader, mdlStructures.eReportViewType.ClientFOBrokerageReport, _
                                mdlStructures.eReportViewType.DSEClientLevelCashBrocerageReport, mdlStructures.eReportViewType.DSEClientLevelFoBrocerageReport, mdlStructures.eReportViewType.DSEAccountStatementReportReport, mdlStructures.eReportViewType.ClientLevelBrocerageReportDateWise
                        ' The cell is converted with CStr and trimmed, so a cell holding "  AB12 "
                        ' gives "AB12". A view added to this list must have a ClientCode column,
                        ' or the lookup fails into the Catch.
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim


                    ' This view's column name has a space, "Client Code", unlike the ClientCode
                    ' column used by most views.
                    Case mdlStructures.eReportViewType.ClientWiseTrade
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                    ' TraderPositionReport is in this group here but is absent from the matching
                    ' group in the segment-wise handler.
                    Case mdlStructures.eReportViewType.ClientDetailInstrumentWise, mdlStructures.eReportViewType.TraderPositionReport, mdlStructures.eReportViewType.DSEClientDetailInstrumentWise, mdlStructures.eReportViewType.DSEClientTradeReport, mdlStructures.eReportViewType.DSEExerciseAllot
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case mdlStructures.eReportViewType.NgenNetPosition, mdlStructures.eReportViewType.ClientMarginUtilisationReprot, mdlStructures.eReportViewType.ClientSecurityWise
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.Outstanding_Client, mdlStructures.eReportViewType.Outstanding_Client_O
                        ' For the outstanding-client views the code is taken from the "Scrip Name"
                        ' column, and that value is what is sent to the window.
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("Scrip Name")).Trim

                    ' These exchange exposure and position views read the same ClientCode column
                    ' as the first group.
                    Case mdlStructures.eReportViewType.UnHedgedExposure, mdlStructures.eReportViewType.NetExposure, _
                           mdlStructures.eReportViewType.NetPositionMCX, mdlStructures.eReportViewType.UnHedgedExposureMCX, mdlStructures.eReportViewType.ClientDetailNCDEXCurrReport, mdlStructures.eReportViewType.NetPositionNCDEX, mdlStructures.eReportViewType.ConfirmationForBOLA, mdlStructures.eReportViewType.ClientPayinPayout
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    ' Retail views also read ClientCode.
                    Case mdlStructures.eReportViewType.RetailNettPosition, mdlStructures.eReportViewType.RetailClientDetailInstrumentWise, mdlStructures.eReportViewType.RetailTraderPositionReport, _
                         mdlStructures.eReportViewType.RetailClientActivity, mdlStructures.eReportViewType.RetailPreBrCash, _
                         mdlStructures.eReportViewType.RetailPreBrCom, mdlStructures.eReportViewType.RetailPreBrCur, mdlStructures.eReportViewType.RetailPreBrOpt
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    ' Date-wise, consolidated, settlement and exposure views read ClientCode as
                    ' well.
                    Case mdlStructures.eReportViewType.NetPositionDate, mdlStructures.eReportViewType.NetConsolidatedPosition, mdlStructures.eReportViewType.RetailDpCharges, mdlStructures.eReportViewType.ClientSettlementReport, mdlStructures.eReportViewType.OptionExposureReport, mdlStructures.eReportViewType.FutureExposureReport
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim


                    ' Turnover and commodity-exchange views read ClientCode too.
                    Case mdlStructures.eReportViewType.RetailTurnoverReport, mdlStructures.eReportViewType.NcdexClientActivity, mdlStructures.eReportViewType.NcdexPreBrCom, mdlStructures.eReportViewType.NcdexPreBrNcx, mdlStructures.eReportViewType.NcdexPreBrIcm, mdlStructures.eReportViewType.NcdexPreBrCNX, mdlStructures.eReportViewType.McxNcdexClientLevelCashBrocerageSummaryReport, mdlStructures.eReportViewType.McxNcdexClientLevelBrocerageReportDateWise, mdlStructures.eReportViewType.McxNcdexClientLevelCashBrocerageSummaryReportEXchSegwise
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.NsedetailReport
                        ' Like ClientWiseTrade, this view uses the spaced column name "Client
                        ' Code".
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                    ' These detail and currency views read ClientCode like most others.
                    Case mdlStructures.eReportViewType.NcdexDetailReport, mdlStructures.eReportViewType.NcdexPreBrIdx, mdlStructures.eReportViewType.NcdexPreBrFut, mdlStructures.eReportViewType.RetailPreBrCurBCD, mdlStructures.eReportViewType.RetailPreBrCurNS, mdlStructures.eReportViewType.RetailPreBrCurMCD, mdlStructures.eReportViewType.RetailPreBrCurNCX, mdlStructures.eReportViewType.RetailPreBrCurMSE, mdlStructures.eReportViewType.RetailPreBrCurUND
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                        'Account code
                    Case mdlStructures.eReportViewType.NetObligationCash, mdlStructures.eReportViewType.NetObligationFO, mdlStructures.eReportViewType.NetConsolidatedClientPosition, mdlStructures.eReportViewType.BseunBilledRevenueBrokerage, mdlStructures.eReportViewType.NseunBilledRevenueBrokerage, mdlStructures.eReportViewType.NetFoEodCdx, mdlStructures.eReportViewType.McxBrokerageVatSummaryreportAc
                        ' These views have no client column. Their AccountCode value is passed
                        ' into the client code box.
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("AccountCode")).Trim

                    Case mdlStructures.eReportViewType.Ledger_Outstanding, mdlStructures.eReportViewType.BrAcStatement, mdlStructures.eReportViewType.ExchAcStatement
                        ' These ledger and statement views name their account column AccCode, so
                        ' they need a separate case.
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("AccCode")).Trim

                        'Branch code
                    Case mdlStructures.eReportViewType.BranchPosition, mdlStructures.eReportViewType.BranchPosition_OI
                        ' The branch position views are read from the ClientCode column.
                        strClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim


                    Case mdlStructures.eReportViewType.RiskDiscrepancyDAB
                        ' Only this view reads from cfgBrSummaryDetails instead of CfgReport. It
                        ' uses the same m_iCurrRow index and takes the EntityID column.
                        strClientCode = CStr(cfgBrSummaryDetails.Rows(m_iCurrRow)("EntityID")).Trim

                    Case Else
                        ' Unlisted views return here, before any window is touched. strClientCode
                        ' is therefore always set when execution reaches the window logic.
                        Exit Sub
                End Select

                ' if client detailposition form already open then set that form active other wise open new form
                If ofrmClientpositionIntraCash Is Nothing OrElse ofrmClientpositionIntraCash.IsDisposed OrElse ofrmClientpositionIntraCash.Visible = False Then
                    ' The two row comparisons are joined with Or and cannot both be false. In
                    ' effect a window is created only when the trimmed code is non-empty; an empty
                    ' code leaves no window open.
                    If (Me.m_iCurrRow <> -1 = True Or Me.m_iCurrRow <> 0 = True) And strClientCode.Trim <> "" Then
                        ' A fresh frmClientRealTime replaces any disposed or hidden instance held
                        ' in the field, so later clicks find this one.
                        ofrmClientpositionIntraCash = New frmClientRealTime
                        ' Making it an MDI child of g_objMDIMain keeps it inside the main window.
                        ofrmClientpositionIntraCash.MdiParent = g_objMDIMain
                        ' The IntraDayCash view type is what makes this instance the plain
                        ' intraday cash view rather than the segment-wise one.
                        ofrmClientpositionIntraCash.ReportView = eReportViewType.IntraDayCash
                        ' The matching main-menu item is disabled when a new window is created
                        ' from here.
                        g_objMDIMain.mnuCLPosition_IntCash.Enabled = False
                        ofrmClientpositionIntraCash.Title = "Intraday Cash"
                        ' The code is written into the window's text box before PerformRetriveData
                        ' is called, and the retrieval step comes last.
                        ofrmClientpositionIntraCash.xtbClientCode.Text = strClientCode.Trim

                        ' Show and BringToFront run before retrieval, so the window appears even
                        ' while its data is still loading.
                        ofrmClientpositionIntraCash.Show()
                        ofrmClientpositionIntraCash.BringToFront()
                        ofrmClientpositionIntraCash.PerformRetriveData()
                    End If
                Else
                    ' Reuse path for a live, visible window: the code is overwritten and data is
                    ' fetched again. This path has no empty-code check, so an empty cell is sent
                    ' through as an empty code.
                    ofrmClientpositionIntraCash.xtbClientCode.Text = strClientCode.Trim
                    ofrmClientpositionIntraCash.Show()
                    ofrmClientpositionIntraCash.BringToFront()
                    ofrmClientpositionIntraCash.PerformRetriveData()
                End If


            End If
        Catch ex As Exception
            ' The handler's own MethodBase is passed with the exception, so ErrorLog_Common gets
            ' both the error and the method it came from.
            Dim objCurrMthd As MethodBase = MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, objCurrMthd)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the Intraday Cash Segment Wise window for the selected client. It follows the same
    ''' flow as cmnuCLPosnIntCash_Click but keeps its own window in
    ''' ofrmClientpositionIntraCashSegWise, so both windows can be open at once.
    ''' </summary>
    Private Sub cmnuCPosnCashSegWise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCPosnCashSegWise.Click
        Try
            Dim strClientCode As String = Nothing
            If validselect() Then

                ' This list is narrower than the plain handler's. tdyPosition, ydyPosition, their
                ' _o variants, ClientActivity and TraderPositionReport are not listed, so they
                ' reach Case Else and nothing opens.
                Select Case m_ReportView

                    Case mdlStructures.eReportViewType.Brokerage, _
                     mdlStructures.eReportViewType.PreReport, _
                     mdlStructures.eReportViewType.PreBrCash, mdlStructures.eReportViewType.PreBrComd, _
                     mdlStructures.eReportViewType.PreBrCdx, mdlStructures.eReportViewType.PreBrNdx, _
                     mdlStructures.eReportViewType.PreBrICm, _
                       mdlStructures.eReportViewType.ExpBrCash, mdlStructures.eReportViewType.ExpBrComd, mdlStructures.eReportViewType.ExpBrCdx, _
                      mdlStructures.eReportViewType.ExpBrNdx, mdlStructures.eReportViewType.ExpBrICm, mdlStructures.eReportViewType.PreBrCashIDX, _
                     mdlStructures.eReportViewType.ExpBrCashIDX, mdlStructures.eReportViewType.ClientLevelCashBrocerageReport, mdlStructures.eReportViewType.ClientLevelCashBrocerageReportCOMP, _
                     mdlStructures.eReportViewType.ClientDetailReport, mdlStructures.eReportViewType.ClientDetailNSECurrReport, mdlStructures.eReportViewType.NetPosition, mdlStructures.eReportViewType.ChargesReportV1, mdlStructures.eReportViewType.VendorChargesReport, _
                     mdlStructures.eReportViewType.InstrumentWiseChargesReportForTrader, mdlStructures.eReportViewType.ClientFOBrokerageReport, mdlStructures.eReportViewType.DSEClientLevelCashBrocerageReport, _
                     mdlStructures.eReportViewType.DSEClientLevelFoBrocerageReport, mdlStructures.eReportViewType.DSEAccountStatementReportReport, mdlStructures.eReportViewType.ClientLevelBrocerageReportDateWise


                        ' Rows.Item(m_iCurrRow) is the explicit form of the Rows(m_iCurrRow)
                        ' indexer used in the other handler.
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.ClientWiseTrade
                        ' The spaced "Client Code" column name applies to this view here as well.
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("Client Code")).Trim

                    Case mdlStructures.eReportViewType.ClientDetailInstrumentWise, mdlStructures.eReportViewType.DSEClientDetailInstrumentWise, mdlStructures.eReportViewType.DSEClientTradeReport, mdlStructures.eReportViewType.DSEExerciseAllot
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.NgenNetPosition, mdlStructures.eReportViewType.ClientMarginUtilisationReprot, mdlStructures.eReportViewType.ClientSecurityWise
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim


                    Case mdlStructures.eReportViewType.Outstanding_Client, mdlStructures.eReportViewType.Outstanding_Client_O
                        ' As in the plain handler, the outstanding-client views send the "Scrip
                        ' Name" value as the code.
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("Scrip Name")).Trim

                    Case mdlStructures.eReportViewType.UnHedgedExposure, mdlStructures.eReportViewType.NetExposure, _
                           mdlStructures.eReportViewType.NetPositionMCX, mdlStructures.eReportViewType.UnHedgedExposureMCX, mdlStructures.eReportViewType.ClientDetailNCDEXCurrReport, mdlStructures.eReportViewType.NetPositionNCDEX, mdlStructures.eReportViewType.ConfirmationForBOLA, mdlStructures.eReportViewType.ClientPayinPayout
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.RetailNettPosition, mdlStructures.eReportViewType.RetailClientDetailInstrumentWise, mdlStructures.eReportViewType.RetailTraderPositionReport, _
                         mdlStructures.eReportViewType.RetailClientActivity, mdlStructures.eReportViewType.RetailPreBrCash, mdlStructures.eReportViewType.RetailPreBrCom, _
                         mdlStructures.eReportViewType.RetailPreBrCur, mdlStructures.eReportViewType.RetailPreBrOpt
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.NetPositionDate, mdlStructures.eReportViewType.NetConsolidatedPosition, mdlStructures.eReportViewType.RetailDpCharges, mdlStructures.eReportViewType.ClientSettlementReport, mdlStructures.eReportViewType.OptionExposureReport, mdlStructures.eReportViewType.FutureExposureReport
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.RetailTurnoverReport, mdlStructures.eReportViewType.NcdexClientActivity, mdlStructures.eReportViewType.NcdexPreBrCom, mdlStructures.eReportViewType.NcdexPreBrNcx, mdlStructures.eReportViewType.NcdexPreBrIcm, mdlStructures.eReportViewType.NcdexPreBrCNX, mdlStructures.eReportViewType.McxNcdexClientLevelCashBrocerageSummaryReport, mdlStructures.eReportViewType.McxNcdexClientLevelBrocerageReportDateWise, mdlStructures.eReportViewType.McxNcdexClientLevelCashBrocerageSummaryReportEXchSegwise
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.NsedetailReport
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("Client Code")).Trim
                    Case mdlStructures.eReportViewType.NcdexDetailReport, mdlStructures.eReportViewType.NcdexPreBrIdx, mdlStructures.eReportViewType.NcdexPreBrFut, mdlStructures.eReportViewType.RetailPreBrCurBCD, mdlStructures.eReportViewType.RetailPreBrCurNS, mdlStructures.eReportViewType.RetailPreBrCurMCD, mdlStructures.eReportViewType.RetailPreBrCurNCX, mdlStructures.eReportViewType.RetailPreBrCurMSE, mdlStructures.eReportViewType.RetailPreBrCurUND
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.NetObligationCash, mdlStructures.eReportViewType.NetObligationFO, mdlStructures.eReportViewType.NetConsolidatedClientPosition, mdlStructures.eReportViewType.BseunBilledRevenueBrokerage, mdlStructures.eReportViewType.NseunBilledRevenueBrokerage, mdlStructures.eReportViewType.NetFoEodCdx, mdlStructures.eReportViewType.McxBrokerageVatSummaryreportAc
                        ' Account-based views pass AccountCode into the client code box.
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("AccountCode")).Trim

                    Case mdlStructures.eReportViewType.Ledger_Outstanding, mdlStructures.eReportViewType.BrAcStatement, mdlStructures.eReportViewType.ExchAcStatement
                        ' Ledger and statement views read AccCode.
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("AccCode")).Trim

                        'Branch code 

                    Case mdlStructures.eReportViewType.BranchPosition, mdlStructures.eReportViewType.BranchPosition_OI
                        ' Branch views read ClientCode.
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("ClientCode")).Trim

                    Case mdlStructures.eReportViewType.RiskDiscrepancyDAB
                        ' Unlike the plain handler, this view reads EntityID from CfgReport, not
                        ' from cfgBrSummaryDetails.
                        strClientCode = CStr(CfgReport.Rows.Item(m_iCurrRow)("EntityID")).Trim

                    Case Else
                        ' Any view not matched above ends the click without touching the
                        ' segment-wise window.
                        Exit Sub
                End Select

                '' if client detailposition form already open then set that form active other wise open new form 
                If ofrmClientpositionIntraCashSegWise Is Nothing OrElse ofrmClientpositionIntraCashSegWise.IsDisposed OrElse ofrmClientpositionIntraCashSegWise.Visible = False Then
                    ' As above, the row test always passes, so only a non-empty trimmed code lets
                    ' a new window be created.
                    If (Me.m_iCurrRow <> -1 = True Or Me.m_iCurrRow <> 0 = True) And strClientCode.Trim <> "" Then
                        ofrmClientpositionIntraCashSegWise = New frmClientRealTime
                        ofrmClientpositionIntraCashSegWise.MdiParent = g_objMDIMain
                        ' IntraDayCash_SegmentWise is the view type that sets this window apart
                        ' from the plain intraday cash one.
                        ofrmClientpositionIntraCashSegWise.ReportView = eReportViewType.IntraDayCash_SegmentWise
                        ' Creating the window here disables the segment-wise item on the main
                        ' menu.
                        g_objMDIMain.mnuCLPosition_IntCashSegWise.Enabled = False
                        ofrmClientpositionIntraCashSegWise.Title = "Intraday Cash Segment Wise"

                        ' The client code is set before PerformRetriveData is called below.
                        ofrmClientpositionIntraCashSegWise.xtbClientCode.Text = strClientCode.Trim

                        ' Show and BringToFront come before the retrieval.
                        ofrmClientpositionIntraCashSegWise.Show()
                        ofrmClientpositionIntraCashSegWise.BringToFront()
                        ofrmClientpositionIntraCashSegWise.PerformRetriveData()

                    End If
                Else
                    ' A reused window gets the new code and reloads, even if the code is empty.
                    ofrmClientpositionIntraCashSegWise.xtbClientCode.Text = strClientCode.Trim
                    ofrmClientpositionIntraCashSegWise.Show()
                    ofrmClientpositionIntraCashSegWise.BringToFront()
                    ofrmClientpositionIntraCashSegWise.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ' Errors are logged along with this handler's MethodBase, and the click then ends with
            ' no window change.
            Dim objCurrMthd As MethodBase = MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, objCurrMthd)
        End Try
    End Sub

#End Region

End Class
End Namespace
