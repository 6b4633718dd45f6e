' Context-menu handlers on the real-time report form take the client code from the row under the
' mouse and open a Client Position window for it: one handler for the Cash segment and one for
' FNO. Each handler maps the current ReportView to the grid column that holds the code for that
' report (ClientCode, Client Code, AccountCode, AccCode or Scrip Name), or to the form's own
' client code box. For report views it does not list, it leaves without doing anything. It then
' either reuses the window held in ofrmClientpositionCash or ofrmClientpositionFNO, or creates a
' new frmClientRealTime as an MDI child of g_objMDIMain. In both paths the code is written into
' the target's xtbClientCode before btnRetrive_Click runs, so the retrieval uses that client, and
' any exception is logged through ErrorLog_Common rather than raised to the menu.
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.modSMS
Imports xHawkEyeStructures.APIConstants
Imports System.Collections.Concurrent
Imports System.Environment
Imports xHawkEyeStructures.mdlStructures_Mail
Imports System.Reflection
Imports System.Math
Imports System.Drawing
Imports System.Threading.Thread
Imports UTIL.mdlUTIL
Imports Microsoft.Office.Interop.Excel
Imports UTIL.mdlLog
Imports ClientServer.clsServiceAgent
Imports ClientServer.mdlAgent
Imports xHawkEyeStructures.apiIntegrator
Imports xHawkEye.xHawkEyeStructures
Imports ClientServer.ClsDs

Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

#Region "Common Routines"

#Region "Routines"

    ' Opens, or refreshes if open, the Client Position (Cash) window for the selected client code.
    Private Sub cmnuCLPosnCash_Click(sender As Object, e As EventArgs) Handles cmnuCLPosnCash.Click
        ' A missing or DBNull cell, or a MouseRow outside the grid, makes the row read or CStr
        ' throw, which ends up in the Catch below instead of opening a window.
        Try

            ' Every Case that reaches the window code assigns this variable, because Case Else
            ' leaves the Sub first.
            Dim sClientCode As String = vbNullString
            ' Nothing happens unless validselect accepts the current selection.
            If validselect() = True Then

                ' The report view decides which column carries the code. Views not listed here,
                ' for example Client_PositionCash itself, fall to Case Else, so the menu does
                ' nothing on them.
                Select Case ReportView
                    Case eReportViewType.DNSummary, eReportViewType.DNSummary_Cash, eReportViewType.DNDtls_Cash, eReportViewType.DNDtls, eReportViewType.FNO_NRI_Clients_NetPos, _
                         eReportViewType.ClientLedger_Summary, eReportViewType.ClientLedger_Details, eReportViewType.Margin_Shortfall, eReportViewType.Margin_Shortfall_Details, _
                         eReportViewType.Debit_Balance_Summary, eReportViewType.Debit_Balance_Details, eReportViewType.Exposure_Summary, eReportViewType.Exposure_Details, _
                         eReportViewType.Turnover_Summary, eReportViewType.Turnover_Details, eReportViewType.Brokerage_Summary, eReportViewType.Brokerage_Details, _
                         eReportViewType.Collateral_Summary, eReportViewType.Collateral_Details, eReportViewType.MTOM_Summary, eReportViewType.MTOM_Details, _
                         eReportViewType.Holding_Summary, eReportViewType.Holding_Details, eReportViewType.Obligation_Summary, eReportViewType.Obligation_Details, _
                         eReportViewType.Pledge_Summary, eReportViewType.DN_Cash_Consolidated, eReportViewType.Pledge_Details
                        ' MouseRow is the grid row recorded under the mouse. The value is trimmed
                        ' here, and trimmed again when it is written to the target window.
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.DNSummary_SS
                        ' DNSummary_SS and Client_Details name the column "Client Code" with a
                        ' space. The other grid cases read "ClientCode".
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("Client Code")).Trim
                    Case eReportViewType.DNDtls_ST, eReportViewType.DNSummary_ST, eReportViewType.DNSummary_ST_SS
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.FYTDSpeculativeTurnOverSummary, eReportViewType.FYTDSpeculativeTurnOverDtls, eReportViewType.BranchWise_ClientStatus, eReportViewType.BranchWise_ScripsTurnovers, _
                         eReportViewType.MarketTurnover_ScripWise_MIS, eReportViewType.CashPosition_Nodays
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim()
                    Case eReportViewType.Scrips_Close_WithFutureCash, eReportViewType.ScripWise_MktTurnover_Srips_Big
                        ' These two views have no client column, so the scrip name from the row is
                        ' what gets passed on as the code.
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("Scrip Name")).Trim
                    Case eReportViewType.FNOPosnValue, eReportViewType.FNOPosnValue_BS, eReportViewType.FNO_PosnValue_FIFO, eReportViewType.FnOMTOMBranchWise, eReportViewType.FNO_Utilization, _
                         eReportViewType.CashPosition, eReportViewType.CleanCashPosition, eReportViewType.BackDateCashPosition, eReportViewType.CashPosition_PSDt, _
                         eReportViewType.CashPosition_Summary

                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Branch_FNOLedgerBelongingSubBroker, eReportViewType.BranchWise_NoofActiveClients, eReportViewType.Branch_UCCStatus, eReportViewType.Trading_Holding, eReportViewType.Trading_Holding_Details
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.RefundPendingList_Banks, eReportViewType.Scripwise_CashTurnover, eReportViewType.PreviousDay_BackDatedPosition, eReportViewType.NoofBranches_NoofRegClients, eReportViewType.ClientExposureMarginFunding, eReportViewType.CLientLedger, _
                         eReportViewType.ScripWiseSaudaDetals, eReportViewType.ScripWiseSauda_With_DPDetals, eReportViewType.ScripWiseSauda_With_DPSummary, eReportViewType.ScripWiseSaudaSummary_With_AvgRate, eReportViewType.Client_CashFunding
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.RBIApprovedMarginFunding, eReportViewType.PendingAddress_Not_Updated, eReportViewType.NSE_BSE_Turnover_Newfund, eReportViewType.Branch_MTM_CashFinance, eReportViewType.BranchWise_MarginFunding_CashFinance, _
                         eReportViewType.BranchWise_RBIMarginFunding_CashFinance, eReportViewType.CashMarket_MTOM, eReportViewType.FNO_NRI_ClientsList
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Client_Details
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("Client Code")).Trim
                    Case eReportViewType.RCTempletList
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Coll_FundBank_ClientBanks_List
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.FNO_Limit_Utilisation, eReportViewType.Open_Pos_Margin, _
                         eReportViewType.POS_MTOM_TnOrientation, eReportViewType.Pay_Out_Pay_In, eReportViewType.Pending_Sauda_Auction, eReportViewType.SMS_LOG_MANESH, eReportViewType.Client_PositionFNODetailed, _
                         eReportViewType.BranchId_ChangeLog, eReportViewType.FNO_IBT, eReportViewType.Daily_Posn, eReportViewType.SpreadCalender, eReportViewType.NolimitClients_Change_Log, _
                         eReportViewType.FNO_Export
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.ClientFC
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Branch_WiseContract_Noter
                        ' Contract note rows keep the client in AccountCode.
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("AccountCode")).Trim
                    Case eReportViewType.ClientsBranchChangeRequest_Approvals
                        ' Branch change requests keep the client in AccCode.
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("AccCode")).Trim
                    Case eReportViewType.Pay_Out, eReportViewType.EXELVerticalBankReport
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.ScripWiseLimit_Utilisation_OverallLimit, eReportViewType.SctipWiseLimit_Utilisation_MarginUtilised, eReportViewType.ScripWiseLimit_Utilisation_Summary, eReportViewType.ScripWiseLimit_Utilisation_Details
                        ' The scrip-wise limit views take the code typed into this form's own box
                        ' rather than the grid row, so the row under the mouse has no effect for
                        ' them. This is the one untrimmed assignment.
                        sClientCode = xtbClientCode.Text
                    Case Else
                        ' Leaving here skips the window code entirely, so an unknown view never
                        ' creates an empty window.
                        Exit Sub
                End Select

                ' An existing window is reused only if it still exists, is not disposed and is
                ' visible. A hidden instance falls through and is replaced by a new one in the
                ' branch below.
                If Not ofrmClientpositionCash Is Nothing AndAlso Not ofrmClientpositionCash.IsDisposed AndAlso ofrmClientpositionCash.Visible = True Then
                    ofrmClientpositionCash.xtbClientCode.Text = sClientCode.Trim
                    ofrmClientpositionCash.Show()
                    ofrmClientpositionCash.BringToFront()
                    ' Retrieval is run after the new code is set, so the open window reloads for
                    ' the clicked client. The menu's own sender and e are passed through.
                    ofrmClientpositionCash.btnRetrive_Click(sender, e)
                ElseIf (MouseRow <> -1 Or MouseRow <> 0) And sClientCode.Trim <> "" Then
                    ' This branch is entered when no usable window exists and the code read is not
                    ' blank, so an empty cell opens nothing.
                    ofrmClientpositionCash = New frmClientRealTime
                    ofrmClientpositionCash.MdiParent = g_objMDIMain
                    ' ReportView and Title are set before Show so the new form starts in Client
                    ' Position (Cash) mode rather than copying this form's view.
                    ofrmClientpositionCash.ReportView = eReportViewType.Client_PositionCash

                    ' The main menu entry for the same window is disabled once it has been opened
                    ' from here.
                    g_objMDIMain.mnuCLPosition_Cash.Enabled = False
                    ofrmClientpositionCash.Title = "Client Position (Cash)"
                    ofrmClientpositionCash.xtbClientCode.Text = sClientCode.Trim
                    ofrmClientpositionCash.Show()
                    ofrmClientpositionCash.BringToFront()
                    ' Same order as the reuse path: set the code, show, then retrieve, so the
                    ' first load is already for the chosen client.
                    ofrmClientpositionCash.btnRetrive_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' Errors from the grid read or from the target window's retrieval are logged with this
            ' method's identity and otherwise swallowed.
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ' Opens, or refreshes if open, the Client Position (FNO) window for the selected client code.
    Private Sub cmnuCLPosnFNO_Click(sender As Object, e As EventArgs) Handles cmnuCLPosnFNO.Click
        ' This mirrors the Cash handler, but its view list differs. It accepts the FNO-side views
        ' (DNSummary_FNO, DNDtls_FNO, DN_FNO_Consolidated, FNOPosnValue_SubBroker, Bracket_Orders,
        ' Ratio_Calculation) and not the Cash-only ones, such as CleanCashPosition or ClientFC.
        Try

            Dim sClientCode As String = vbNullString
            ' The menu acts only after validselect confirms a selection.
            If validselect() = True Then

                ' A view added to one handler's list is not picked up by the other; each list must
                ' be kept on its own.
                Select Case ReportView

                    ' Summary and detail report rows carry the client in the ClientCode column.
                    Case eReportViewType.DNSummary, eReportViewType.DNSummary_FNO, eReportViewType.DNDtls_FNO, eReportViewType.DNDtls, eReportViewType.FNO_NRI_Clients_NetPos, _
                         eReportViewType.ClientLedger_Summary, eReportViewType.ClientLedger_Details, eReportViewType.Margin_Shortfall, eReportViewType.Margin_Shortfall_Details, _
                         eReportViewType.Debit_Balance_Summary, eReportViewType.Debit_Balance_Details, eReportViewType.Exposure_Summary, eReportViewType.Exposure_Details, _
                         eReportViewType.Turnover_Summary, eReportViewType.Turnover_Details, eReportViewType.Brokerage_Summary, eReportViewType.Brokerage_Details, _
                         eReportViewType.Collateral_Summary, eReportViewType.Collateral_Details, eReportViewType.MTOM_Summary, eReportViewType.MTOM_Details, _
                         eReportViewType.Holding_Summary, eReportViewType.Holding_Details, eReportViewType.Obligation_Summary, eReportViewType.Obligation_Details, _
                         eReportViewType.Pledge_Summary, eReportViewType.DN_FNO_Consolidated, eReportViewType.Pledge_Details
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.DNSummary_SS
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("Client Code")).Trim

                    Case eReportViewType.DNDtls_ST, eReportViewType.DNSummary_ST
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.FYTDSpeculativeTurnOverSummary, eReportViewType.FYTDSpeculativeTurnOverDtls, eReportViewType.BranchWise_ClientStatus, eReportViewType.BranchWise_ScripsTurnovers, _
                         eReportViewType.MarketTurnover_ScripWise_MIS, eReportViewType.CashPosition_Nodays
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim()
                    Case eReportViewType.Scrips_Close_WithFutureCash, eReportViewType.ScripWise_MktTurnover_Srips_Big
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("Scrip Name")).Trim
                    ' Of the cash position views, only CashPosition and CashPosition_PSDt are
                    ' accepted here. The others fall to Case Else in this handler.
                    Case eReportViewType.FNOPosnValue, eReportViewType.FNOPosnValue_BS, eReportViewType.FNO_PosnValue_FIFO, eReportViewType.FnOMTOMBranchWise, eReportViewType.FNO_Utilization, _
                         eReportViewType.CashPosition, eReportViewType.CashPosition_PSDt
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Branch_FNOLedgerBelongingSubBroker, eReportViewType.BranchWise_NoofActiveClients, eReportViewType.Branch_UCCStatus, eReportViewType.Trading_Holding, eReportViewType.Trading_Holding_Details
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.RefundPendingList_Banks, eReportViewType.Scripwise_CashTurnover, eReportViewType.PreviousDay_BackDatedPosition, eReportViewType.NoofBranches_NoofRegClients, eReportViewType.ClientExposureMarginFunding, eReportViewType.CLientLedger, _
                         eReportViewType.ScripWiseSaudaDetals, eReportViewType.ScripWiseSauda_With_DPDetals, eReportViewType.ScripWiseSauda_With_DPSummary, eReportViewType.ScripWiseSaudaSummary_With_AvgRate
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.RBIApprovedMarginFunding, eReportViewType.PendingAddress_Not_Updated, eReportViewType.NSE_BSE_Turnover_Newfund, eReportViewType.Branch_MTM_CashFinance, eReportViewType.BranchWise_MarginFunding_CashFinance, _
                         eReportViewType.BranchWise_RBIMarginFunding_CashFinance, eReportViewType.CashMarket_MTOM, eReportViewType.FNO_NRI_ClientsList
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Client_Details
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("Client Code")).Trim
                    Case eReportViewType.RCTempletList
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    ' Detailed FNO and log views read ClientCode from the row under the mouse.
                    Case eReportViewType.FNO_Limit_Utilisation, eReportViewType.FNOPosnValue_SubBroker, eReportViewType.Open_Pos_Margin, _
                         eReportViewType.POS_MTOM_TnOrientation, eReportViewType.Pay_Out_Pay_In, eReportViewType.Pending_Sauda_Auction, eReportViewType.Bracket_Orders, eReportViewType.SMS_LOG_MANESH, eReportViewType.Client_PositionFNODetailed, _
                         eReportViewType.BranchId_ChangeLog, eReportViewType.FNO_IBT, eReportViewType.Daily_Posn, eReportViewType.SpreadCalender, eReportViewType.NolimitClients_Change_Log, _
                         eReportViewType.Ratio_Calculation, eReportViewType.FNO_Export
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Coll_FundBank_ClientBanks_List
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.Branch_WiseContract_Noter
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("AccountCode")).Trim
                    Case eReportViewType.ClientsBranchChangeRequest_Approvals
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("AccCode")).Trim
                    Case eReportViewType.Pay_Out, eReportViewType.EXELVerticalBankReport
                        sClientCode = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.ScripWiseLimit_Utilisation_OverallLimit, eReportViewType.SctipWiseLimit_Utilisation_MarginUtilised, eReportViewType.ScripWiseLimit_Utilisation_Summary, eReportViewType.ScripWiseLimit_Utilisation_Details
                        ' The code comes from this form's text box, so it is whatever was last
                        ' typed there. The later Trim removes surrounding spaces.
                        sClientCode = xtbClientCode.Text
                    Case Else
                        ' Unlisted views end the handler without touching any window.
                        Exit Sub
                End Select

                ' The tracked FNO window is reused under the same three conditions as the Cash
                ' one; otherwise a fresh one is built.
                If Not ofrmClientpositionFNO Is Nothing AndAlso Not ofrmClientpositionFNO.IsDisposed AndAlso ofrmClientpositionFNO.Visible = True Then
                    ofrmClientpositionFNO.xtbClientCode.Text = sClientCode.Trim
                    ofrmClientpositionFNO.Show()
                    ofrmClientpositionFNO.BringToFront()
                    ' This re-runs retrieval on the existing window with the new client code.
                    ofrmClientpositionFNO.btnRetrive_Click(sender, e)
                ElseIf (MouseRow <> -1 Or MouseRow <> 0) And sClientCode.Trim <> "" Then
                    ' A new form replaces the reference in ofrmClientpositionFNO, so later clicks
                    ' reuse this instance while it stays visible.
                    ofrmClientpositionFNO = New frmClientRealTime
                    ofrmClientpositionFNO.MdiParent = g_objMDIMain
                    ofrmClientpositionFNO.ReportView = eReportViewType.Client_PositionFNO
                    ' The main menu's Client Position (FNO) entry is disabled after this handler
                    ' opens the window.
                    g_objMDIMain.mnuCLPosition_FNO.Enabled = False
                    ofrmClientpositionFNO.Title = "Client Position (FNO)"
                    ofrmClientpositionFNO.xtbClientCode.Text = sClientCode.Trim
                    ofrmClientpositionFNO.Show()
                    ofrmClientpositionFNO.BringToFront()
                    ' The first retrieval runs right after Show, with xtbClientCode already set.
                    ofrmClientpositionFNO.btnRetrive_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' Failures are logged under this method and the menu click ends quietly.
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
#End Region

#End Region

End Class

End Namespace
