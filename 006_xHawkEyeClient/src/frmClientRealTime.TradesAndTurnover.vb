' Handles right-click menu commands on the real-time report grid by opening a drill-down report
' for the clicked row. Each handler checks validselect and reads one key from the row at MouseRow:
' a terminal ID, client code, branch code or segment. The current ReportView decides which column
' is read, and views a handler does not serve end it with no effect. The handler then builds a new
' frmClientRealTime with its own ReportView and title under g_objMDIMain, or reuses the form held
' in a matching shared field, and loads it through that form's btnRetrive_Click. Every handler
' sends exceptions to ErrorLog_Common rather than to the user.
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.Marketdepth
Imports ClientServer.clsDPData
Imports ClientServer.clsDataClass
Imports C1.Win.C1FlexGrid
Imports ClientServer.MarketDepth
Imports System.Drawing.Printing
Imports xMail
Imports C1.Win.C1FlexGrid.Util
Imports System.Threading.Thread
Imports UTIL.mdlLog
Imports ClientServer.mdlUserData
Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    '' Variable for the Context Menus ''

    Private Sub cmnuNFNOTerminalwiseCl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuNFNOTerminalwiseCl.Click
        ' Opens the client-wise NSE FNO terminal summary for the terminal on the clicked row. A
        ' missing column, or an empty cell whose Trim throws, ends in the Catch block and is only
        ' logged.
        Try
            ' Nothing happens unless validselect returns True.
            If validselect() Then

                Dim sClCode As String = Nothing
                Dim sExchange As String = Nothing
                ' The terminal ID column is "Terminal ID" in the first two view groups and
                ' "TerminalID" in the last two, so the lookup must match the view. Views outside
                ' these groups leave the command with no effect.
                Select Case ReportView
                    Case eReportViewType.rptRT_ClientWiseNSEFNO_Current, eReportViewType.rptRTESt_Terminalwise_NSEFNO_Current, eReportViewType.rptRTESt_Terminalwise_NSEFNO_History
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("Terminal ID"), String).Trim
                    Case eReportViewType.rptRT_CLNSEFNO_Current
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("Terminal ID"), String).Trim
                    Case eReportViewType.rptSpeedTraderLogInfo, eReportViewType.rptRT_Summary_SpeedTrader
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("TerminalID"), String).Trim
                    Case eReportViewType.rptRTESt_Terminalwise_Cntr_Current
                        ' The terminal-wise contract view mixes exchanges in one grid. A row whose
                        ' Exchange is "BSE Cash" or "NSE Cash" ends the handler, so only rows from
                        ' other exchanges open the NSE FNO summary.
                        sExchange = CType(c1fgClientRealTime.Rows(MouseRow).Item("Exchange"), String).Trim
                        If sExchange = "BSE Cash" OrElse sExchange = "NSE Cash" Then Exit Sub
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("TerminalID"), String).Trim

                    Case Else
                        Exit Sub
                End Select

                ' A fresh child form is built when none is held, when the held one was disposed,
                ' or when it is hidden. Otherwise the existing window is reused, so repeated
                ' clicks do not stack copies.
                If ofrmCLWiseNFNOTerminal Is Nothing OrElse ofrmCLWiseNFNOTerminal.IsDisposed = True OrElse Not ofrmCLWiseNFNOTerminal.Visible Then
                    ' A code that is blank after trimming opens no window. sClCode is never
                    ' Nothing here, because every view that reaches this point assigned it.
                    If (Not MouseRow = -1 Or MouseRow <> 0) And sClCode.Trim <> "" Then
                        ofrmCLWiseNFNOTerminal = New frmClientRealTime
                        ' Making g_objMDIMain the MdiParent places the child inside the main
                        ' window. The view type and title decide which report this shared form
                        ' class shows.
                        ofrmCLWiseNFNOTerminal.MdiParent = g_objMDIMain
                        ofrmCLWiseNFNOTerminal.ReportView = eReportViewType.rptRTSt_ClientNSEFNO_Current
                        ' The main-menu entry for the same report is disabled when the window is
                        ' created from the grid.
                        g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseNFNOTerminal.Enabled = False
                        ofrmCLWiseNFNOTerminal.Title = "Client Wise NSE FNO Terminal Summary"
                        ' The code is written into the child's text box before Show and the
                        ' retrieve call, so it is in place when either runs.
                        ofrmCLWiseNFNOTerminal.xtbClientCode.Text = sClCode
                        ofrmCLWiseNFNOTerminal.Show()
                        ofrmCLWiseNFNOTerminal.BringToFront()
                        ' Calling the retrieve handler directly, with this menu click's sender and
                        ' arguments, loads the report without the user pressing the button.
                        ofrmCLWiseNFNOTerminal.btnRetrive_Click(sender, e)
                    End If
                Else
                    ' Reuse path: the existing window gets the new code, is shown and raised, and
                    ' reloads. Its ReportView and title stay as they were first set.
                    ofrmCLWiseNFNOTerminal.xtbClientCode.Text = sClCode
                    ofrmCLWiseNFNOTerminal.Show()
                    ofrmCLWiseNFNOTerminal.BringToFront()
                    ofrmCLWiseNFNOTerminal.btnRetrive_Click(sender, e)
                End If

            End If
        Catch ex As Exception
            ' Passes the current method to ErrorLog_Common so the log entry names the handler that
            ' failed.
            Dim ocurrentmethod As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, ocurrentmethod)
        End Try
    End Sub

    Private Sub cmnuClWiseBSECashTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuClWiseBSECashTrades.Click
        ' Opens the client-wise BSE cash trades for the client on the clicked row, read from the
        ' ClientCode column.
        Try
            If validselect() Then

                Dim sClCode As String = Nothing
                Select Case ReportView
                    ' Only these two views supply a code. For example, a row whose ClientCode is "
                    ' C001 " opens the trades window with "C001".
                    Case eReportViewType.rptRT_ClientWiseBSECASH_Current, eReportViewType.rptRTESt_Terminalwise_NSEFNO_Current
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' Same create-or-reuse rule as the other handlers, keyed on ofrmCustBCTrades.
                If ofrmCustBCTrades Is Nothing OrElse ofrmCustBCTrades.IsDisposed = True OrElse Not ofrmCustBCTrades.Visible Then
                    If (Not MouseRow = -1 Or MouseRow <> 0) And sClCode.Trim <> "" Then
                        ofrmCustBCTrades = New frmClientRealTime
                        ofrmCustBCTrades.MdiParent = g_objMDIMain
                        ofrmCustBCTrades.ReportView = eReportViewType.rptRT_CLBSECASH_Current
                        ' Disables the BSE cash trades menu entry once the window is created from
                        ' here.
                        g_objMDIMain.mnuCustomer_BCTrades.Enabled = False
                        ofrmCustBCTrades.Title = "Client Wise BSE Cash Trades"
                        ofrmCustBCTrades.xtbClientCode.Text = sClCode
                        ofrmCustBCTrades.Show()
                        ofrmCustBCTrades.BringToFront()
                        ofrmCustBCTrades.btnRetrive_Click(sender, e)
                    End If
                Else
                    ' Reuse path: only the client code changes before the window reloads.
                    ofrmCustBCTrades.xtbClientCode.Text = sClCode
                    ofrmCustBCTrades.Show()
                    ofrmCustBCTrades.BringToFront()
                    ofrmCustBCTrades.btnRetrive_Click(sender, e)
                End If

            End If
        Catch ex As Exception
            ' Logs the failure under this handler's name.
            Dim ocurrentmethod As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, ocurrentmethod)
        End Try

    End Sub

    Private Sub cmnuClWiseNSECashTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuClWiseNSECashTrades.Click
        ' NSE cash counterpart of the handler above, using ofrmCustNCTrades and the NSE cash trade
        ' view.
        Try
            If validselect() Then

                Dim sClCode As String = Nothing
                Select Case ReportView
                    ' As in the BSE cash handler, the code comes from ClientCode and only these
                    ' two views qualify.
                    Case eReportViewType.rptRT_ClientWiseNSECASH_Current, eReportViewType.rptRTESt_Terminalwise_NSEFNO_Current
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' A hidden or disposed window is replaced with a new one rather than reused.
                If ofrmCustNCTrades Is Nothing OrElse ofrmCustNCTrades.IsDisposed = True OrElse Not ofrmCustNCTrades.Visible Then
                    If (Not MouseRow = -1 Or MouseRow <> 0) And sClCode.Trim <> "" Then
                        ofrmCustNCTrades = New frmClientRealTime
                        ofrmCustNCTrades.MdiParent = g_objMDIMain
                        ofrmCustNCTrades.ReportView = eReportViewType.rptRT_CLNSECASH_Current
                        ' Disables the NSE cash trades menu entry for the newly opened window.
                        g_objMDIMain.mnuCustomer_NCTrades.Enabled = False
                        ofrmCustNCTrades.Title = "Client Wise NSE Cash Trades"
                        ofrmCustNCTrades.xtbClientCode.Text = sClCode
                        ofrmCustNCTrades.Show()
                        ofrmCustNCTrades.BringToFront()
                        ofrmCustNCTrades.btnRetrive_Click(sender, e)
                    End If
                Else
                    ' Reuse path: new code, show, raise, reload.
                    ofrmCustNCTrades.xtbClientCode.Text = sClCode
                    ofrmCustNCTrades.Show()
                    ofrmCustNCTrades.BringToFront()
                    ofrmCustNCTrades.btnRetrive_Click(sender, e)
                End If

            End If
        Catch ex As Exception
            Dim ocurrentmethod As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, ocurrentmethod)
        End Try

    End Sub

    Private Sub cmnuClWiseNSEFNOTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuClWiseNSEFNOTrades.Click
        ' Opens the client-wise NSE FNO trades for the client on the clicked row.
        Try
            If validselect() Then

                Dim sClCode As String = Nothing
                Select Case ReportView
                    ' The client-wise NSE FNO view and the terminal-wise NSE FNO view both carry a
                    ' ClientCode column that feeds this command.
                    Case eReportViewType.rptRT_ClientWiseNSEFNO_Current, eReportViewType.rptRTESt_Terminalwise_NSEFNO_Current
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' Create-or-reuse on ofrmCustNDTrades, the same rule as the other handlers.
                If ofrmCustNDTrades Is Nothing OrElse ofrmCustNDTrades.IsDisposed = True OrElse Not ofrmCustNDTrades.Visible Then
                    If (Not MouseRow = -1 Or MouseRow <> 0) And sClCode.Trim <> "" Then
                        ofrmCustNDTrades = New frmClientRealTime
                        ofrmCustNDTrades.MdiParent = g_objMDIMain
                        ofrmCustNDTrades.ReportView = eReportViewType.rptRT_CLNSEFNO_Current
                        g_objMDIMain.mnuCustomer_NDTrades.Enabled = False
                        ofrmCustNDTrades.Title = "Client Wise NSE FNO Trades"
                        ' The code was already trimmed when read, so this second Trim leaves it
                        ' unchanged.
                        ofrmCustNDTrades.xtbClientCode.Text = sClCode.Trim
                        ofrmCustNDTrades.Show()
                        ofrmCustNDTrades.BringToFront()
                        ofrmCustNDTrades.btnRetrive_Click(sender, e)
                    End If
                Else
                    ' Reuse path: the held window is refilled and reloaded with the new code.
                    ofrmCustNDTrades.xtbClientCode.Text = sClCode.Trim
                    ofrmCustNDTrades.Show()
                    ofrmCustNDTrades.BringToFront()
                    ofrmCustNDTrades.btnRetrive_Click(sender, e)
                End If

            End If
        Catch ex As Exception
            Dim ocurrentmethod As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, ocurrentmethod)
        End Try
    End Sub
    Private Sub cmnuClWiseBSEFNOTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuClWiseBSEFNOTrades.Click
        ' Opens the client-wise BSE FNO trades. Only the client-wise BSE FNO view qualifies.
        Try
            If validselect() Then

                Dim sClCode As String = Nothing
                Select Case ReportView
                    ' The code comes from the ClientCode column of the clicked row.
                    Case eReportViewType.rptRT_ClientWiseBSEFNO
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' Create-or-reuse on ofrmCustBDTrades.
                If ofrmCustBDTrades Is Nothing OrElse ofrmCustBDTrades.IsDisposed = True OrElse Not ofrmCustBDTrades.Visible Then
                    If (Not MouseRow = -1 Or MouseRow <> 0) And sClCode.Trim <> "" Then
                        ofrmCustBDTrades = New frmClientRealTime
                        ofrmCustBDTrades.MdiParent = g_objMDIMain
                        ' The child opens in the current BSE FNO client trade view.
                        ofrmCustBDTrades.ReportView = eReportViewType.rptRT_CLBSEFNO_Current
                        g_objMDIMain.mnuCustomer_BDTrades.Enabled = False
                        ofrmCustBDTrades.Title = "Client Wise BSE FNO Trades"
                        ofrmCustBDTrades.xtbClientCode.Text = sClCode.Trim
                        ofrmCustBDTrades.Show()
                        ofrmCustBDTrades.BringToFront()
                        ofrmCustBDTrades.btnRetrive_Click(sender, e)
                    End If
                Else
                    ' Reuse path: new code, show, raise, reload.
                    ofrmCustBDTrades.xtbClientCode.Text = sClCode.Trim
                    ofrmCustBDTrades.Show()
                    ofrmCustBDTrades.BringToFront()
                    ofrmCustBDTrades.btnRetrive_Click(sender, e)
                End If

            End If
        Catch ex As Exception
            Dim ocurrentmethod As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, ocurrentmethod)
        End Try
    End Sub

#Region "Turn-Over"
    Private Sub cmnuScripWiseTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuScripWiseTO.Click
        ' Opens a scrip-wise turnover report chosen by the Segment column of the clicked row. No
        ' other value from the row is handed to the child, and ReportView is not checked.
        Try
            If validselect() Then
                ' Segment labels are compared with "BSE CASH", "NSE CASH" and "NSE FNO". Any other
                ' label, such as "MCX", falls through all three branches and the click does
                ' nothing. The cell is read again for each test.
                If CType(c1fgClientRealTime.Rows(MouseRow).Item("Segment"), String).Trim = "BSE CASH" Then
                    ' Each segment has its own held form field. BSE cash, NSE cash and NSE FNO
                    ' turnover windows can therefore be open together, and each is reused
                    ' separately.
                    If ofrmTBSECashTO Is Nothing OrElse ofrmTBSECashTO.IsDisposed = True OrElse Not ofrmTBSECashTO.Visible Then
                        If Not MouseRow = -1 Or MouseRow <> 0 Then
                            ofrmTBSECashTO = New frmClientRealTime
                            ofrmTBSECashTO.MdiParent = g_objMDIMain
                            ofrmTBSECashTO.ReportView = eReportViewType.rptRTPT_BSECash_ScripWiseTO
                            ' Disables the BSE cash turnover menu entry when this window is
                            ' created here.
                            g_objMDIMain.mnuTradesData_TurnoverData_TBSECashTO.Enabled = False
                            ofrmTBSECashTO.Title = "Scrip Wise BSE Cash Turn-Over"
                            ofrmTBSECashTO.Show()
                            ofrmTBSECashTO.BringToFront()
                            ofrmTBSECashTO.btnRetrive_Click(sender, e)
                        End If
                    Else
                        ' Reuse path: the window is shown, raised and reloaded with no settings
                        ' changed.
                        ofrmTBSECashTO.Show()
                        ofrmTBSECashTO.BringToFront()
                        ofrmTBSECashTO.btnRetrive_Click(sender, e)
                    End If
                ElseIf CType(c1fgClientRealTime.Rows(MouseRow).Item("Segment"), String).Trim = "NSE CASH" Then
                    ' Same create-or-reuse steps for the NSE cash turnover window.
                    If ofrmTNSECashTO Is Nothing OrElse ofrmTNSECashTO.IsDisposed = True OrElse Not ofrmTNSECashTO.Visible Then
                        If Not MouseRow = -1 Or MouseRow <> 0 Then
                            ofrmTNSECashTO = New frmClientRealTime
                            ofrmTNSECashTO.MdiParent = g_objMDIMain
                            ofrmTNSECashTO.ReportView = eReportViewType.rptRTPT_NSECash_ScripWiseTO
                            g_objMDIMain.mnuTradesData_TurnoverData_TNSECashTO.Enabled = False
                            ofrmTNSECashTO.Title = "Scrip Wise NSE Cash Turn-Over"
                            ofrmTNSECashTO.Show()
                            ofrmTNSECashTO.BringToFront()
                            ofrmTNSECashTO.btnRetrive_Click(sender, e)
                        End If
                    Else
                        ofrmTNSECashTO.Show()
                        ofrmTNSECashTO.BringToFront()
                        ofrmTNSECashTO.btnRetrive_Click(sender, e)
                    End If
                ElseIf CType(c1fgClientRealTime.Rows(MouseRow).Item("Segment"), String).Trim = "NSE FNO" Then
                    ' Same create-or-reuse steps for the NSE FNO turnover window.
                    If ofrmTNSEFNOTO Is Nothing OrElse ofrmTNSEFNOTO.IsDisposed = True OrElse Not ofrmTNSEFNOTO.Visible Then
                        If Not MouseRow = -1 Or MouseRow <> 0 Then
                            ofrmTNSEFNOTO = New frmClientRealTime
                            ofrmTNSEFNOTO.MdiParent = g_objMDIMain
                            ofrmTNSEFNOTO.ReportView = eReportViewType.rptRTPT_NSEFNO_ScripWiseTO
                            g_objMDIMain.mnuTradesData_TurnoverData_TNSEFNOTO.Enabled = False
                            ofrmTNSEFNOTO.Title = "Scrip Wise NSE FNO Turn-Over"
                            ofrmTNSEFNOTO.Show()
                            ofrmTNSEFNOTO.BringToFront()
                            ofrmTNSEFNOTO.btnRetrive_Click(sender, e)
                        End If
                    Else
                        ofrmTNSEFNOTO.Show()
                        ofrmTNSEFNOTO.BringToFront()
                        ofrmTNSEFNOTO.btnRetrive_Click(sender, e)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Logs the failure under this handler's name.
            Dim ocurrentmethod As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, ocurrentmethod)
        End Try

    End Sub
#End Region

    Private Sub cmnuBranchPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuBranchPosn.Click
        ' Opens the branch position report for the branch on the clicked row.
        Try
            ' Declared before the validselect test. If that test fails, the variable stays
            ' Nothing, but nothing else runs.
            Dim sClCode As String = Nothing
            If validselect() Then
                ' Both view groups read the same BranchCode column. They are listed separately but
                ' behave the same.
                Select Case ReportView
                    Case eReportViewType.rptRTSt_Branchwise_NSE_Current, eReportViewType.rptRTSt_Branchwise_BSE_Current, eReportViewType.rptRTSt_Branchwise_MCX_Current, eReportViewType.rptRTESt_Branchwise_NCX_Current, eReportViewType.rptRTSt_Branchwise_NMCE_Current, eReportViewType.rptRTSt_Branchwise_NSEFNO_Ledger_Current, eReportViewType.rptRTSt_Branchwise_BSEFNO_Ledger_Current, eReportViewType.rptRTSt_Branchwise_MCX_Ledger_Current
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("BranchCode"), String).Trim
                    Case eReportViewType.rptRTESt_Branchwise_NSE_Current, eReportViewType.rptRTESt_Branchwise_BSE_Current, eReportViewType.rptRTESt_Branchwise_MCX_Current, eReportViewType.rptRTESt_Branchwise_NCDEX_Current
                        sClCode = CType(c1fgClientRealTime.Rows(MouseRow).Item("BranchCode"), String).Trim
                    Case Else
                        Exit Sub
                End Select
                ' Create-or-reuse on oFrmNetPosition, the same rule as the trade handlers.
                If oFrmNetPosition Is Nothing OrElse oFrmNetPosition.IsDisposed = True OrElse Not oFrmNetPosition.Visible Then
                    If (Not MouseRow = -1 Or MouseRow <> 0) And sClCode.Trim <> "" Then
                        oFrmNetPosition = New frmClientRealTime
                        oFrmNetPosition.MdiParent = g_objMDIMain
                        ' The child opens in the branch position view with its own title.
                        oFrmNetPosition.ReportView = eReportViewType.rptRTSt_BranchPosn
                        g_objMDIMain.mnuMarginReports_BranchPosn.Enabled = False
                        oFrmNetPosition.Title = "Branch Position"
                        ' The branch code is written into the same xtbClientCode box the client
                        ' reports use. The branch position window receives no other key.
                        oFrmNetPosition.xtbClientCode.Text = sClCode
                        oFrmNetPosition.Show()
                        oFrmNetPosition.BringToFront()
                        oFrmNetPosition.btnRetrive_Click(sender, e)
                    End If
                Else
                    ' Reuse path: the held window gets the new branch code and reloads.
                    oFrmNetPosition.xtbClientCode.Text = sClCode
                    oFrmNetPosition.Show()
                    oFrmNetPosition.BringToFront()
                    oFrmNetPosition.btnRetrive_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' Logs the failure under this handler's name.
            Dim ocurrentmethod As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, ocurrentmethod)
        End Try
    End Sub

End Class
End Namespace
