' Context-menu handlers on the RMS reports grid take the selected row of cfgReport and read a
' client, branch or scrip code from it. Which column they read depends on the current
' m_ReportView. Each handler then opens a drill-down child window for that code inside the main
' MDI form. One window per report kind is kept in a shared field, and a new frmClientRealTime or
' frmCombinedClPosition is built only when that field is empty, disposed or hidden; otherwise the
' visible window gets the new code and reloads. validselect() is checked before any cell is read,
' and any exception, such as a failed cell read or cast, goes to ErrorLog_Common.
Imports xHawkEyeClient.mdlRes_ClientCommon
Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.clsTransfer
Imports xCommonStruct.mdlStructures1
Imports xHawkeyeClientUtil.clsTransfer
Imports ClientUtilities
Imports UTIL

Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

#Region " Local Variables "
#End Region


#Region " ClientWise Cash Trades Display "

    ''' <summary>
    ''' Opens the BSE cash trades window for the client in the selected row. Only the
    ''' ReviewOrderPosting and OpenPositionCashBseDesc views are handled, and any other view leaves
    ''' without action.
    ''' </summary>
    Private Sub cmnuClWiseBSECashTrades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuClWiseBSECashTrades.Click
        Try
            If validselect() = True Then
                Dim sClientCode As String = Nothing
                ' The view decides which column holds the code. For example, a ReviewOrderPosting
                ' row whose ClientCode cell is " A101 " gives "A101" after Trim.
                Select Case m_ReportView
                    Case eReportViewType.ReviewOrderPosting, eReportViewType.OpenPositionCashBseDesc
                        sClientCode = CStr(cfgReport.Rows(m_iCurrRow).Item("ClientCode")).Trim
                    Case Else
                        Exit Sub
                End Select
                ' A window is rebuilt when the shared field is Nothing, disposed or merely hidden.
                ' A hidden but undisposed window is replaced by a new instance rather than shown
                ' again.
                If (ofrmCustBCTrades Is Nothing OrElse ofrmCustBCTrades.IsDisposed = True) OrElse Not ofrmCustBCTrades.Visible Then
                    ' An empty trimmed client code stops the window from being created, so nothing
                    ' opens.
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sClientCode.Trim <> "" Then
                        ofrmCustBCTrades = New frmClientRealTime
                        ofrmCustBCTrades.MdiParent = g_objMDIMain
                        ofrmCustBCTrades.ReportView = eReportViewType.ClWiseBSECashTrades
                        ' Disables the main-form menu entry tied to this same report kind; nothing
                        ' in this handler turns it back on.
                        g_objMDIMain.mnuCustomer_BCTrades.Enabled = False

                        ofrmCustBCTrades.Title = "Client Wise BSE Cash Trades"
                        ' The code is placed in the window's client box before PerformRetriveData
                        ' is called, in both branches, so the box already holds the selected code
                        ' when retrieval starts.
                        ofrmCustBCTrades.xtbClientCode.Text = sClientCode
                        ofrmCustBCTrades.Show()
                        ofrmCustBCTrades.BringToFront()
                        ofrmCustBCTrades.PerformRetriveData()
                    End If
                Else
                    ' Reuse path: an already visible window only gets the new code and a fresh
                    ' retrieval. Its title, ReportView and the menu state stay as they were set
                    ' when it was created.
                    ofrmCustBCTrades.xtbClientCode.Text = sClientCode
                    ofrmCustBCTrades.Show()
                    ofrmCustBCTrades.BringToFront()
                    ofrmCustBCTrades.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the BSE handler but for NSE cash. It is accepted only from the
    ''' ReviewOrderPosting and OpenPositionCashNSECO_Desc views, and the window is kept in
    ''' ofrmCustNCTrades.
    ''' </summary>
    Private Sub cmnuClWiseNSECashTrades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuClWiseNSECashTrades.Click
        Try
            If validselect() = True Then
                Dim sClientCode As String = Nothing
                Select Case m_ReportView
                    Case eReportViewType.ReviewOrderPosting, eReportViewType.OpenPositionCashNSECO_Desc
                        sClientCode = CStr(cfgReport.Rows(m_iCurrRow).Item("ClientCode")).Trim
                    Case Else
                        Exit Sub
                End Select
                If (ofrmCustNCTrades Is Nothing OrElse ofrmCustNCTrades.IsDisposed = True) OrElse Not ofrmCustNCTrades.Visible Then
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sClientCode.Trim <> "" Then
                        ofrmCustNCTrades = New frmClientRealTime
                        ofrmCustNCTrades.MdiParent = g_objMDIMain
                        ofrmCustNCTrades.ReportView = eReportViewType.ClWiseNSECashTrades
                        g_objMDIMain.mnuCustomer_NCTrades.Enabled = False

                        ofrmCustNCTrades.Title = "Client Wise NSE Cash Trades"
                        ofrmCustNCTrades.xtbClientCode.Text = sClientCode
                        ofrmCustNCTrades.Show()
                        ofrmCustNCTrades.BringToFront()
                        ofrmCustNCTrades.PerformRetriveData()
                    End If
                Else
                    ofrmCustNCTrades.xtbClientCode.Text = sClientCode
                    ofrmCustNCTrades.Show()
                    ofrmCustNCTrades.BringToFront()
                    ofrmCustNCTrades.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' NSE FNO variant, accepted only from the ReviewOrderPosting and OpenPositionCashNSEFO_Desc
    ''' views. It trims the code again when filling the box, which gives the same value because the
    ''' code was already trimmed when it was read.
    ''' </summary>
    Private Sub cmnuClWiseNSEFNOTrades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuClWiseNSEFNOTrades.Click
        Try
            If validselect() = True Then
                Dim sClientCode As String = Nothing
                Select Case m_ReportView
                    Case eReportViewType.ReviewOrderPosting, eReportViewType.OpenPositionCashNSEFO_Desc
                        sClientCode = CStr(cfgReport.Rows(m_iCurrRow).Item("ClientCode")).Trim
                    Case Else
                        Exit Sub
                End Select
                If (ofrmCustNDTrades Is Nothing OrElse ofrmCustNDTrades.IsDisposed = True) OrElse Not ofrmCustNDTrades.Visible Then
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sClientCode.Trim <> "" Then
                        ofrmCustNDTrades = New frmClientRealTime
                        ofrmCustNDTrades.MdiParent = g_objMDIMain
                        ofrmCustNDTrades.ReportView = eReportViewType.ClWiseNSEFnOTrades
                        g_objMDIMain.mnuCustomer_NDTrades.Enabled = False

                        ofrmCustNDTrades.Title = "Client Wise NSE FNO Trades"
                        ofrmCustNDTrades.xtbClientCode.Text = sClientCode.Trim
                        ofrmCustNDTrades.Show()
                        ofrmCustNDTrades.BringToFront()
                        ofrmCustNDTrades.PerformRetriveData()
                    End If
                Else
                    ofrmCustNDTrades.xtbClientCode.Text = sClientCode.Trim
                    ofrmCustNDTrades.Show()
                    ofrmCustNDTrades.BringToFront()
                    ofrmCustNDTrades.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

#Region " ScripWise Turn-Over Display "

    ''' <summary>
    ''' Opens the scrip-wise turnover window for the segment named in the selected row's Segment
    ''' cell. The recognised texts are "BSE CASH", "NSE CASH" and "NSE FNO", compared exactly after
    ''' Trim, and any other text does nothing. Only the segment choice comes from the row; no client
    ''' or scrip code is handed to the window.
    ''' </summary>
    Private Sub cmnuScripWiseTO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuScripWiseTO.Click
        Try
            If validselect() = True Then
                ' Each segment branch keeps its own window field, so the BSE cash, NSE cash and
                ' FNO turnover windows can be open at the same time.
                If CStr(cfgReport.Rows(m_iCurrRow).Item("Segment")).Trim = "BSE CASH" Then
                    If (ofrmTBSECashTO Is Nothing OrElse ofrmTBSECashTO.IsDisposed = True) OrElse Not ofrmTBSECashTO.Visible Then
                        If (m_iCurrRow <> -1) Or m_iCurrRow <> 0 Then
                            ofrmTBSECashTO = New frmClientRealTime
                            ' Inside this With block, the menu line is not a member of the window;
                            ' it addresses the main form directly.
                            With ofrmTBSECashTO
                                .MdiParent = g_objMDIMain
                                .ReportView = eReportViewType.ScripWiseBSECashTO
                                g_objMDIMain.mnuTradesData_TurnoverData_TBSECashTO.Enabled = False

                                .Title = "Scrip Wise BSE Cash Turn-Over"

                                .Show()
                                .BringToFront()
                                .PerformRetriveData()
                            End With
                        End If
                    Else
                        ' A visible turnover window is only brought to the front and asked to
                        ' retrieve again, which refreshes it without changing its setup.
                        ofrmTBSECashTO.Show()
                        ofrmTBSECashTO.BringToFront()
                        ofrmTBSECashTO.PerformRetriveData()
                    End If
                ElseIf CStr(cfgReport.Rows(m_iCurrRow).Item("Segment")).Trim = "NSE CASH" Then
                    If (ofrmTNSECashTO Is Nothing OrElse ofrmTNSECashTO.IsDisposed = True) OrElse Not ofrmTNSECashTO.Visible Then
                        If (m_iCurrRow <> -1) Or m_iCurrRow <> 0 Then
                            ofrmTNSECashTO = New frmClientRealTime
                            ofrmTNSECashTO.MdiParent = g_objMDIMain
                            ofrmTNSECashTO.ReportView = eReportViewType.ScripWiseNSECashTO
                            g_objMDIMain.mnuTradesData_TurnoverData_TNSECashTO.Enabled = False

                            ofrmTNSECashTO.Title = "Scrip Wise NSE Cash Turn-Over"

                            ofrmTNSECashTO.Show()
                            ofrmTNSECashTO.BringToFront()
                            ofrmTNSECashTO.PerformRetriveData()
                        End If
                    Else
                        ofrmTNSECashTO.Show()
                        ofrmTNSECashTO.BringToFront()
                        ofrmTNSECashTO.PerformRetriveData()
                    End If
                ElseIf CStr(cfgReport.Rows(m_iCurrRow).Item("Segment")).Trim = "NSE FNO" Then
                    If (ofrmTNSEFNOTO Is Nothing OrElse ofrmTNSEFNOTO.IsDisposed = True) OrElse Not ofrmTNSEFNOTO.Visible Then
                        If (m_iCurrRow <> -1) Or m_iCurrRow <> 0 Then
                            ofrmTNSEFNOTO = New frmClientRealTime
                            ofrmTNSEFNOTO.MdiParent = g_objMDIMain
                            ofrmTNSEFNOTO.ReportView = eReportViewType.ScripWiseNSEFandOTO
                            g_objMDIMain.mnuTradesData_TurnoverData_TNSEFNOTO.Enabled = False

                            ofrmTNSEFNOTO.Title = "Scrip Wise NSE FNO Turn-Over"

                            ofrmTNSEFNOTO.Show()
                            ofrmTNSEFNOTO.BringToFront()
                            ofrmTNSEFNOTO.PerformRetriveData()
                        End If
                    Else
                        ofrmTNSEFNOTO.Show()
                        ofrmTNSEFNOTO.BringToFront()
                        ofrmTNSEFNOTO.PerformRetriveData()
                    End If
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

#Region " Branch Position Form Call "

    ''' <summary>
    ''' Opens the Branch Position window for the BranchCode in the selected row, passing the branch
    ''' code through the window's client code box. The window is kept in the module-level
    ''' oFrmNetPosition field, not a form field, so any other code that uses that field shares this
    ''' instance.
    ''' </summary>
    Private Sub cmnuBranchPosn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuBranchPosn.Click
        Try
            Dim sBranchCode As String = Nothing

            If validselect() Then
                ' Two groups of views, alert/status lists and EOS lists, both read the same
                ' BranchCode column; they are separate cases but behave the same way.
                Select Case m_ReportView
                        ''Alerts & Status
                    Case eReportViewType.e109BranchWsDebitBals, eReportViewType.e188BranchWsCreditBals, eReportViewType.e189ClientLoss, _
                         eReportViewType.e190ClientProfit, eReportViewType.e308ClientsUnderwatchlevel, eReportViewType.e445RedNewOrder, eReportViewType.e446IntekNewOrders, eReportViewType.e447RedIntraDayMrkt

                        sBranchCode = CStr(cfgReport.Rows(m_iCurrRow).Item("BranchCode")).Trim


                        ''EOS
                    Case eReportViewType.E311Report, eReportViewType.E64sRederedBranchWise, _
                         eReportViewType.E64sBranchWise, eReportViewType.EodBranchWsValueAdded
                        sBranchCode = CStr(cfgReport.Rows(m_iCurrRow).Item("BranchCode")).Trim


                    Case Else
                        Exit Sub
                End Select


                ' Same reuse rule as the trade handlers: build a new window when the shared one is
                ' missing, disposed or hidden; otherwise put the new branch code in it and
                ' retrieve.
                If (mdlRes_ClientCommon.oFrmNetPosition Is Nothing OrElse mdlRes_ClientCommon.oFrmNetPosition.IsDisposed = True) OrElse Not mdlRes_ClientCommon.oFrmNetPosition.Visible Then
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sBranchCode.Trim <> "" Then
                        mdlRes_ClientCommon.oFrmNetPosition = New frmClientRealTime
                        mdlRes_ClientCommon.oFrmNetPosition.MdiParent = g_objMDIMain
                        mdlRes_ClientCommon.oFrmNetPosition.ReportView = eReportViewType.MGNBranchPosition
                        g_objMDIMain.mnuMarginReports_BranchPosn.Enabled = False


                        mdlRes_ClientCommon.oFrmNetPosition.Title = "Branch Position"
                        mdlRes_ClientCommon.oFrmNetPosition.xtbClientCode.Text = sBranchCode
                        mdlRes_ClientCommon.oFrmNetPosition.Show()
                        mdlRes_ClientCommon.oFrmNetPosition.BringToFront()
                        mdlRes_ClientCommon.oFrmNetPosition.PerformRetriveData()
                    End If
                Else
                    mdlRes_ClientCommon.oFrmNetPosition.xtbClientCode.Text = sBranchCode
                    mdlRes_ClientCommon.oFrmNetPosition.Show()
                    mdlRes_ClientCommon.oFrmNetPosition.BringToFront()
                    mdlRes_ClientCommon.oFrmNetPosition.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the combined scrip-wise BSE cash quantity window for the scrip in the selected row and
    ''' asks the server for its cash position. The code column depends on the view: "BSEScripCode",
    ''' "BSE ScripCode", "ScripCodeNSE", "ScripCodeNse", "ScripCode" or "SymbolSeries".
    ''' </summary>
    Private Sub cmnuScripWiseBCashQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuScripWiseBCashQty.Click
        Try
            Dim sScripCode As String = Nothing
            If validselect() = True Then
                Select Case m_ReportView
                    Case eReportViewType.e1_593RedNewOrderBook, eReportViewType.e106ShareWiseTrades, eReportViewType.e108CompanywiseProfit, _
                        eReportViewType.e110ScripWsOpenPosn, eReportViewType.e111ScripWsNetDayTrades, eReportViewType.e112ScripWsDayBuy, _
                        eReportViewType.e113ScripWsDaySell, eReportViewType.e160ScripWiseCashTurnover, eReportViewType.e171ScripWiseCash_Turnover, eReportViewType.e245ShareWiseCashDelivery, _
                        eReportViewType.e354NewOrderBook, eReportViewType.e344DeliveryPending, eReportViewType.e243BSECashNetDeliveryNSECashDelivery, eReportViewType.e244BSECashBuyQtyNSECashBuyQty, eReportViewType.e245BSECashSellQtyNSECashSellQty, _
                        eReportViewType.e306ShareWsClient, eReportViewType.e326_71AuctionReport

                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("BSEScripCode")).Trim

                    Case eReportViewType.ClientWiseBSECashTrades, eReportViewType.ClientWiseNSECashTrades, eReportViewType.OpenPositionCashBseDesc, _
                        eReportViewType.OpenPositionCashNSECO_Desc, eReportViewType.ReviewOrderPosting
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("BSE ScripCode")).Trim

                    Case eReportViewType.ScripWiseBSECashTO, eReportViewType.ScripWiseNSECashTO, eReportViewType.DailyTurnover
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("BSE ScripCode")).Trim

                    Case eReportViewType.ClWiseBSECashTrades, eReportViewType.ClWiseNSECashTrades
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("BSE ScripCode")).Trim

                    ' For Part1_Recon, only rows whose Exchange is exactly "BSECash" go on, and
                    ' the code is then taken from the ScripCodeNSE column.
                    Case eReportViewType.Part1_Recon
                        If CStr(cfgReport.Rows(m_iCurrRow).Item("Exchange")).Trim = "BSECash" Then
                            sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("ScripCodeNSE")).Trim
                        Else
                            Exit Sub
                        End If

                    ' For Part2_Recon, every row except those with Exchange "NSE FNO" goes on,
                    ' using the ScripCode column.
                    Case eReportViewType.Part2_Recon
                        If CStr(cfgReport.Rows(m_iCurrRow).Item("Exchange")).Trim = "NSE FNO" Then
                            Exit Sub
                        End If
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("ScripCode")).Trim


                    Case eReportViewType.ClientWisePosition, eReportViewType.ClientScripWisePosition
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("ScripCodeNSE")).Trim


                    Case eReportViewType.e221_ExpenseMaster_
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("ScripCodeNse")).Trim

                    Case eReportViewType.e107_Symbol_Scripcodes
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("SymbolSeries")).Trim

                    Case eReportViewType.e300casBalanceSheet
                        sScripCode = CStr(cfgReport.Rows(m_iCurrRow).Item("BSEScripCode")).Trim

                    Case Else
                        Exit Sub
                End Select

                ' Same reuse rule as above. Here the window is a frmCombinedClPosition set to
                ' eReportType.ScripWise, and the scrip code goes into the fields that otherwise
                ' hold a client code (xtbClientCode and sClientCd).
                If (ofrmCombinedCashQty Is Nothing OrElse ofrmCombinedCashQty.IsDisposed = True) OrElse Not ofrmCombinedCashQty.Visible Then
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And sScripCode.Trim <> "" Then
                        ofrmCombinedCashQty = New frmCombinedClPosition

                        ofrmCombinedCashQty.MdiParent = g_objMDIMain
                        ofrmCombinedCashQty.ReportType = eReportType.ScripWise
                        g_objMDIMain.mnuTradesData_ScripWiseData_CombinedScripWiseCashQty.Enabled = False
                        ofrmCombinedCashQty.Title = "Client Scrip Wise BSE Cash Qty"
                        ofrmCombinedCashQty.xtbClientCode.Text = sScripCode.Trim
                        ofrmCombinedCashQty.sClientCd = sScripCode.Trim
                        ' The segment is fixed to BSE: radBSE is checked and sSegment set to "B",
                        ' the same "B" sent in the position request below.
                        ofrmCombinedCashQty.radBSE.Checked = True
                        ofrmCombinedCashQty.sSegment = "B"
                        ' When the window is first opened, SendReportRequest runs before Show,
                        ' while the reuse path below calls it after Show and BringToFront.
                        ofrmCombinedCashQty.SendReportRequest()
                        ofrmCombinedCashQty.Show()
                        ofrmCombinedCashQty.BringToFront()
                        ' Besides the window's own report request, a ClientPosnRequest goes to the
                        ' server under RequestCashPosition, carrying the scrip code, the current
                        ' data-request login ID and segment "B". The activity line then records
                        ' the time of day and the code, for example "10:15:02.1234567: Scrip Wise
                        ' Bse Cash Position Request :: ABC".
                        SendData2Server(New ClientPosnRequest() With {.ClientCode = sScripCode.Trim, .LoginID = GetLoginIDForDataReq.Trim, .Segment = "B"}, MessageCodes.RequestCashPosition, -1)
                        ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise Bse Cash Position Request :: " & sScripCode.Trim, False, False)
                    End If
                Else
                    With ofrmCombinedCashQty

                        .xtbClientCode.Text = sScripCode
                        .sClientCd = sScripCode.Trim
                        .radBSE.Checked = True
                        .sSegment = "B"
                        .Show()
                        ofrmCombinedCashQty.BringToFront()
                        ofrmCombinedCashQty.SendReportRequest()
                    End With
                    ' The reuse path repeats the same server request and activity line, so each
                    ' click sends a new position request, whether the window was new or already
                    ' open.
                    SendData2Server(New ClientPosnRequest() With {.ClientCode = sScripCode.Trim, .LoginID = GetLoginIDForDataReq.Trim, .Segment = "B"}, MessageCodes.RequestCashPosition, -1)
                    ShowActivity(Now.TimeOfDay.ToString & ": Scrip Wise Bse Cash Position Request :: " & sScripCode.Trim, False, False)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


End Class

End Namespace
