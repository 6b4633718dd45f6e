' These handlers are right-click menu actions on the report grid c1fgClientRealTime. Each one
' reads a client code, scrip name or terminal ID from the grid row at MouseRow, choosing the
' column by the current ReportView, and opens a drill-down report for that key. Each target report
' is another frmClientRealTime kept in a shared field of this class. An existing visible window is
' reused. A missing, disposed or hidden one is replaced by a new MDI child, and the matching
' main-menu item is disabled. Every path writes the key into the child's xtbClientCode before
' calling its btnRetrive_Click, and any exception is logged rather than raised.
Imports xHawkEyeStructures.mdlStructures
Imports UTIL.mdlLog
Imports System.Reflection
Imports UTIL.mdlGrid
Imports UTIL.mdlControls
Imports xHawkeyeClientUtil.clsUtility
Imports xHawkEyeStructures.clsStructures
Imports CheckedComboBox.computerControlEnhanced
Imports C1.Win.C1FlexGrid
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Diagnostics.Process
Imports System.Drawing.Printing

Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

#Region "Client Last Transaction Details in Intraday"

    ''' <summary>
    ''' Opens the Intraday FNO client position report for the client in the right-clicked row. The
    ''' client code is resolved first, then the window held in ofrmClientpositionIntraFNO is created
    ''' or reused and told to retrieve.
    ''' </summary>
    Private Sub cmnuCLPosnIntFNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnIntFNO.Click
        Try
            Dim sClientCode As String = Nothing
            ' When validselect returns False the handler stops before reading any grid cell.
            If validselect() = False Then Exit Sub
            ' The grid column holding the code differs by report view: "ClientCode", "Client
            ' Code", "AccountCode" or "AccCode". The CustBCTrades to CustBDTrades views take the code
            ' from this window's own text box. Any other view opens nothing.
            Select Case ReportView
                Case eReportViewType.FamRepClPosnWithBOD, eReportViewType.FamRepClPosnFNO, eReportViewType.FamRepIntraClPosnFNO, eReportViewType.FamRepIntraClPosnCombined, eReportViewType.AllPosn, _
                     eReportViewType.AllPosnUni, eReportViewType.AllCash, eReportViewType.AllCashUni, eReportViewType.AllFno, eReportViewType.AllFnoQty, _
                     eReportViewType.AllFnoQtyUni, eReportViewType.AllIntra, eReportViewType.AllIntraUni, eReportViewType.AllIntraCash, eReportViewType.AllIntraCashUni, _
                     eReportViewType.AllIntraNse, eReportViewType.AllIntraNseUni, eReportViewType.AllIntraBse, eReportViewType.AllIntraBseUni, eReportViewType.AllIntraFNO, _
                     eReportViewType.AllIntraFNOUni, eReportViewType.AllCLIntraQtyCash, eReportViewType.AllCLIntraQtyCashUni, eReportViewType.AllClIntraQtyFNO, eReportViewType.AllClIntraQtyFNOUni, _
                     eReportViewType.AllCashQty, eReportViewType.ClWiseFNOPL, eReportViewType.ClWiseCFPL
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.NetPositionBranchWise
                    ' NetPositionBranchWise and LongShort (below) use the spaced header "Client
                    ' Code", and every other grid case reads "ClientCode". A missing column throws
                    ' here and ends in the Catch block.
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Client Code"), String).Trim
                Case eReportViewType.SummaryReport, eReportViewType.DayEndMgnRep
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.FOSummary, eReportViewType.FNOM2MSummaryIII, eReportViewType.DorlalixFNOM2MSummary, eReportViewType.KYNFNOM2MSummary, eReportViewType.FNOBSEM2MSummaryIII
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.ScripwiseClMarginDetailsAPI, eReportViewType.ClientMargin
                    ' These two views pass the "Scrip Name" cell on as the client code. The
                    ' Intraday FNO window therefore receives a scrip name in its client code box.
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Scrip Name"), String).Trim
                Case eReportViewType.TradesBseCash, eReportViewType.TradesNseCash, eReportViewType.TradesNseFNO, eReportViewType.TradesBseFNO, eReportViewType.TradesWTPANNo, _
                     eReportViewType.ClientWisePosnLimit, eReportViewType.BanScripsTrades
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.CLwiseTOverBCash, eReportViewType.CLwiseTOverNCash, eReportViewType.CLwiseTOverOCash, eReportViewType.CLwiseTOverFNO, eReportViewType.CLwiseTOverCombined
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.BseCashClientSummary, eReportViewType.NseCashClientSummary, eReportViewType.NBCashClientSummary, eReportViewType.ScripwiseCashSummary, eReportViewType.NseFNOClientSummary, _
                     eReportViewType.CombinedClientSummary, eReportViewType.CombinedClientSummaryNew, eReportViewType.Cl_WiseBCashTerminal, eReportViewType.Cl_WiseNCashTerminal, eReportViewType.CLWiseNFNOTerminal
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.ModTrades, eReportViewType.CanTrades, eReportViewType.RejTrades, eReportViewType.ModFTrades, eReportViewType.CanFTrades, _
                     eReportViewType.RejFTrades, eReportViewType.GiveUpAPP, eReportViewType.GiveUpRej
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.LongShort
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Client Code"), String).Trim
                Case eReportViewType.BulkDeal
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.FirstTrade
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.XM2MReport, eReportViewType.LanviraFNOReport, eReportViewType.LanviraM2MReport, eReportViewType.LanviraBODMarginReport, eReportViewType.LanviraCashMarginReport, _
                     eReportViewType.LanviraConsolidateReport, eReportViewType.LanviraFNOShortage, eReportViewType.KNAM2MSummaryReport, eReportViewType.SHISummaryReport, eReportViewType.DorlalixSummary, _
                     eReportViewType.GlobeM2MReport, eReportViewType.GlobeCombinedSummary, eReportViewType.GlobeClWiseObligationDetails, eReportViewType.ConsortiumDetailReport, eReportViewType.ConsortiumMarginReport, _
                     eReportViewType.ConsortiumConsolidateReport
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.ClientLedBalHistory
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("AccountCode"), String).Trim
                Case eReportViewType.MINEZOCombConsolidateReport
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("AccCode"), String).Trim
                Case eReportViewType.NewClient, eReportViewType.ClientData
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.CustBCTrades, eReportViewType.CustNCTrades, eReportViewType.CustNDTrades, eReportViewType.CustBDTrades
                    ' For these trade views the key comes from this form's own xtbClientCode
                    ' rather than from the row, so it is not trimmed at this point. The Trim calls
                    ' further down still apply.
                    sClientCode = Me.xtbClientCode.Text
                Case Else
                    ' Every view not listed above leaves without opening a window, so the later
                    ' Trim calls never see a Nothing code.
                    Exit Sub
            End Select
            ' A window that still exists but has been hidden fails the Visible test. It is
            ' replaced by a new form rather than shown again.
            If ofrmClientpositionIntraFNO Is Nothing OrElse ofrmClientpositionIntraFNO.IsDisposed OrElse Not ofrmClientpositionIntraFNO.Visible Then
                ' Or evaluates both operands, and -1 differs from 0, so the row part holds for
                ' every MouseRow. In practice only a blank code, such as one made of spaces, stops
                ' the window from opening.
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sClientCode.Trim <> "") Then
                    ' The new form shares this class, and its ReportView decides which report it
                    ' runs. It is set before the retrieve call below so the first load uses the
                    ' Intraday FNO view.
                    ofrmClientpositionIntraFNO = New frmClientRealTime
                    ofrmClientpositionIntraFNO.MdiParent = g_objMDIMain
                    ofrmClientpositionIntraFNO.ReportView = eReportViewType.ClientPositionIntraFNO
                    ' The main menu entry for this report is disabled only when a new window is
                    ' created. The reuse branch leaves the menu as it is.
                    g_objMDIMain.mnuCLPosition_IntFNO.Enabled = False
                    ofrmClientpositionIntraFNO.Title = "Intraday FNO"
                    ' The key must be in the child's text box before btnRetrive_Click runs,
                    ' because the retrieval is triggered with no other argument than this sender
                    ' and e.
                    ofrmClientpositionIntraFNO.xtbClientCode.Text = sClientCode.Trim
                    ofrmClientpositionIntraFNO.Show()
                    ofrmClientpositionIntraFNO.BringToFront()
                    ' Passes this menu item's sender and event args straight to the child's
                    ' retrieve handler, which loads the report at once.
                    ofrmClientpositionIntraFNO.btnRetrive_Click(sender, e)
                End If
            Else
                ' Reuse path. If the window is already open and visible, the new code overwrites
                ' its text box and the report is retrieved again. For example, a
                ' NetPositionBranchWise row holding " A001 " refreshes the open window for "A001".
                ofrmClientpositionIntraFNO.xtbClientCode.Text = sClientCode.Trim
                ofrmClientpositionIntraFNO.Show()
                ofrmClientpositionIntraFNO.BringToFront()
                ofrmClientpositionIntraFNO.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            ' Any failure, such as a cell that cannot be cast to String, is logged with this
            ' method's identity, and the click simply does nothing further.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Trade Details menu action.
    ''' </summary>
    Private Sub cmnuTradeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTradeDetails.Click
        Try
            ' The drill-down work is handed to the grid's own double-click handler, reusing this
            ' menu click's sender and arguments.
            c1fgClientRealTime_DoubleClick(sender, e)
            Dim sClientCode As String = Nothing
            Select Case ReportView
                Case eReportViewType.ClientPositionWithBOD, eReportViewType.BanScripsTrades, eReportViewType.BanScripsummary, eReportViewType.MCXCurrencyClPosnWithBOD, eReportViewType.ClientPositionIntraMCXSXFNO
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the Scrip Wise Client Margin report for the scrip in the clicked row. It uses the same
    ''' create-or-reuse pattern as the Intraday FNO handler, with oFrmScripClMgn as the shared
    ''' window field.
    ''' </summary>
    Private Sub cmnuScripClMargin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuScripClMargin.Click
        Try
            If validselect() = False Then Exit Sub
            Dim sScript As String = Nothing
            ' ScripWiseMgn reads the "Scrip Name" column. The other listed views read
            ' "SymbolSeries".
            Select Case ReportView
                Case eReportViewType.ScripWiseMgn
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Scrip Name"), String).Trim
                Case eReportViewType.MarketWidePosnLimit, eReportViewType.TradingMemberPosnLimit
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("SymbolSeries"), String).Trim
                Case eReportViewType.BanScrips
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("SymbolSeries"), String).Trim
                Case eReportViewType.ClientWisePosnLimit
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("SymbolSeries"), String).Trim
                Case Else
                    Exit Sub
            End Select
            ' A window that is missing, disposed or hidden is rebuilt. A visible one is refreshed
            ' in place by the Else branch.
            If oFrmScripClMgn Is Nothing OrElse oFrmScripClMgn.IsDisposed OrElse Not oFrmScripClMgn.Visible Then
                ' As in the client handler, the MouseRow test always holds, so only an empty scrip
                ' name prevents a new window.
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sScript.Trim <> "") Then
                    oFrmScripClMgn = New frmClientRealTime
                    oFrmScripClMgn.MdiParent = g_objMDIMain
                    ' The child runs the ScripwiseClMarginDetailsAPI view. Right-clicking inside
                    ' that child routes back through cmnuCLPosnIntFNO_Click, which reads its
                    ' "Scrip Name" column.
                    oFrmScripClMgn.ReportView = eReportViewType.ScripwiseClMarginDetailsAPI
                    g_objMDIMain.mnuMarginReports_ScripWiseClMgn.Enabled = False
                    oFrmScripClMgn.Title = "Scrip Wise Client Margin"
                    ' The scrip name travels through the child's xtbClientCode box, which serves
                    ' here as the generic lookup key.
                    oFrmScripClMgn.xtbClientCode.Text = sScript.Trim
                    oFrmScripClMgn.Show()
                    oFrmScripClMgn.BringToFront()
                    oFrmScripClMgn.btnRetrive_Click(sender, e)
                End If
            Else
                ' When the window is already visible, this only swaps the key and re-runs
                ' retrieval. Title and ReportView keep their earlier values.
                oFrmScripClMgn.xtbClientCode.Text = sScript.Trim
                oFrmScripClMgn.Show()
                oFrmScripClMgn.BringToFront()
                oFrmScripClMgn.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            ' Exceptions from the cast or the child's retrieval are logged here and not rethrown.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client-wise BSE Cash terminal summary for the terminal in the clicked row. The
    ''' window is held in ofrmCLWiseBCashTerminal.
    ''' </summary>
    Private Sub cmnuBCashTerminalwiseCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuBCashTerminalwiseCl.Click
        Try
            If validselect() = False Then Exit Sub
            Dim sTerminalID As String = Nothing
            Dim sExchange As String = Nothing
            Select Case ReportView
                ' Trade-style views label the column "Terminal ID" with a space, while the
                ' terminal summary views use "TerminalID".
                Case eReportViewType.TradesBseCash, eReportViewType.TradesWTPANNo, eReportViewType.TradesDifference, eReportViewType.IlliquidScripsTrades, eReportViewType.BanScripsTrades
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                Case eReportViewType.CustBCTrades
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                Case eReportViewType.BseCashTerminal, eReportViewType.NBCashTerminal
                    ' Combined terminal grids hold rows from several exchanges, so the row's
                    ' Exchange cell is checked before the terminal ID is read.
                    sExchange = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Exchange"), String).Trim
                    ' NSE rows are skipped here because this action opens the BSE report. For
                    ' example, an NBCashTerminal row with Exchange "NSE Cash" returns at once,
                    ' while one with "BSE Cash" goes on to read TerminalID.
                    If sExchange = "NSE Cash" OrElse sExchange = "NSE FNO" Then
                        Exit Sub
                    End If
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case eReportViewType.BanScripsummary
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case eReportViewType.CombinedTerminal
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case Else
                    Exit Sub
            End Select

            ' If the shared window is not usable it is created again. Otherwise the Else branch
            ' reuses it.
            If ofrmCLWiseBCashTerminal Is Nothing OrElse ofrmCLWiseBCashTerminal.IsDisposed OrElse Not ofrmCLWiseBCashTerminal.Visible Then
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sTerminalID.Trim <> "") Then
                    ofrmCLWiseBCashTerminal = New frmClientRealTime
                    ofrmCLWiseBCashTerminal.MdiParent = g_objMDIMain
                    ofrmCLWiseBCashTerminal.ReportView = eReportViewType.Cl_WiseBCashTerminal
                    ' The main-menu entry for the BSE terminal summary is disabled once this
                    ' window is created from here.
                    g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseBCashTerminal.Enabled = False
                    ofrmCLWiseBCashTerminal.Title = "Client Wise BSE Cash Terminal Summary"
                    ' The terminal ID goes into the child's client code box, which the
                    ' Cl_WiseBCashTerminal view reads as its key. It was already trimmed when
                    ' taken from the grid.
                    ofrmCLWiseBCashTerminal.xtbClientCode.Text = sTerminalID
                    ofrmCLWiseBCashTerminal.Show()
                    ofrmCLWiseBCashTerminal.BringToFront()
                    ofrmCLWiseBCashTerminal.btnRetrive_Click(sender, e)
                End If
            Else
                ' Reuse path: the new terminal ID replaces the old one, and the report is
                ' retrieved again for it.
                ofrmCLWiseBCashTerminal.xtbClientCode.Text = sTerminalID
                ofrmCLWiseBCashTerminal.Show()
                ofrmCLWiseBCashTerminal.BringToFront()
                ofrmCLWiseBCashTerminal.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' NSE Cash counterpart of the BSE terminal handler. It fills ofrmCLWiseNCashTerminal with the
    ''' Cl_WiseNCashTerminal view, keyed by the clicked row's terminal ID.
    ''' </summary>
    Private Sub cmnuNCashTerminalwiseCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNCashTerminalwiseCl.Click
        Try
            If validselect() = False Then Exit Sub
            Dim sTerminalID As String = Nothing
            Dim sExchange As String = Nothing
            ' Unlike the BSE handler, this one applies no Exchange filter. An NBCashTerminal row
            ' therefore opens this window whatever its exchange.
            Select Case ReportView
                Case eReportViewType.TradesNseCash, eReportViewType.TradesWTPANNo, eReportViewType.TradesDifference, eReportViewType.IlliquidScripsTrades, eReportViewType.BanScripsTrades
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                Case eReportViewType.CustNCTrades
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                ' CombinedTerminal and NBCashTerminal rows are passed on whatever their Exchange
                ' cell holds, so a BSE row from those grids also opens the NSE summary.
                Case eReportViewType.NseCashTerminal, eReportViewType.NBCashTerminal, eReportViewType.CombinedTerminal
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case eReportViewType.BanScripsummary
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case Else
                    Exit Sub
            End Select
            ' The same test as the other handlers: a missing, disposed or hidden window is
            ' replaced, and a visible one is refreshed.
            If ofrmCLWiseNCashTerminal Is Nothing OrElse ofrmCLWiseNCashTerminal.IsDisposed OrElse Not ofrmCLWiseNCashTerminal.Visible Then
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sTerminalID.Trim <> "") Then
                    ofrmCLWiseNCashTerminal = New frmClientRealTime
                    ofrmCLWiseNCashTerminal.MdiParent = g_objMDIMain
                    ofrmCLWiseNCashTerminal.ReportView = eReportViewType.Cl_WiseNCashTerminal
                    ' The NSE terminal summary menu item is disabled only on creation, as in the
                    ' BSE handler.
                    g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseNCashTerminal.Enabled = False
                    ofrmCLWiseNCashTerminal.Title = "Client Wise NSE Cash Terminal Summary"
                    ' The key is set before Show and before the retrieve call, so the first
                    ' retrieval already uses this terminal.
                    ofrmCLWiseNCashTerminal.xtbClientCode.Text = sTerminalID
                    ofrmCLWiseNCashTerminal.Show()
                    ofrmCLWiseNCashTerminal.BringToFront()
                    ofrmCLWiseNCashTerminal.btnRetrive_Click(sender, e)
                End If
            Else
                ' Refresh path for an already visible NSE terminal window: it takes the new
                ' terminal ID and retrieves again.
                ofrmCLWiseNCashTerminal.xtbClientCode.Text = sTerminalID
                ofrmCLWiseNCashTerminal.Show()
                ofrmCLWiseNCashTerminal.BringToFront()
                ofrmCLWiseNCashTerminal.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            ' Errors such as a missing "TerminalID" column in the current grid are logged, and the
            ' click has no further effect.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

End Class
End Namespace
