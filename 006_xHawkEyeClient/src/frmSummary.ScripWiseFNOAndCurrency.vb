' Handles five context-menu commands on the summary grid, each opening a detail window for the
' selected row. Each handler reads the current view (m_ReportView) and the selected row
' (m_iCurrRow of CfgReport). It picks the column that holds the scrip, client or terminal code for
' that view, and leaves for any view it does not list. It then reuses the matching module-level
' window if that window still exists and is visible; otherwise it builds a new MDI child under
' g_objMDIMain, disables the main-menu item for that window and sets its title. In both paths the
' code box is filled before the window's retrieval call, and any exception, such as a missing
' column or a DBNull cell that CStr cannot convert, is logged through ErrorLog_Common.
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeClient.mdlSummary
Imports System.Windows.Forms
Imports UTIL
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeClient.WinControls

Namespace xHawkEyeClient
Partial Public Class frmSummary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the all-clients FNO quantity window for the scrip on the selected row. For views that
    ''' also carry a symbol series, it sends a second position request keyed on that series.
    ''' </summary>
    Private Sub cmnuScripWiseFNOQty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuScripWiseFNOQty.Click
        Try
            ' Both start as Nothing, but every listed case assigns both, and every other path
            ' leaves the Sub before they are read.
            Dim sSymbolSeries As String = Nothing
            Dim sScripCode As String = Nothing

            ' validselect gates the whole action; when it returns False nothing is read from the
            ' grid and no window is touched.
            If validselect() = True Then
                Select Case m_ReportView
                    ' Each report layout names its columns differently, for example "NSEScripCode"
                    ' here and "NSE ScripCode" below. The column name must match the grid of that
                    ' view. The scrip code goes into the client-code box of the target window.
                    Case eReportViewType.ScripWiseOpenInterest_NSEFNO, eReportViewType.ScripWiseOpenInterest_NSEFNO_UptoCombination, eReportViewType.ScripWiseOpenInterest_NSEFNO_WithCombination, eReportViewType.ScripWiseOpenInterest_NSEFNO_WithCombination1, eReportViewType.ScripWiseOpenInterest_NSEFNO_WithCombination2, eReportViewType.ScriptWiseOpenInt_NSEFNO_WithCombDiffExp, eReportViewType.ScripWiseInterestSumm_NSEFNO, eReportViewType.ScripWiseInterestSumm_NSEFNO_UptoCombination, eReportViewType.ScripWiseInterestSumm_NSEFNO_WithCombination, eReportViewType.ScripWiseNetPosition_NSEFNO_Current, eReportViewType.ScripWiseNetPos_NSEFNO_NonZeroQty_Cur, eReportViewType.ScripWiseNetPos_NSEFNO_NonZeroColl_Cur, eReportViewType.ScripWiseNetPosition_NSEFNO_NonZeroQty, eReportViewType.ScripWiseNetPosition_NSEFNO_NonZeroCollat, eReportViewType.ScripWiseNetPosition_NSEFNO_DayEnd, eReportViewType.ScripWiseProfitLoss_NSEFNO, eReportViewType.ScripWiseProfitLoss_NSEFNO_WithCash, eReportViewType.ScripWiseSquareOff_NSEFNO, eReportViewType.OptionContractIntraDay_NSEFNO, eReportViewType.OptionContractIntraDay_NSEFNO_WithCash, eReportViewType.OptionContractSquareOff, eReportViewType.ScriptWiseBODPosition_NSE_FNO
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("NSEScripCode")).Trim
                        sSymbolSeries = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                    ' For currency futures only the Symbol column is read, and the series is left
                    ' empty, so no second request is sent further down.
                    Case eReportViewType.ScripWiseOpenInterest_NSECurrFutures
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("Symbol")).Trim
                        sSymbolSeries = ""
                    ' These BSE and position-summary views name the scrip column "NSE ScripCode"
                    ' with a space, unlike the FNO views above.
                    Case eReportViewType.ScripWiseOpenInterest_BSE, eReportViewType.ScripWiseInterestSumm_BSE, eReportViewType.ScripWisePositionSummary
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("NSE ScripCode")).Trim
                        sSymbolSeries = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                    ' In these currency views the SymbolSeries text itself becomes the scrip code,
                    ' and the series stays empty.
                    Case eReportViewType.ScripWiseOpenInterest_NSECurr, eReportViewType.ScripWiseOpenInterest_NSECurr1, eReportViewType.ScripWiseOpenInt_NSECurr_WithCombination1
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSymbolSeries = ""
                    ' Here the Symbol column supplies the series, so a second request is sent
                    ' whenever that cell is not blank.
                    Case eReportViewType.ScripWiseOpeninterest_NSECurr_Previous, eReportViewType.ScripWiseOpeninterest_NSECurr_WithBrokerCode, eReportViewType.ScripWiseOpeninterest_NSECurr_PreviousBrkCode
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("NSE ScripCode")).Trim
                        sSymbolSeries = CStr(CfgReport.Rows(m_iCurrRow)("Symbol")).Trim
                    ' For MCX the code comes from the "BSE ScripCode" column and the series from
                    ' "Series".
                    Case eReportViewType.ScripWiseOpenInterest_MCX
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("BSE ScripCode")).Trim
                        sSymbolSeries = CStr(CfgReport.Rows(m_iCurrRow)("Series")).Trim
                    Case eReportViewType.ScripWisePositionSummary_KDMCurrency
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("ScripCodeNSE")).Trim
                        sSymbolSeries = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                    Case eReportViewType.ScripWiseOpenInterest_MCXSX
                        ' Rows of the mixed MCXSX view whose Exchange reads "NSE CASH" are
                        ' ignored, and the click does nothing for them.
                        If CStr(CfgReport.Rows(m_iCurrRow)("Exchange")).Trim = "NSE CASH" Then
                            Exit Sub
                        Else
                            ' Rows of any other exchange in that view use ScripName as the code
                            ' and send no series request.
                            sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("ScripName")).Trim
                            sSymbolSeries = ""
                        End If
                    Case eReportViewType.PriceWiseOutPosition_NSECurrOpt_PuttCall
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSymbolSeries = ""
                    Case eReportViewType.ScripWiseOpenInterest_NSE_CurrencyFutures
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("ScripCodeNSE")).Trim
                        sSymbolSeries = ""
                    Case eReportViewType.PriceWisePosition_NSECOMDTYOptions
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSymbolSeries = ""
                    Case eReportViewType.ClientRealTime_Common
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        sSymbolSeries = ""

                    Case eReportViewType.ClientWiseDelTrdPosition_ScripWise
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("ScripCodeNse")).Trim
                        sSymbolSeries = ""
                    Case eReportViewType.ScripWisePosition_NSECurr_WithComb
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("ScripCodeNSE")).Trim
                        sSymbolSeries = ""
                    Case eReportViewType.PriceWisePosition_NSE_FNO_Puttcall
                        sScripCode = CStr(CfgReport.Rows(m_iCurrRow)("SymbolSeries")).Trim
                        ' The SymbolSeries cell here holds space-separated parts, and only the
                        ' text before the first space is kept, so "ABC 100 CE" becomes "ABC". A
                        ' cell with no space is kept whole, and an empty cell gives "", for which
                        ' no new window is created below.
                        Dim arrSymbol() As String
                        arrSymbol = Split(sScripCode, " ")
                        sScripCode = arrSymbol(0)
                        sSymbolSeries = ""
                    Case Else
                        Exit Sub
                End Select

                ' Reuse path: the window must be non-null, not disposed and visible. A hidden or
                ' closed window falls to the Else branch and is replaced.
                If IsNothing(ofrmCombinedFNOQty) = False AndAlso ofrmCombinedFNOQty.IsDisposed = False AndAlso ofrmCombinedFNOQty.Visible = True Then
                    ' Both the text box and sClientCd get the scrip code, and both are set before
                    ' SendClientRequest is called.
                    ofrmCombinedFNOQty.xtbClientCode.Text = sScripCode.Trim
                    ofrmCombinedFNOQty.sClientCd = sScripCode.Trim
                    ofrmCombinedFNOQty.Show()
                    ofrmCombinedFNOQty.BringToFront()
                    ofrmCombinedFNOQty.SendClientRequest()

                    ' The second request goes out only when the view supplied a series. It is sent
                    ' from this form through SendData2Server, with the series as ClientCode and
                    ' the login id from GetLoginIDForDataReq. The activity line logs the scrip
                    ' code, not the series.
                    If sSymbolSeries.Trim <> "" AndAlso Not IsNothing(sSymbolSeries) Then
                        Dim objRequest As New ClientPosnRequest
                        objRequest.ClientCode = sSymbolSeries.Trim
                        objRequest.LoginID = GetLoginIDForDataReq().Trim
                        SendData2Server(objRequest, MessageCodes.ClientRequest_ScripWiseNseFno, -1)
                        ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE FNO Position Request :: " & sScripCode, False, False)
                    End If
                Else
                    ' Pass the sSymbolSeries also
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sScripCode.Trim <> "" And sSymbolSeries.Trim <> "" Then
                        ' Branch with both codes present: the same window setup as the next
                        ' branch, followed by the series request.
                        ofrmCombinedFNOQty = New frmCombinedClPosition()
                        ofrmCombinedFNOQty.MdiParent = g_objMDIMain
                        ofrmCombinedFNOQty.ReportType = eReportType.ClientwiseFNOQty
                        ' The main-menu entry for this window is disabled only when a new instance
                        ' is made; the reuse path above leaves the menu as it is.
                        g_objMDIMain.mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty.Enabled = False
                        ofrmCombinedFNOQty.Title = "All Clients Scrip Wise FNO Qty"

                        ofrmCombinedFNOQty.xtbClientCode.Text = sScripCode.Trim
                        ofrmCombinedFNOQty.sClientCd = sScripCode.Trim
                        ofrmCombinedFNOQty.Show()
                        ofrmCombinedFNOQty.BringToFront()
                        ofrmCombinedFNOQty.SendClientRequest()

                        If sSymbolSeries.Trim <> "" AndAlso Not IsNothing(sSymbolSeries) Then
                            Dim objRequest As New ClientPosnRequest
                            objRequest.ClientCode = sSymbolSeries.Trim
                            objRequest.LoginID = GetLoginIDForDataReq().Trim
                            SendData2Server(objRequest, MessageCodes.ClientRequest_ScripWiseNseFno, -1)
                            ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE FNO Position Request :: " & sScripCode, False, False)
                        End If
                    ElseIf (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sScripCode.Trim <> "" Then
                        ' Scrip code without a series: the window is opened and queried, but no
                        ' ClientRequest_ScripWiseNseFno message is sent. If the scrip code is
                        ' blank too, neither branch runs and no window opens.
                        ofrmCombinedFNOQty = New frmCombinedClPosition()
                        ofrmCombinedFNOQty.MdiParent = g_objMDIMain
                        ofrmCombinedFNOQty.ReportType = eReportType.ClientwiseFNOQty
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
        Catch ex As Exception
            ' The current method is passed so that the log entry names this handler.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the NSE currency client BOD position window for the client on the selected row. Only
    ''' the BOD view types listed read the ClientCode column, and any other view leaves without
    ''' action.
    ''' </summary>
    Private Sub cmnuCurrClBODPosition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCurrClBODPosition.Click
        Try
            Dim sClientCode As String = Nothing

            If validselect() = True Then
                Select Case m_ReportView
                    Case eReportViewType.ClientRealTime_BODPositionNSECurr_UserDefined
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.ClientRealTime_BODPosition
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.ClientRealTime_BODPositionNSECURR_UserDefined_Downtrend, eReportViewType.ClientRealTime_BODPositionNSECURR_UserDefined_Uptrend
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.ClientRealTime_GN_BODPositionNSECURR_UserDefined
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.ClientRealTime_BODPositionNSECurr_UserDefined_Previous_GN
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case Else
                        Exit Sub
                End Select

                ' A visible open window is switched to the new client and refreshed through
                ' PerformRetriveData, while its report view and title stay unchanged.
                If IsNothing(ofrmCUClientPosnwithBOD) = False AndAlso ofrmCUClientPosnwithBOD.IsDisposed = False AndAlso ofrmCUClientPosnwithBOD.Visible = True Then
                    ofrmCUClientPosnwithBOD.xtbClientCode.Text = sClientCode.Trim
                    ofrmCUClientPosnwithBOD.Show()
                    ofrmCUClientPosnwithBOD.BringToFront()
                    ofrmCUClientPosnwithBOD.PerformRetriveData()
                Else

                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sClientCode.Trim <> "" Then
                        ' A new window always gets the ClientRealTime_BODPositionNSECurr view,
                        ' whichever listed view the click came from. It is created only when the
                        ' client code is not blank.
                        ofrmCUClientPosnwithBOD = New frmClientRealTime()
                        ofrmCUClientPosnwithBOD.MdiParent = g_objMDIMain
                        ofrmCUClientPosnwithBOD.ReportView = eReportViewType.ClientRealTime_BODPositionNSECurr
                        ' The currency BOD position menu item is disabled while this instance
                        ' exists.
                        g_objMDIMain.mnuCurrency_NSECurrency_ClPositionBOD.Enabled = False
                        ofrmCUClientPosnwithBOD.Title = "NSE Currency Client BOD Position"
                        ofrmCUClientPosnwithBOD.xtbClientCode.Text = sClientCode.Trim
                        ofrmCUClientPosnwithBOD.Show()
                        ofrmCUClientPosnwithBOD.BringToFront()
                        ofrmCUClientPosnwithBOD.PerformRetriveData()
                    End If
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client-wise NSE currency terminal summary for the terminal on the selected row.
    ''' The column name differs by view: "TerminalID" in the terminal summary, "Terminal ID" in the
    ''' BOD and trades views.
    ''' </summary>
    Private Sub cmnuCUclWiseNSECurrTerminal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCUclWiseNSECurrTerminal.Click
        Try
            Dim sTerminalID As String = Nothing

            ' This handler does not call validselect; it skips no row (-1) and the header row (0).
            If m_iCurrRow <> -1 And m_iCurrRow <> 0 Then
                Select Case m_ReportView
                    Case eReportViewType.ClientWiseTerminalSummary_NSECurr
                        sTerminalID = CStr(CfgReport.Rows(m_iCurrRow)("TerminalID")).Trim
                    Case eReportViewType.ClientRealTime_BODPosition
                        sTerminalID = CStr(CfgReport.Rows(m_iCurrRow)("Terminal ID")).Trim
                    Case eReportViewType.ClientWiseTrades_NSECurr
                        sTerminalID = CStr(CfgReport.Rows(m_iCurrRow)("Terminal ID")).Trim
                    Case Else
                        Exit Sub
                End Select
                ' The empty Then branch keeps a visible open window as it is. Only a missing,
                ' disposed or hidden window is rebuilt, and both paths then share the lines after
                ' End If.
                If IsNothing(ofrmCUClWiseTerminalSummary) = False AndAlso ofrmCUClWiseTerminalSummary.IsDisposed = False AndAlso ofrmCUClWiseTerminalSummary.Visible = True Then
                Else
                    ofrmCUClWiseTerminalSummary = New frmClientRealTime()
                    ofrmCUClWiseTerminalSummary.MdiParent = g_objMDIMain
                    ofrmCUClWiseTerminalSummary.ReportView = eReportViewType.NSECurrClWiseTerminalSummary
                    g_objMDIMain.mnuCurrency_NSECurrency_ClWiseTerminalSummary.Enabled = False
                    ofrmCUClWiseTerminalSummary.Title = "Client Wise NSE Currency Terminal Summary"
                End If
                ' The terminal ID goes into the client-code box and is not checked for blank, so
                ' an empty cell still opens or refreshes the window with an empty box.
                ofrmCUClWiseTerminalSummary.xtbClientCode.Text = sTerminalID
                ofrmCUClWiseTerminalSummary.Show()
                ofrmCUClWiseTerminalSummary.BringToFront()
                ofrmCUClWiseTerminalSummary.PerformRetriveData()
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client-wise NSE currency trades window for the selected client. It reads
    ''' ClientCode for the same BOD view types as cmnuCurrClBODPosition_Click.
    ''' </summary>
    Private Sub cmnuCUClWiseNSECurrTrades_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCUClWiseNSECurrTrades.Click
        Try
            Dim sClientCode As String = Nothing

            If validselect() = True Then
                Select Case m_ReportView
                    Case eReportViewType.ClientRealTime_BODPositionNSECurr_UserDefined
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.ClientRealTime_BODPosition
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.ClientRealTime_BODPositionNSECURR_UserDefined_Downtrend, eReportViewType.ClientRealTime_BODPositionNSECURR_UserDefined_Uptrend
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.ClientRealTime_GN_BODPositionNSECURR_UserDefined
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case eReportViewType.ClientRealTime_BODPositionNSECurr_UserDefined_Previous_GN
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case Else
                        Exit Sub
                End Select
                If IsNothing(ofrmCUClWiseNSECurrTrades) = False AndAlso ofrmCUClWiseNSECurrTrades.IsDisposed = False AndAlso ofrmCUClWiseNSECurrTrades.Visible = True Then
                    ' sClientCode was trimmed when it was read, so it is used here without a
                    ' second Trim.
                    ofrmCUClWiseNSECurrTrades.xtbClientCode.Text = sClientCode
                    ofrmCUClWiseNSECurrTrades.Show()
                    ofrmCUClWiseNSECurrTrades.BringToFront()
                    ofrmCUClWiseNSECurrTrades.PerformRetriveData()
                Else
                    ' The client code is not checked for blank here, so a new window opens even
                    ' when the cell is empty.
                    If m_iCurrRow <> -1 Or m_iCurrRow <> 0 Then
                        ofrmCUClWiseNSECurrTrades = New frmClientRealTime()
                        ofrmCUClWiseNSECurrTrades.MdiParent = g_objMDIMain
                        ' The new window is fixed to the ClientWiseTrades_NSECurr view, whichever
                        ' BOD view the click came from.
                        ofrmCUClWiseNSECurrTrades.ReportView = eReportViewType.ClientWiseTrades_NSECurr
                        g_objMDIMain.mnuCurrency_NSECurrency_ClWiseNSECurrTrades.Enabled = False
                        ofrmCUClWiseNSECurrTrades.Title = "Client Wise NSE Currency Trades"
                        ofrmCUClWiseNSECurrTrades.xtbClientCode.Text = sClientCode

                        ofrmCUClWiseNSECurrTrades.Show()
                        ofrmCUClWiseNSECurrTrades.BringToFront()
                        ofrmCUClWiseNSECurrTrades.PerformRetriveData()
                    End If
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the currency combined client position report for the selected client. This works only
    ''' from the ClientRealTime_GN_BODPositionNSECURR_UserDefined view, and every other view leaves
    ''' at Case Else.
    ''' </summary>
    Private Sub cmnuCurrCombinePosition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCurrCombinePosition.Click
        Try
            Dim sClientCode As String = Nothing

            If validselect() = True Then
                Select Case m_ReportView
                    Case eReportViewType.ClientRealTime_GN_BODPositionNSECURR_UserDefined
                        sClientCode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case Else
                        Exit Sub
                End Select

                ' A reused window is refreshed with SendClientReq2Server, the request method of
                ' frmRMSReports, rather than PerformRetriveData.
                If IsNothing(ofrmCurrCombinedClPosition) = False AndAlso ofrmCurrCombinedClPosition.IsDisposed = False AndAlso ofrmCurrCombinedClPosition.Visible = True Then
                    ofrmCurrCombinedClPosition.xtbClientCode.Text = sClientCode.Trim
                    ofrmCurrCombinedClPosition.Show()
                    ofrmCurrCombinedClPosition.BringToFront()
                    ofrmCurrCombinedClPosition.SendClientReq2Server()
                Else
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sClientCode.Trim <> "" Then
                        ' The report window takes its view type in the constructor, here
                        ' ScripWisePositionSummary_MCXIntraDay. Its caption is set through Text
                        ' rather than a Title property.
                        ofrmCurrCombinedClPosition = New frmRMSReports(eReportViewType.ScripWisePositionSummary_MCXIntraDay)
                        ofrmCurrCombinedClPosition.MdiParent = g_objMDIMain
                        g_objMDIMain.mnuCurrency_CombinedReports_CombinedClPosition.Enabled = False
                        ofrmCurrCombinedClPosition.Text = "Currency Combined Client Position"
                        ofrmCurrCombinedClPosition.xtbClientCode.Text = sClientCode
                        ofrmCurrCombinedClPosition.Show()
                        ofrmCurrCombinedClPosition.BringToFront()
                        ofrmCurrCombinedClPosition.SendClientReq2Server()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors from reading the row or building the report are logged under this handler's
            ' name, and no window is shown.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


End Class
End Namespace
