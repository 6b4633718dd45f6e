' Context-menu handlers on the RMS report grid read a scrip code or client code from the current
' row of cfgReport and open or refresh a child MDI window for it. The column to read depends on
' m_ReportView, and views without a case end the handler. Each handler keeps its window in a form
' field (ofrmCombinedCashQty, ofrmCombinedFNOQty, ofrmCUClientPosnwithBOD) and reuses it while it
' is set, not disposed and visible. Otherwise it builds a new one under g_objMDIMain. The order is
' the same in each handler: validselect, the column read, filling the window and asking it to
' load, then an optional SendData2Server position request and a ShowActivity log line.
Imports System.Drawing.Printing
Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports FormSettings.clsFormSettings
Imports GridSettings.clsGridSettings
Imports xHawkEyeClientUtil.clsClientUtil
Imports PointerStructures
Imports xCommonStruct.mdlStructures1
Imports mdlConstants.mdlConstants
Imports DevExpress.XtraPrintingLinks
Imports UTIL.mdlExcel
Imports UTIL.mdlPrint
Imports UTIL.mdlFile
Imports UTIL.mdlDecalration
Imports UTIL.mdlDateTime
Imports UTIL.mdlLog
Imports UTIL.mdlMisc
Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens or refreshes the scrip-wise NSE cash quantity window for the selected report row.
    ''' sScripCode holds a scrip code or symbol. Which column supplies it depends on m_ReportView,
    ''' and any view not listed leaves without doing anything.
    ''' </summary>
    Private Sub cmnuScripWiseNCashQty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuScripWiseNCashQty.Click
        ' A DBNull cell makes CStr throw, and the Catch below then ends the handler before any
        ' window is touched.
        Try
            Dim sScripCode As String = Nothing
            ' When validselect returns False, nothing is read and no window or request is
            ' produced.
            If validselect() Then
                Select Case m_ReportView
                    ' The column name differs by view: NSEScripCode here, "NSE ScripCode",
                    ' "ScripCodeNSE" or "ScripCodeNse" further down, and SymbolSeries or Symbol
                    ' where the view lists symbols. The window gets whatever form that column
                    ' holds.
                    Case eReportViewType.RMSCMCreditLimitReport, eReportViewType.RMSNSEFNOReport, eReportViewType.RMSRMSCashReport, _
                         eReportViewType.RMSInapatatraderNSE, eReportViewType.ClientwiseHoldingsEquity, eReportViewType.RMSMarginShortfall, eReportViewType.RMSNSEFNOREportNegative, eReportViewType.RMSLEProvMarginRegulated, eReportViewType.RMSNSEFNOREportNegativeOpening, eReportViewType.RMSNSEFNOReport_Credit_Detailed, eReportViewType.RMSNSEFNOREport_GreekReport, eReportViewType.RMSNSEFNOREportNegativeEODPos, eReportViewType.RMSNSEFNOREportNegativeOpeningEODPos, eReportViewType.RMSNSEFNOREportNegativeOpeningEODPosLS, eReportViewType.FOClientwiseUnderlyingMark, eReportViewType.RMSCOFnOCreditLimitReport, eReportViewType.RMSCOEquityCreditLimitReportNSE, eReportViewType.ClientMarginContribution, eReportViewType.PositiveMTM
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSEScripCode")).Trim

                    Case eReportViewType.RMSNSEPositionDisclosure
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("Symbol")).Trim
                    Case eReportViewType.RMSEXERCISEDASSIGNED, eReportViewType.RMSNSECrtdCreditdPosnAbsExp, eReportViewType.RMSNSECrtdCreditdPosnExp_PhysicalAbsExmpt, eReportViewType.FODailyTurnoverDetailed, eReportViewType.PendingGiveUpConfReport
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSE ScripCode")).Trim
                    Case eReportViewType.RMSNSECrtdCreditdPosnExpWithHoli, eReportViewType.RMSNSECrtdCreditdPosnExpWithHoli_Under, eReportViewType.RMSNSEFNOREPort_M2MComplete
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSE ScripCode")).Trim
                    Case eReportViewType.RMSNSEFNOReport_LossCalc_BetaCash, eReportViewType.ASMasterScripImport, eReportViewType.ASMasterScripImport_Changes
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSE ScripCode")).Trim
                    Case eReportViewType.ClientwiseExposure, eReportViewType.ClientwiseSpacedExposure, eReportViewType.OptionWiseExeAssign
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCodeNSE")).Trim
                    Case eReportViewType.FOClientScripWiseTurnOverMarOnly
                        ' This turnover view mixes exchanges, so NSE FNO rows are ignored by the
                        ' cash menu and use ScripName otherwise. The FNO handler below ignores NSE
                        ' CASH rows in the same way.
                        If (CStr(cfgReport.Rows(m_iCurrRow)("Exchange")).Trim() = "NSE FNO") Then
                            Exit Sub
                        Else
                            sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripName")).Trim
                        End If
                    Case eReportViewType.TMEquityComboOSPosn, eReportViewType.TMEquityOSPosn
                        sScripCode = (CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim)
                    Case eReportViewType.NSEEquityEXCER
                        sScripCode = (CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim)

                    Case eReportViewType.RMSScripMaster
                        sScripCode = (CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim)

                    Case eReportViewType.RMSScripMastFuture
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCodeNse")).Trim

                    Case eReportViewType.TMEquityCreditedPosn
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim

                    Case eReportViewType.PANDetailsReport
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSEScripCode")).Trim

                    Case Else
                        Exit Sub
                End Select
                ' All three conditions must hold to reuse the window. A closed, disposed or hidden
                ' window falls through to the Else branch, which replaces the field with a new
                ' instance.
                If Not (ofrmCombinedCashQty Is Nothing) AndAlso Not (ofrmCombinedCashQty.IsDisposed) AndAlso ofrmCombinedCashQty.Visible Then
                    ' The scrip code goes into the window's client-code box and sClientCd, so the
                    ' window uses it as its lookup key.
                    ofrmCombinedCashQty.xtbClientCode.Text = sScripCode.Trim
                    ofrmCombinedCashQty.sClientCd = sScripCode.Trim
                    ofrmCombinedCashQty.radNSE.Checked = True
                    ofrmCombinedCashQty.sSegment = "N"
                    ' The window's own report request goes out before the server position request
                    ' below, and both use segment "N".
                    ofrmCombinedCashQty.SendReportRequest()
                    ofrmCombinedCashQty.Show()
                    ofrmCombinedCashQty.BringToFront()
                    ' The request's ClientCode field carries the scrip code, not a client code,
                    ' and Segment is "N" to match the window.
                    Dim objClientReq As New ClientPosnRequest
                    objClientReq.ClientCode = sScripCode.Trim
                    objClientReq.LoginID = GetLoginIDForDataReq().Trim()
                    objClientReq.Segment = "N"
                    SendData2Server(objClientReq, xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST, -1)
                    ' Each request adds one timestamped line to the activity log, ending with the
                    ' scrip code that was sent.
                    ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE Cash Position Request :: " + sScripCode.Trim, False, False)
                Else
                    ' A new window is created only when the cell gave a non-empty code. An empty
                    ' cell leaves the field unchanged and sends nothing.
                    If ((m_iCurrRow <> -1) Or (m_iCurrRow <> 0)) And sScripCode.Trim <> "" Then
                        ' Assigning the field here is what lets the next click take the reuse
                        ' branch above instead of opening another window.
                        ofrmCombinedCashQty = New frmCombinedClPosition()
                        ofrmCombinedCashQty.MdiParent = g_objMDIMain
                        ofrmCombinedCashQty.ReportType = eReportType.ScripWiseReportNCash
                        ' The matching main-menu entry for this window is disabled when the window
                        ' is opened from here.
                        g_objMDIMain.mnuTradesData_ScripWiseData_CombinedScripWiseCashQty.Enabled = False
                        ofrmCombinedCashQty.Title = "Client Scrip Wise NSE Cash Qty"
                        ofrmCombinedCashQty.xtbClientCode.Text = sScripCode.Trim
                        ofrmCombinedCashQty.sClientCd = sScripCode.Trim
                        ofrmCombinedCashQty.radNSE.Checked = True
                        ofrmCombinedCashQty.sSegment = "N"
                        ofrmCombinedCashQty.SendReportRequest()
                        ofrmCombinedCashQty.Show()
                        ofrmCombinedCashQty.BringToFront()
                        Dim objClientReq As New ClientPosnRequest
                        objClientReq.ClientCode = sScripCode.Trim
                        objClientReq.LoginID = GetLoginIDForDataReq().Trim()
                        objClientReq.Segment = "N"
                        SendData2Server(objClientReq, xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST, -1)
                        ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE Cash Position Request :: " + sScripCode.Trim, False, False)
                    End If
                End If
            End If
        Catch ex As Exception
            ' The exception is logged with the current method and not rethrown, so a failed click
            ' just ends.
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Opens or refreshes the all-clients scrip-wise FNO quantity window. sScripCode takes the scrip
    ''' code or symbol for the window. sSeries takes a second column (SymbolSeries, Symbol or
    ''' Series) that feeds the scrip-wise server request. Views that set sSeries to "" get the
    ''' window without that request. Views not listed do nothing.
    ''' </summary>
    Private Sub cmnuScripWiseFNOQty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuScripWiseFNOQty.Click
        Try
            ' Every listed case assigns both variables, and unlisted views exit. So the Trim calls
            ' below always see a string, whether empty or not.
            Dim sScripCode As String = Nothing, sSeries As String = Nothing
            If validselect() Then
                Select Case m_ReportView
                    Case eReportViewType.RMSEquityReport, eReportViewType.RMSCMCreditLimitReport, eReportViewType.RMSMarginReport, _
                         eReportViewType.RMSRecFNOReport, eReportViewType.RMSInapatatraderNSE, eReportViewType.RMSInapatatraderNSEFNO, _
                         eReportViewType.ClientwiseHoldingsEquity, eReportViewType.ClientwiseHoldingsFNO, eReportViewType.RMSMarginShortfall, eReportViewType.RMSNSEFNOREportNegative, eReportViewType.RMSLEProvMarginRegulated, eReportViewType.RMSNSEFNOREportNegativeOpening, eReportViewType.RMSNSEFNOReport_Credit_Detailed, eReportViewType.RMSNSEFNOREport_GreekReport, eReportViewType.RMSNSEFNOREportNegativeEODPos, eReportViewType.RMSNSEFNOREportNegativeOpeningEODPos, eReportViewType.RMSNSEFNOREportNegativeOpeningEODPosLS, eReportViewType.FOClientwiseUnderlyingMark, eReportViewType.RMSCOFnOCreditLimitReport, eReportViewType.RMSCOEquityCreditLimitReportNSE, eReportViewType.ClientMarginContribution, eReportViewType.PositiveMTM
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSEScripCode")).Trim
                        ' These views give both values: NSEScripCode for the window and
                        ' SymbolSeries for the server request.
                        sSeries = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                    Case eReportViewType.RMSNSEPositionDisclosure
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("Symbol")).Trim
                        sSeries = ""
                    Case eReportViewType.RMSBSEPositionDisclosure
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("Symbol")).Trim
                        sSeries = ""
                    Case eReportViewType.RMSMCXPositionDisclosure
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCode")).Trim
                        sSeries = ""

                    Case eReportViewType.RMSMCDSEPositionDisclosure
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCode")).Trim
                        sSeries = ""

                    Case eReportViewType.RMSNSECrtdCreditdPosnExp_Physical, eReportViewType.RMSNSECrtdCreditdPosnExp_PhysicalAbsExmpt, eReportViewType.RMSCrtdCreditdPosnExp_Phys_AbsExp
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSE ScripCode")).Trim
                        sSeries = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                    Case eReportViewType.RMsScripMasterNseFO, eReportViewType.TMEquityComboOSPosn, eReportViewType.TMEquityOSPosn
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSeries = ""
                    Case eReportViewType.RMSNSEFNOReport_LossCalc_BetaCash, eReportViewType.ASMasterScripImport, eReportViewType.ASMasterScripImport_Changes
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("NSE ScripCode")).Trim
                        sSeries = CStr(cfgReport.Rows(m_iCurrRow)("Symbol")).Trim
                    Case eReportViewType.BSECLOSINGReport
                        ' This is the only case that reads a BSE scrip column, with Series as the
                        ' request value.
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("BSE ScripCode")).Trim
                        sSeries = CStr(cfgReport.Rows(m_iCurrRow)("Series")).Trim
                    Case eReportViewType.ClientwiseSpacedExposure
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCodeNSE")).Trim
                        sSeries = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                    Case eReportViewType.FOClientScripWiseTurnOverMarOnly
                        ' This is the reverse of the cash handler: NSE CASH rows are ignored here,
                        ' and other exchanges pass ScripName with no series.
                        If (CStr(cfgReport.Rows(m_iCurrRow)("Exchange")).Trim() = "NSE CASH") Then
                            Exit Sub
                        Else
                            sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripName")).Trim
                            sSeries = ""

                        End If
                    Case eReportViewType.NSEEquityEXCER
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSeries = ""
                    Case eReportViewType.OptionWiseExeAssign
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCodeNSE")).Trim
                        sSeries = ""
                    Case eReportViewType.RMSScripMaster
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSeries = ""
                    Case eReportViewType.TMEquityCreditedPosn
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSeries = ""
                    Case eReportViewType.RMSScripMasterInValue
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCodeNse")).Trim
                        sSeries = ""
                    Case eReportViewType.PanNonApprove
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("ScripCodeNSE")).Trim
                        sSeries = ""
                    Case eReportViewType.NSEEquityDividendDetails
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        ' Only the first space-separated token of SymbolSeries is kept; for
                        ' example "ABC EQ" becomes "ABC". A value without a space stays whole.
                        Dim arrSymbol() As String = Split(sScripCode, " ")
                        sScripCode = arrSymbol(0)
                        sSeries = ""

                    Case Else
                        Exit Sub
                End Select
                ' The reuse test is the same as in the cash handler, but here SendClientRequest
                ' runs after Show and BringToFront, not before them.
                If Not (ofrmCombinedFNOQty Is Nothing) AndAlso Not (ofrmCombinedFNOQty.IsDisposed) AndAlso ofrmCombinedFNOQty.Visible Then
                    ofrmCombinedFNOQty.xtbClientCode.Text = sScripCode.Trim
                    ofrmCombinedFNOQty.sClientCd = sScripCode.Trim
                    ofrmCombinedFNOQty.Show()
                    ofrmCombinedFNOQty.BringToFront()
                    ofrmCombinedFNOQty.SendClientRequest()
                    ' An empty series, set by the symbol-only views, refreshes the window without
                    ' any server request.
                    If (sSeries.Trim <> "" AndAlso Not IsNothing(sSeries)) Then
                        Dim objClientReq As New ClientPosnRequest
                        ' The series value, not sScripCode, goes into the request's ClientCode
                        ' field, and the message code is the FNO scrip-wise position request. No
                        ' Segment is set on this request.
                        objClientReq.ClientCode = sSeries.Trim
                        objClientReq.LoginID = GetLoginIDForDataReq().Trim()

                        SendData2Server(objClientReq, xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST_F_SCRIPWISE, -1)
                        ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE FNO Position Request :: " + sSeries.Trim, False, False)
                    End If
                Else
                    ' There are three outcomes. Scrip and series both present give a new window
                    ' plus the scrip-wise request. Scrip only, in the Else below, gives a new
                    ' window with no request. An empty scrip gives nothing.
                    If ((m_iCurrRow <> -1) Or (m_iCurrRow <> 0)) And (sScripCode.Trim <> "" And sSeries.Trim <> "") Then
                        ofrmCombinedFNOQty = New frmCombinedClPosition()
                        ofrmCombinedFNOQty.MdiParent = g_objMDIMain
                        ' The window is created as the NFNO scrip-wise report type and is titled
                        ' for all clients, unlike the NSE cash window.
                        ofrmCombinedFNOQty.ReportType = eReportType.ScripWiseReportNFNO
                        g_objMDIMain.mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty.Enabled = False
                        ofrmCombinedFNOQty.Title = "All Clients Scrip Wise FNO Qty"
                        ofrmCombinedFNOQty.xtbClientCode.Text = sScripCode.Trim
                        ofrmCombinedFNOQty.sClientCd = sScripCode.Trim
                        ofrmCombinedFNOQty.Show()
                        ofrmCombinedFNOQty.BringToFront()
                        ofrmCombinedFNOQty.SendClientRequest()
                        If (sSeries.Trim <> "" AndAlso Not IsNothing(sSeries)) Then
                            Dim objClientReq As New ClientPosnRequest
                            objClientReq.ClientCode = sSeries.Trim
                            objClientReq.LoginID = GetLoginIDForDataReq().Trim()
                            SendData2Server(objClientReq, xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST_F_SCRIPWISE, -1)
                            ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE FNO Position Request :: " + sSeries.Trim, False, False)
                        End If
                    Else
                        ' This path serves views that set sSeries to "". They get the same window
                        ' setup, and only the window's own SendClientRequest loads data.
                        If ((m_iCurrRow <> -1) Or (m_iCurrRow <> 0)) And (sScripCode.Trim <> "") Then
                            ofrmCombinedFNOQty = New frmCombinedClPosition()
                            ofrmCombinedFNOQty.MdiParent = g_objMDIMain
                            ofrmCombinedFNOQty.ReportType = eReportType.ScripWiseReportNFNO
                            g_objMDIMain.mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty.Enabled = False
                            ofrmCombinedFNOQty.Title = "All Clients Scrip Wise FNO Qty"
                            ofrmCombinedFNOQty.xtbClientCode.Text = sScripCode.Trim
                            ofrmCombinedFNOQty.sClientCd = sScripCode.Trim
                            ofrmCombinedFNOQty.Show()
                            ofrmCombinedFNOQty.BringToFront()
                            ofrmCombinedFNOQty.SendClientRequest()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' The error is logged and swallowed like in the other handlers. The window may already
            ' have been shown before the failure.
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())

        End Try

    End Sub
    ''' <summary>
    ''' Opens or refreshes the NSE currency client BOD position window for the row's client. Every
    ''' listed view reads the same ClientCode column, and other views end the handler. Unlike the
    ''' two scrip handlers, this one sends no SendData2Server request; loading is left to the
    ''' window's PerformRetriveData.
    ''' </summary>
    Private Sub cmnuCurrClBODPosition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCurrClBODPosition.Click

        Try
            Dim sClientCd As String = Nothing
            If validselect() Then
                Select Case m_ReportView
                    Case eReportViewType.RMSClientDetailedCurrPosn, eReportViewType.RMSNSECDXLESettlementPosn
                        sClientCd = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.DPHoldingsNSECDX
                        sClientCd = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.RMSCDSLEWise_BODPos_CurrSaleOutPos, eReportViewType.RMSMCDXDelGammedPosn
                        sClientCd = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.RMSBSEEQDelegrammedPosn
                        sClientCd = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.RMSNSEEQSSOExmp
                        sClientCd = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.RMSExpiredPositions
                        sClientCd = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case Else
                        Exit Sub
                End Select
                ' The reused window only gets the new client code in its box, and then
                ' PerformRetriveData reloads it. Its ReportView and title stay as they were set
                ' when it was created.
                If Not (ofrmCUClientPosnwithBOD Is Nothing) AndAlso Not (ofrmCUClientPosnwithBOD.IsDisposed) AndAlso ofrmCUClientPosnwithBOD.Visible Then
                    ofrmCUClientPosnwithBOD.xtbClientCode.Text = sClientCd.Trim
                    ofrmCUClientPosnwithBOD.Show()
                    ofrmCUClientPosnwithBOD.BringToFront()
                    ofrmCUClientPosnwithBOD.PerformRetriveData()
                Else
                    ' An empty ClientCode cell opens nothing. Otherwise a frmClientRealTime is
                    ' created with the CurrencyClientPositionBOD view and stored in the field for
                    ' reuse.
                    If ((m_iCurrRow <> -1) Or (m_iCurrRow <> 0)) And sClientCd.Trim <> "" Then
                        ofrmCUClientPosnwithBOD = New frmClientRealTime()
                        ofrmCUClientPosnwithBOD.MdiParent = g_objMDIMain
                        ofrmCUClientPosnwithBOD.ReportView = eReportViewType.CurrencyClientPositionBOD
                        ' The main-menu entry for this window is disabled, matching what the scrip
                        ' handlers do for theirs.
                        g_objMDIMain.mnuCurrency_NSECurrency_ClPositionBOD.Enabled = False
                        ofrmCUClientPosnwithBOD.Title = "NSE-SX Client BOD Position"
                        ofrmCUClientPosnwithBOD.xtbClientCode.Text = sClientCd.Trim
                        ofrmCUClientPosnwithBOD.Show()
                        ofrmCUClientPosnwithBOD.BringToFront()
                        ' PerformRetriveData runs last, after the client code is in the box and
                        ' the window is shown.
                        ofrmCUClientPosnwithBOD.PerformRetriveData()
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try

    End Sub

End Class
End Namespace
