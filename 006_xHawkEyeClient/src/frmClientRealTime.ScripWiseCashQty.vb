' Two context-menu handlers on the real-time client grid open a scrip-wise cash quantity window
' for the scrip in the selected row, one for the BSE segment and one for NSE. Each handler picks a
' grid column by the current ReportView, because every report names its scrip column differently,
' and reads the trimmed value from the row at MouseRow. That value then goes into the shared
' ofrmCombinedCashQty window, which either is created fresh or, if already open and visible, is
' retargeted. The window then sends its own report request, and this form sends a
' ClientPosnRequest tagged with segment "B" or "N".
Imports UTIL

Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the BSE scrip-wise cash quantity entry: reads the row's scrip code, opens or reuses
    ''' the combined window with segment "B", and asks the server for the BSE cash position. Any
    ''' failure, including a missing column or a DBNull cell that CStr cannot convert, ends in the
    ''' Catch block, so nothing is sent for that row.
    ''' </summary>
    Private Sub cmnuScripWiseBCashQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuScripWiseBCashQty.Click
        Try
            Dim sScripCode As String = Nothing
            ' Nothing happens unless validselect accepts the current selection.
            If validselect() = True Then

                ' The column holding the scrip code depends on which report the grid shows, so
                ' each group of report types maps to its own column name, and report types not
                ' listed here leave the handler without opening anything.
                Select Case ReportView
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.BuyValueReports, xHawkEyeStructures.mdlStructures.eReportViewType.bValueWRealTimeLTP, xHawkEyeStructures.mdlStructures.eReportViewType.BuyQty, xHawkEyeStructures.mdlStructures.eReportViewType.SaleQty, xHawkEyeStructures.mdlStructures.eReportViewType.BQtyOwnLTP, xHawkEyeStructures.mdlStructures.eReportViewType.BQtyBSELTP, xHawkEyeStructures.mdlStructures.eReportViewType.ClientCashQtyRates, xHawkEyeStructures.mdlStructures.eReportViewType.TotalProfit, xHawkEyeStructures.mdlStructures.eReportViewType.colTotalReturn, xHawkEyeStructures.mdlStructures.eReportViewType.colRealizedReturn, xHawkEyeStructures.mdlStructures.eReportViewType.colOverAllAvgReturn, xHawkEyeStructures.mdlStructures.eReportViewType.NSECurrentHolding, xHawkEyeStructures.mdlStructures.eReportViewType.colShortTermProf, xHawkEyeStructures.mdlStructures.eReportViewType.colShortTermLoss, xHawkEyeStructures.mdlStructures.eReportViewType.NoOfsessions, xHawkEyeStructures.mdlStructures.eReportViewType.PLLtpRealTime

                        ' Buy/sale quantity, value, return and holding reports keep the BSE code
                        ' in a column without a space, for example " X1 " becomes "X1" after Trim.
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("BSEScripCode")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.BseRealisedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.BSERealizedProfit, xHawkEyeStructures.mdlStructures.eReportViewType.BseUnrealisedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.BSEUnRealizedProfit, xHawkEyeStructures.mdlStructures.eReportViewType.ClientBseCurrentHolding
                        ' The BSE position and profit reports use the spaced column name "BSE
                        ' ScripCode" instead.
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("BSE ScripCode")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.NSEUnRealizedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.NSERealizedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.NSETodays_Series_Breakup
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("BSE ScripCode")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.BUnRealizedNewPosition, xHawkEyeStructures.mdlStructures.eReportViewType.BRealizedNewPosition
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("BSE ScripCode")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.NSEDeliveryIns
                        ' The NSE delivery report has only an NSE-named code column, so that is
                        ' what the BSE window receives for this view.
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ScripCodeNSE")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.FNONSERealizedPosition
                        ' Rows whose Exchange is "NSE FNO" are derivative rows with no cash scrip
                        ' to look up, so the handler stops before reading ScripCode.
                        If CStr(c1fgClientRealTime.Rows(MouseRow).Item("Exchange")).Trim = "NSE FNO" Then Exit Sub
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ScripCode")).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.TotalOpenPosition, xHawkEyeStructures.mdlStructures.eReportViewType.fNSERealizedP_L
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ScripCodeNSE")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.FNOUnRealisedP_L
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ScripCodeNse")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.FNOCompletedTransactionReport
                        ' The completed FNO transaction report supplies SymbolSeries rather than a
                        ' numeric code.
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("SymbolSeries")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CashUnRealisedP_L, xHawkEyeStructures.mdlStructures.eReportViewType.DeliveryNSE_BSE
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("NSE ScripCode")).Trim
                    Case Else
                        ' Any other report type has no known scrip column, so the click is
                        ' ignored.
                        Exit Sub
                End Select
                ' ofrmCombinedCashQty is one window shared by this handler and the NSE one; a new
                ' instance is built only when none exists, it was disposed, or it is hidden,
                ' otherwise the visible one is retargeted in the Else branch.
                If ofrmCombinedCashQty Is Nothing OrElse ofrmCombinedCashQty.IsDisposed OrElse ofrmCombinedCashQty.Visible = False Then
                    ' A new window is opened only when the trimmed scrip code is non-empty.
                    If ((MouseRow = -1) = False Or MouseRow <> 0) And sScripCode.Trim <> "" Then
                        ofrmCombinedCashQty = New frmCombinedClPosition
                        ofrmCombinedCashQty.MdiParent = g_objMDIMain
                        ofrmCombinedCashQty.ReportType = xHawkEyeStructures.mdlStructures.eReportType.ClienWiseReport
                        ' Opening the window from here disables the matching entry on the main MDI
                        ' menu.
                        g_objMDIMain.mnuTradesData_ScripWiseData_CombinedScripWiseCashQty.Enabled = False
                        ofrmCombinedCashQty.Title = "Client Scrip Wise BSE Cash Qty"
                        ' The scrip code goes into both the visible code box and sClientCd, so the
                        ' window's request and its display refer to the same code.
                        ofrmCombinedCashQty.xtbClientCode.Text = sScripCode.Trim
                        ofrmCombinedCashQty.sClientCd = sScripCode.Trim
                        ofrmCombinedCashQty.radBSE.Checked = True
                        ofrmCombinedCashQty.sSegment = "B"
                        ' The window's own report request is issued before it is shown, after its
                        ' segment and radio button have been set to BSE.
                        ofrmCombinedCashQty.SendReportRequest()
                        ofrmCombinedCashQty.Show()
                        ofrmCombinedCashQty.BringToFront()
                        ' The scrip code travels in the ClientCode field of ClientPosnRequest, and
                        ' Segment "B" marks it as BSE; the NSE handler sends the same message code
                        ' with Segment "N".
                        SendData2Server(New xHawkEyeStructures.mdlStructures.ClientPosnRequest With {.ClientCode = sScripCode.Trim, .LoginID = GetLoginIDForDataReq.Trim, .Segment = "B"}, xCommonStruct.mdlStructures1.MessageCodes.ClientBseCashPositionReq, -1)
                        ' The activity line appends sClientCode, a form-level value, not the scrip
                        ' code read above.
                        ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise Bse Cash Position Request :: " & sClientCode)
                    End If
                Else
                    ' When the shared window is already visible it is reused: title, code, radio
                    ' button and segment are overwritten, so a window last opened for NSE switches
                    ' to BSE here, and no empty-code check is made on this path.
                    ofrmCombinedCashQty.Title = "Client Scrip Wise BSE Cash Qty"
                    ofrmCombinedCashQty.BringToFront()
                    With ofrmCombinedCashQty
                        .xtbClientCode.Text = sScripCode
                        .sClientCd = sScripCode.Trim
                        .radBSE.Checked = True
                        .sSegment = "B"
                        ofrmCombinedCashQty.SendReportRequest()
                        .Show()
                    End With
                    ' The server request is repeated on the reuse path so the reused window gets
                    ' fresh BSE data for the new scrip.
                    SendData2Server(New xHawkEyeStructures.mdlStructures.ClientPosnRequest With {.ClientCode = sScripCode.Trim, .LoginID = GetLoginIDForDataReq.Trim, .Segment = "B"}, xCommonStruct.mdlStructures1.MessageCodes.ClientBseCashPositionReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise Bse Cash Position Request :: " & sClientCode)
                End If

            End If
        Catch ex As Exception

            ' Errors are only logged; the user sees no message and any window already open keeps
            ' its earlier contents.
            Call mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try


    End Sub
    ''' <summary>
    ''' Handles the NSE scrip-wise cash quantity entry in the same way as the BSE handler, but reads
    ''' NSE-oriented columns, sets radNSE, and sends Segment "N". It shares ofrmCombinedCashQty with
    ''' the BSE handler, so whichever handler runs last decides which segment the open window shows.
    ''' </summary>
    Private Sub cmnuScripWiseNCashQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuScripWiseNCashQty.Click
        Try

            Dim sScripCode As String = Nothing
            If validselect() = True Then

                ' The report-to-column mapping differs from the BSE handler: here several series
                ' and NSE buy-value reports are accepted, and BSE position reports supply their
                ' NSE code column.
                Select Case ReportView
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.BuyQty, xHawkEyeStructures.mdlStructures.eReportViewType.SaleQty, xHawkEyeStructures.mdlStructures.eReportViewType.BQtyOwnLTP, xHawkEyeStructures.mdlStructures.eReportViewType.BQtyBSELTP, xHawkEyeStructures.mdlStructures.eReportViewType.ClientCashQtyRates, xHawkEyeStructures.mdlStructures.eReportViewType.TotalProfit, xHawkEyeStructures.mdlStructures.eReportViewType.colTotalReturn, xHawkEyeStructures.mdlStructures.eReportViewType.colRealizedReturn, xHawkEyeStructures.mdlStructures.eReportViewType.colOverAllAvgReturn, xHawkEyeStructures.mdlStructures.eReportViewType.NSECurrentHolding, xHawkEyeStructures.mdlStructures.eReportViewType.colShortTermProf, xHawkEyeStructures.mdlStructures.eReportViewType.colShortTermLoss, xHawkEyeStructures.mdlStructures.eReportViewType.NoOfsessions, xHawkEyeStructures.mdlStructures.eReportViewType.Series_BuyAvg_Rate, xHawkEyeStructures.mdlStructures.eReportViewType.Series_BuyValueRealtime, xHawkEyeStructures.mdlStructures.eReportViewType.NseBuyValueLtp, xHawkEyeStructures.mdlStructures.eReportViewType.PLLtpRealTime

                        ' For example, in a BuyQty view a row whose NSEScripCode is " Y2 " yields
                        ' "Y2", which is later sent with Segment "N".
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("NSEScripCode")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.TodaysSeriesBuySaleQty
                        ' The series buy/sale quantity report has only a Symbol column, so the
                        ' symbol is used as the code.
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("Symbol")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.BseRealisedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.BSERealizedProfit, xHawkEyeStructures.mdlStructures.eReportViewType.BseUnrealisedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.BSEUnRealizedProfit, xHawkEyeStructures.mdlStructures.eReportViewType.ClientBseCurrentHolding
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("NSE ScripCode")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.NSEUnRealizedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.NSERealizedPosition, xHawkEyeStructures.mdlStructures.eReportViewType.NSETodays_Series_Breakup, xHawkEyeStructures.mdlStructures.eReportViewType.DeliveryNSE_BSE
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("NSE ScripCode")).Trim
                    ' BClientDividendPnL is accepted here but not in the BSE handler.
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.BUnRealizedNewPosition, xHawkEyeStructures.mdlStructures.eReportViewType.BRealizedNewPosition, xHawkEyeStructures.mdlStructures.eReportViewType.BClientDividendPnL
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("NSE ScripCode")).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.NSEDeliveryIns
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ScripCodeNSE")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.FNONSERealizedPosition
                        ' As in the BSE handler, "NSE FNO" rows are skipped; other rows of this
                        ' report supply ScripName rather than a code.
                        If CStr(c1fgClientRealTime.Rows(MouseRow).Item("Exchange")).Trim = "NSE FNO" Then Exit Sub
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ScripName")).Trim
                    ' Margin, net position, open position and cash position reports all key the
                    ' scrip by SymbolSeries.
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.VarMargin_FNO, xHawkEyeStructures.mdlStructures.eReportViewType.VarMargin_nonFno, xHawkEyeStructures.mdlStructures.eReportViewType.NetPosition
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("SymbolSeries")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.TotalOpenPosition
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("SymbolSeries")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CashPosition
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("SymbolSeries")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.FNOUnRealisedP_L
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ScripCodeNse")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.FNOCompletedTransactionReport
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("SymbolSeries")).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.BuyValueReports, xHawkEyeStructures.mdlStructures.eReportViewType.bValueWRealTimeLTP
                        ' BuyValueReports and bValueWRealTimeLTP only carry a BSE code column, so
                        ' that value is passed to the NSE window.
                        sScripCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("BSEScripCode")).Trim
                    Case Else
                        Exit Sub
                End Select
                If ofrmCombinedCashQty Is Nothing OrElse ofrmCombinedCashQty.IsDisposed OrElse ofrmCombinedCashQty.Visible = False Then
                    ' As in the BSE handler, creation depends on a non-empty trimmed scrip code.
                    If ((MouseRow = -1) = False Or MouseRow <> 0) And sScripCode.Trim <> "" Then
                        ofrmCombinedCashQty = New frmCombinedClPosition
                        ofrmCombinedCashQty.MdiParent = g_objMDIMain
                        ofrmCombinedCashQty.ReportType = xHawkEyeStructures.mdlStructures.eReportType.ClienWiseReport
                        g_objMDIMain.mnuTradesData_ScripWiseData_CombinedScripWiseCashQty.Enabled = False
                        ofrmCombinedCashQty.Title = "Client Scrip Wise NSE Cash Qty"
                        ofrmCombinedCashQty.xtbClientCode.Text = sScripCode.Trim
                        ofrmCombinedCashQty.sClientCd = sScripCode.Trim
                        ofrmCombinedCashQty.radNSE.Checked = True
                        ofrmCombinedCashQty.sSegment = "N"
                        ofrmCombinedCashQty.SendReportRequest()
                        ofrmCombinedCashQty.Show()
                        ofrmCombinedCashQty.BringToFront()
                        ' The message code is the same one the BSE handler uses; only Segment "N"
                        ' tells the server this is an NSE request.
                        SendData2Server(New xHawkEyeStructures.mdlStructures.ClientPosnRequest With {.ClientCode = sScripCode.Trim, .LoginID = GetLoginIDForDataReq.Trim, .Segment = "N"}, xCommonStruct.mdlStructures1.MessageCodes.ClientBseCashPositionReq, -1)
                        ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE Cash Position Request :: " & sClientCode)
                    End If
                Else
                    ' Reuse path for an already visible window: every field is overwritten before
                    ' the new request, so BSE settings left by the other handler are replaced.
                    ofrmCombinedCashQty.Title = "Client Scrip Wise NSE Cash Qty"
                    ofrmCombinedCashQty.xtbClientCode.Text = sScripCode.Trim
                    ofrmCombinedCashQty.sClientCd = sScripCode.Trim
                    ofrmCombinedCashQty.radNSE.Checked = True
                    ofrmCombinedCashQty.sSegment = "N"
                    ofrmCombinedCashQty.SendReportRequest()
                    ofrmCombinedCashQty.Show()
                    ofrmCombinedCashQty.BringToFront()
                    ' The server request is repeated here too, so the reused window receives NSE
                    ' data for the newly selected scrip.
                    SendData2Server(New xHawkEyeStructures.mdlStructures.ClientPosnRequest With {.ClientCode = sScripCode.Trim, .LoginID = GetLoginIDForDataReq.Trim, .Segment = "N"}, xCommonStruct.mdlStructures1.MessageCodes.ClientBseCashPositionReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise NSE Cash Position Request :: " & sClientCode)

                End If
            End If

        Catch ex As Exception

            ' Failures here, such as an unknown column name for the active report, are logged
            ' through the common error log and the click has no further effect.
            Call mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub
End Class
End Namespace
