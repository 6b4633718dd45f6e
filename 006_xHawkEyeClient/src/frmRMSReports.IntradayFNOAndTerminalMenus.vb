' Context-menu handlers for the report grid (cfgReport) that drill down from the selected row into
' a frmClientRealTime window. Each handler runs the same sequence. validselect gates the click,
' then m_ReportView picks which column of row m_iCurrRow holds the key (client code, scrip name or
' terminal ID). The key is fed to a child window held in a form-level field. A live, visible child
' is refreshed in place; otherwise a new MDI child is built with its own ReportView and title, and
' the matching menu item on g_objMDIMain is disabled. Any exception along the way is logged
' through ErrorLog_Common, and no window opens or refreshes.
Imports UTIL.mdlLog
Imports C1.Win.C1FlexGrid
Imports xHawkEyeClient.xHawkEyeStructures.mdlStructures
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports UTIL.clsNumberToWords
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Paint
Imports DevExpress.Utils
Imports ClientServer.clsCientServerMain
Imports xHawkEyeStructures
Imports ClassLibrary
Imports C1.C1Excel

Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

#Region "Show Members Methods"

    ''' <summary>
    ''' Opens or refreshes the Intraday FNO client position window (ReportView CL_CPA_IntraDay) for
    ''' the client on the selected row. Only the views listed in the Select Case take part.
    ''' </summary>
    Private Sub cmnuCLPosnIntFNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnIntFNO.Click
        Try
            Dim strClientCode As String = Nothing
            ' Nothing happens unless validselect returns True, so every row read below depends on
            ' that check.
            If validselect() Then
                ' Each view stores the client key under its own column name, so the name is chosen
                ' per view. For example, a DPHolding row whose "Client Code" cell holds " A100 "
                ' yields "A100". A CADueDtls_VBA row is read from "AccountCode" instead. If a cell
                ' is null or not a string, CType or Trim throws, and the Catch below logs it.
                Select Case m_ReportView
                    Case mdlStructures.eReportViewType.CL_Margin_IntraDay, _
                       mdlStructures.eReportViewType.CL_TotalScrip__Orderwise_Intra_FNO, _
                      mdlStructures.eReportViewType.Scripwise_NSEFNO, mdlStructures.eReportViewType.ScripwiseClient_NSEFNO, mdlStructures.eReportViewType.NSCMDailyExpDelUploaded, mdlStructures.eReportViewType.ScripWiseClientwiseDelNSE, mdlStructures.eReportViewType.NSCMExpWithoutMargin, mdlStructures.eReportViewType.OpenFNOInterest, mdlStructures.eReportViewType.OpenFNOInterestSeries, _
                      mdlStructures.eReportViewType.BSEPosition_DateWise, mdlStructures.eReportViewType.Scripwise_BSE, mdlStructures.eReportViewType.ScripwiseClient_BSE, mdlStructures.eReportViewType.ClientComBankDtls, mdlStructures.eReportViewType.ExpDetails, mdlStructures.eReportViewType.Demandletterpendingreport, mdlStructures.eReportViewType.DelReceived, mdlStructures.eReportViewType.Bankletter_CL, mdlStructures.eReportViewType.CA_Transactions, mdlStructures.eReportViewType.Scripwise_NSEFNO, mdlStructures.eReportViewType.ScripwiseClient_NSEFNO, _
                      mdlStructures.eReportViewType.ScripwiseOpenPosition_FNO, mdlStructures.eReportViewType.Scripwise_BSEFNO, mdlStructures.eReportViewType.ScripwiseClient_BSEFNO, mdlStructures.eReportViewType.ClGroupNetposition_Fut, mdlStructures.eReportViewType.ClGroupNetposition_Caoi, _
                      mdlStructures.eReportViewType.ClientBankDtls, mdlStructures.eReportViewType.ClientBankDtls_VBA, mdlStructures.eReportViewType.ClientBSEBankDtls, mdlStructures.eReportViewType.ClientDepoCurStatus, mdlStructures.eReportViewType.ClientDepoDateStatus, mdlStructures.eReportViewType.ClCurPosn, mdlStructures.eReportViewType.ClCurPosnSeries, mdlStructures.eReportViewType.ClDPMargin, mdlStructures.eReportViewType.ClWiseNetPosition, mdlStructures.eReportViewType.ClWiseNetPositionSeries
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.DPHolding
                        ' DPHolding uses the spaced column name "Client Code", unlike the
                        ' "ClientCode" used by most views.
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Client Code"), String).Trim
                    Case mdlStructures.eReportViewType.BSE_MFSS_Balance, mdlStructures.eReportViewType.BSEFNONetPosition, mdlStructures.eReportViewType.NSEFNONetPosition, mdlStructures.eReportViewType.BFONetPositionSeries
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.PendingDems, mdlStructures.eReportViewType.PendingDemsSeries, mdlStructures.eReportViewType.DormantReport
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.ClientAccwise_OC_MarginAsOnDate, mdlStructures.eReportViewType.DeliveryListScriptwise
                        ' For these two views, the value passed on as the client code is the client
                        ' code from the row.
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.TerminalwiseBCashClient, mdlStructures.eReportViewType.TerminalwiseNCashClient, mdlStructures.eReportViewType.TerminalwiseNFNOClient, _
                         mdlStructures.eReportViewType.TerminalwiseCoClient, mdlStructures.eReportViewType.ActCashMarginwise
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.ShortAllocatedLetter, mdlStructures.eReportViewType.ClientDpMaster, mdlStructures.eReportViewType.UnidentifiedFunds, mdlStructures.eReportViewType.IDTLtr, mdlStructures.eReportViewType.BSEFNOHedgingMargin
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.TerminalSummary_BCash, mdlStructures.eReportViewType.TerminalSummary_NCash, mdlStructures.eReportViewType.TerminalSummary_NFNO, _
                         mdlStructures.eReportViewType.TerminalExposure_BCash, mdlStructures.eReportViewType.TerminalExposure_NCash, mdlStructures.eReportViewType.TerminalExposure_NFNO, _
                         mdlStructures.eReportViewType.CLWiseBCashTerminal, mdlStructures.eReportViewType.CLWiseNCashTerminal, mdlStructures.eReportViewType.CLWiseNFNOTerminal
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.DE_Trans_Daily, mdlStructures.eReportViewType.EODMoneyMovment, mdlStructures.eReportViewType.prevexp, mdlStructures.eReportViewType.ApprovalLtrReport, mdlStructures.eReportViewType.BankFundTrans, _
                         mdlStructures.eReportViewType.CADueDtls, mdlStructures.eReportViewType.PMLAReport, mdlStructures.eReportViewType.DataCorrectReport
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.ClientScripBeneHoldingBalance
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("Client Code"), String).Trim
                    Case mdlStructures.eReportViewType.CLDetailsReport
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.incompCL
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.TermCoClient, mdlStructures.eReportViewType.TrmitClient, mdlStructures.eReportViewType.DeliveryListSeriesWise, _
                         mdlStructures.eReportViewType.ClientLedgerBalance, mdlStructures.eReportViewType.ClientCollateral, mdlStructures.eReportViewType.ClientMTMLoss, _
                         mdlStructures.eReportViewType.ClientExposureLimit, mdlStructures.eReportViewType.ClientTurnover, mdlStructures.eReportViewType.ClientBrokerage, _
                         mdlStructures.eReportViewType.ClientPayinPayout, mdlStructures.eReportViewType.ClientShortage, mdlStructures.eReportViewType.ClientPledge, _
                         mdlStructures.eReportViewType.ClientUnpledge, mdlStructures.eReportViewType.ClientMarginShortfall, mdlStructures.eReportViewType.ClientDebitAgeing, _
                         mdlStructures.eReportViewType.ClientHighRisk, mdlStructures.eReportViewType.ClientNetWorth, mdlStructures.eReportViewType.ClientDormancy, _
                         mdlStructures.eReportViewType.ClientSMSAlert, mdlStructures.eReportViewType.ClientCallLog, mdlStructures.eReportViewType.ClientLimitBreach
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    Case mdlStructures.eReportViewType.CADueDtls_VBA, mdlStructures.eReportViewType.CADueSettled_VBA
                        ' For the two CA due VBA views, the account code is used as the client
                        ' key.
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("AccountCode"), String).Trim
                    Case mdlStructures.eReportViewType.ClientDepoCurStatus_VBA
                        ' The VBA depository status view keeps the key in "AccCode".
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("AccCode"), String).Trim
                    Case mdlStructures.eReportViewType.ShareDetRpt, mdlStructures.eReportViewType.Bankletter
                        strClientCode = CType(cfgReport.Rows(m_iCurrRow).Item("ClientCode"), String).Trim
                    ' A view that has no client column for this drill-down leaves the handler
                    ' without opening anything.
                    Case Else
                        Exit Sub
                End Select
                ' The field is reused only when its window exists, is not disposed and is visible.
                ' A hidden window is not reused; a new instance replaces it in the field.
                If ofrmClientpositionIntraFNO Is Nothing OrElse ofrmClientpositionIntraFNO.IsDisposed OrElse Not ofrmClientpositionIntraFNO.Visible Then
                    ' A new window is created only when the trimmed client code is non-empty.
                    ' Because this uses And rather than AndAlso, every operand is evaluated.
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strClientCode.Trim <> "" Then
                        ' The view type, MDI parent and key are all set before Show and
                        ' PerformRetriveData, so the first load runs with them in place.
                        ofrmClientpositionIntraFNO = New frmClientRealTime
                        ofrmClientpositionIntraFNO.MdiParent = g_objMDIMain
                        ofrmClientpositionIntraFNO.ReportView = mdlStructures.eReportViewType.CL_CPA_IntraDay
                        ' The main window's own menu entry for this report is disabled once the
                        ' drill-down window is opened from here.
                        g_objMDIMain.mnuCLPosition_IntFNO.Enabled = False
                        ofrmClientpositionIntraFNO.Title = "Intraday FNO"
                        ofrmClientpositionIntraFNO.xtbClientCode.Text = strClientCode.Trim
                        ofrmClientpositionIntraFNO.Show()
                        ofrmClientpositionIntraFNO.BringToFront()
                        ' The data load is triggered explicitly after the window is shown and the
                        ' key is filled in.
                        ofrmClientpositionIntraFNO.PerformRetriveData()
                    End If
                Else
                    ' The reuse path only swaps the key and reloads. It has no non-empty check, so
                    ' a blank key is still passed through and retrieved.
                    ofrmClientpositionIntraFNO.xtbClientCode.Text = strClientCode.Trim
                    ofrmClientpositionIntraFNO.Show()
                    ofrmClientpositionIntraFNO.BringToFront()
                    ofrmClientpositionIntraFNO.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ' Failures are logged with the current method so the source handler can be identified;
            ' the user sees no window change.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the scrip-wise client margin window (ReportView
    ''' ClientAccwise_OC_MarginAsOnDate), keyed by the scrip of the selected row.
    ''' </summary>
    Private Sub cmnuScripClMargin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuScripClMargin.Click
        Try
            If validselect() Then
                Dim strScripName As String = Nothing
                Select Case m_ReportView
                    ' The intraday margin view names its column "Scrip Name". The three views
                    ' below use "SymbolSeries".
                    Case mdlStructures.eReportViewType.ReportViewType_ClientAccwise_OC_IntraDayMargin
                        strScripName = CType(cfgReport.Rows(m_iCurrRow).Item("Scrip Name"), String).Trim
                    Case mdlStructures.eReportViewType.Opencligroup, mdlStructures.eReportViewType.exp_trans_status
                        strScripName = CType(cfgReport.Rows(m_iCurrRow).Item("SymbolSeries"), String).Trim
                    Case mdlStructures.eReportViewType.Clientbankdata
                        strScripName = CType(cfgReport.Rows(m_iCurrRow).Item("SymbolSeries"), String).Trim
                    ' Views without a scrip column end the handler here.
                    Case Else
                        Exit Sub
                End Select

                ' Same reuse rule as the client handler: the cached window is reused only if it is
                ' alive and visible.
                If oFrmScripClMgn Is Nothing OrElse oFrmScripClMgn.IsDisposed OrElse Not oFrmScripClMgn.Visible Then
                    ' A new window opens only when the trimmed scrip name is non-empty.
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strScripName.Trim <> "" Then
                        oFrmScripClMgn = New frmClientRealTime
                        oFrmScripClMgn.MdiParent = g_objMDIMain
                        oFrmScripClMgn.ReportView = mdlStructures.eReportViewType.ClientAccwise_OC_MarginAsOnDate
                        g_objMDIMain.mnuMarginReports_ScripWiseClMgn.Enabled = False
                        oFrmScripClMgn.Title = "Scrip Wise Client Margin"
                        ' The scrip name is placed in the client-code text box, the single input
                        ' these handlers fill on frmClientRealTime.
                        oFrmScripClMgn.xtbClientCode.Text = strScripName.Trim
                        oFrmScripClMgn.Show()
                        oFrmScripClMgn.BringToFront()
                        oFrmScripClMgn.PerformRetriveData()
                    End If
                Else
                    ' The reuse path refreshes with whatever scrip was read, even a blank one.
                    oFrmScripClMgn.xtbClientCode.Text = strScripName.Trim
                    oFrmScripClMgn.Show()
                    oFrmScripClMgn.BringToFront()
                    oFrmScripClMgn.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the client-wise BSE cash terminal summary (ReportView
    ''' CLWiseBCashTerminal) for the terminal on the selected row.
    ''' </summary>
    Private Sub cmnuBCashTerminalwiseCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuBCashTerminalwiseCl.Click
        Try
            If validselect() Then
                Dim strTerminalID As String = Nothing
                Dim strExch As String = Nothing
                Select Case m_ReportView
                    ' These views hold the terminal under "Terminal ID" with a space. The
                    ' margin-wise and active-client views below use "TerminalID".
                    Case eReportViewType.DEConsolid, eReportViewType.TerminalwiseCoClient, eReportViewType.ActCashMarginwise, eReportViewType.Terminalbankdtls, eReportViewType.TerminalwiseBCashClient
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("Terminal ID"), String).Trim
                    Case eReportViewType.TerminalwiseClientPosition
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("Terminal ID"), String).Trim
                    ' For these three views, the exchange is checked before the terminal is read.
                    Case eReportViewType.BCash_MarginwiseClient, eReportViewType.MarginwiseClient_AllExch, eReportViewType.IncmpCashMarginwise
                        strExch = CType(cfgReport.Rows(m_iCurrRow).Item("Exchange"), String).Trim
                        ' Rows marked "NSE Cash" or "NSE FNO" are left to the NSE handlers. Any
                        ' other exchange text, including "BSE Cash", carries on. This check covers
                        ' all three views in this Case, including BCash_MarginwiseClient and
                        ' IncmpCashMarginwise.
                        If strExch = "NSE Cash" OrElse strExch = "NSE FNO" Then Exit Sub
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("TerminalID"), String).Trim
                    ' Active-client rows carry no exchange column and are taken as they are.
                    Case eReportViewType.Terminalwise_ActiveClient
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("TerminalID"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                If ofrmCLWiseBCashTerminal Is Nothing OrElse ofrmCLWiseBCashTerminal.IsDisposed OrElse Not ofrmCLWiseBCashTerminal.Visible Then
                    ' A new window opens only when the terminal ID is non-empty.
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strTerminalID.Trim <> "" Then
                        ofrmCLWiseBCashTerminal = New frmClientRealTime
                        ofrmCLWiseBCashTerminal.MdiParent = g_objMDIMain
                        ofrmCLWiseBCashTerminal.ReportView = eReportViewType.CLWiseBCashTerminal
                        g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseBCashTerminal.Enabled = False
                        ofrmCLWiseBCashTerminal.Title = "Client Wise BSE Cash Terminal Summary"
                        ' The terminal ID was already trimmed when read, so it is passed without
                        ' another Trim.
                        ofrmCLWiseBCashTerminal.xtbClientCode.Text = strTerminalID
                        ofrmCLWiseBCashTerminal.Show()
                        ofrmCLWiseBCashTerminal.BringToFront()
                        ofrmCLWiseBCashTerminal.PerformRetriveData()
                    End If
                Else
                    ' A live window is repointed to the new terminal and reloaded. The reuse path
                    ' has no empty-key check.
                    ofrmCLWiseBCashTerminal.xtbClientCode.Text = strTerminalID
                    ofrmCLWiseBCashTerminal.Show()
                    ofrmCLWiseBCashTerminal.BringToFront()
                    ofrmCLWiseBCashTerminal.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as a missing or null cell, is logged, and no window opens.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the client-wise NSE cash terminal summary. Like the NFNO handler, this
    ''' one skips the rows of MarginwiseClient_AllExch that belong to another exchange.
    ''' </summary>
    Private Sub cmnuNCashTerminalwiseCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNCashTerminalwiseCl.Click
        ' The shape matches the BSE cash handler, but it uses the NSE cash view, menu entry and
        ' cached window.
        Try
            If validselect() Then
                Dim strTerminalID As String = Nothing
                Dim strExch As String = Nothing
                Select Case m_ReportView
                    Case eReportViewType.DEConsolid, eReportViewType.TerminalwiseCoClient, eReportViewType.ActCashMarginwise, eReportViewType.Terminalbankdtls, eReportViewType.TerminalwiseNCashClient
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("Terminal ID"), String).Trim
                    Case eReportViewType.TerminalwiseClientPosition_NCash
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("Terminal ID"), String).Trim
                    ' Unlike in the BSE handler, these margin-wise views are read without an
                    ' exchange check.
                    Case eReportViewType.NCash_MarginwiseClient, eReportViewType.IncmpCashMarginwise
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("TerminalID"), String).Trim
                    ' Only the all-exchange margin view mixes exchanges, so only its rows are
                    ' filtered here.
                    Case eReportViewType.MarginwiseClient_AllExch
                        strExch = CType(cfgReport.Rows(m_iCurrRow).Item("Exchange"), String).Trim
                        ' Example: an all-exchange row with Exchange "NSE FNO" exits here and in
                        ' the BSE cash handler, but it passes in the NFNO handler.
                        If strExch = "BSE Cash" OrElse strExch = "NSE FNO" Then Exit Sub
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("TerminalID"), String).Trim
                    Case eReportViewType.Terminalwise_ActiveClient
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("TerminalID"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' The cached NSE cash window is reused under the same alive-and-visible rule.
                If ofrmCLWiseNCashTerminal Is Nothing OrElse ofrmCLWiseNCashTerminal.IsDisposed OrElse Not ofrmCLWiseNCashTerminal.Visible Then
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strTerminalID.Trim <> "" Then
                        ofrmCLWiseNCashTerminal = New frmClientRealTime
                        ofrmCLWiseNCashTerminal.MdiParent = g_objMDIMain
                        ofrmCLWiseNCashTerminal.ReportView = eReportViewType.CLWiseNCashTerminal
                        g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseNCashTerminal.Enabled = False
                        ofrmCLWiseNCashTerminal.Title = "Client Wise NSE Cash Terminal Summary"
                        ' The terminal ID goes into the client-code text box of the NSE cash
                        ' summary.
                        ofrmCLWiseNCashTerminal.xtbClientCode.Text = strTerminalID
                        ofrmCLWiseNCashTerminal.Show()
                        ofrmCLWiseNCashTerminal.BringToFront()
                        ofrmCLWiseNCashTerminal.PerformRetriveData()
                    End If
                Else
                    ' The reuse path swaps the terminal and reloads, even for a blank value.
                    ofrmCLWiseNCashTerminal.xtbClientCode.Text = strTerminalID
                    ofrmCLWiseNCashTerminal.Show()
                    ofrmCLWiseNCashTerminal.BringToFront()
                    ofrmCLWiseNCashTerminal.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ' Any failure is logged here, and no window changes.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the client-wise NSE FNO terminal summary (ReportView CLWiseNFNOTerminal)
    ''' for the selected row's terminal.
    ''' </summary>
    Private Sub cmnuNFNOTerminalwiseCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNFNOTerminalwiseCl.Click
        Try
            If validselect() Then
                Dim strTerminalID As String = Nothing
                Dim strExch As String = Nothing
                Select Case m_ReportView
                    ' This list omits DEConsolid, Terminalbankdtls and Terminalwise_ActiveClient,
                    ' so those views reach Case Else and open nothing from this menu.
                    Case eReportViewType.TerminalwiseCoClient, eReportViewType.ActCashMarginwise, eReportViewType.TerminalwiseNFNOClient
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("Terminal ID"), String).Trim
                    Case eReportViewType.TerminalwiseClientPosition_NFNO
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("Terminal ID"), String).Trim
                    ' IncmpCashMarginwise rows are accepted here without an exchange check, as in
                    ' the NSE cash handler.
                    Case eReportViewType.NFNO_MarginwiseClient, eReportViewType.IncmpCashMarginwise
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("TerminalID"), String).Trim
                    Case eReportViewType.MarginwiseClient_AllExch
                        strExch = CType(cfgReport.Rows(m_iCurrRow).Item("Exchange"), String).Trim
                        ' In the all-exchange margin view, the cash rows of either exchange are
                        ' skipped. "NSE FNO" and any other exchange text carry on.
                        If strExch = "BSE Cash" OrElse strExch = "NSE Cash" Then Exit Sub
                        strTerminalID = CType(cfgReport.Rows(m_iCurrRow).Item("TerminalID"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' The cached NFNO window is reused only while it exists, is not disposed and is
                ' visible.
                If ofrmCLWiseNFNOTerminal Is Nothing OrElse ofrmCLWiseNFNOTerminal.IsDisposed OrElse Not ofrmCLWiseNFNOTerminal.Visible Then
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strTerminalID.Trim <> "" Then
                        ofrmCLWiseNFNOTerminal = New frmClientRealTime
                        ofrmCLWiseNFNOTerminal.MdiParent = g_objMDIMain
                        ofrmCLWiseNFNOTerminal.ReportView = eReportViewType.CLWiseNFNOTerminal
                        g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseNFNOTerminal.Enabled = False
                        ofrmCLWiseNFNOTerminal.Title = "Client Wise NSE FNO Terminal Summary"
                        ' The terminal ID is placed in the client-code text box before Show and
                        ' the data load.
                        ofrmCLWiseNFNOTerminal.xtbClientCode.Text = strTerminalID
                        ofrmCLWiseNFNOTerminal.Show()
                        ofrmCLWiseNFNOTerminal.BringToFront()
                        ofrmCLWiseNFNOTerminal.PerformRetriveData()
                    End If
                Else
                    ' The reuse path repoints the live window to this terminal and reloads it.
                    ofrmCLWiseNFNOTerminal.xtbClientCode.Text = strTerminalID
                    ofrmCLWiseNFNOTerminal.Show()
                    ofrmCLWiseNFNOTerminal.BringToFront()
                    ofrmCLWiseNFNOTerminal.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ' Any failure, for example a null terminal cell, is logged, and no window opens.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

End Class
End Namespace
