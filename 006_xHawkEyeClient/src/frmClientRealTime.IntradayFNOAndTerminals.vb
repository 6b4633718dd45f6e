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

    Private Sub cmnuCLPosnIntFNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnIntFNO.Click
        Try
            ' This local shadows the form's public sClientCode field, so the field is never
            ' updated by this handler.
            Dim sClientCode As String = Nothing
            If validselect() = False Then Exit Sub
            ' The grid column holding the code differs by report view: "ClientCode", "Client
            ' Code", "AccountCode" or "AccCode". Views 175 to 178 take the code from this window's
            ' own text box. Any other view opens nothing.
            Select Case ReportView
                Case CType(46, eReportViewType), CType(48, eReportViewType), CType(50, eReportViewType), CType(51, eReportViewType), CType(75, eReportViewType), _
                     CType(84, eReportViewType), CType(85, eReportViewType), CType(86, eReportViewType), CType(88, eReportViewType), CType(89, eReportViewType), _
                     CType(90, eReportViewType), CType(91, eReportViewType), CType(92, eReportViewType), CType(93, eReportViewType), CType(94, eReportViewType), _
                     CType(95, eReportViewType), CType(96, eReportViewType), CType(97, eReportViewType), CType(98, eReportViewType), CType(99, eReportViewType), _
                     CType(100, eReportViewType), CType(101, eReportViewType), CType(102, eReportViewType), CType(103, eReportViewType), CType(104, eReportViewType), _
                     CType(105, eReportViewType), CType(163, eReportViewType), CType(164, eReportViewType)
                    ' A DBNull cell makes this CType cast throw InvalidCastException. The Catch
                    ' below logs it and no window is opened.
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(120, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Client Code"), String).Trim
                Case CType(123, eReportViewType), CType(139, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(63, eReportViewType), CType(110, eReportViewType), CType(265, eReportViewType), CType(274, eReportViewType), CType(444, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case eReportViewType.ScripwiseClMarginDetailsAPI, CType(115, eReportViewType)
                    ' For these views the value passed on is the row's scrip name, not a client
                    ' code.
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Scrip Name"), String).Trim
                Case CType(126, eReportViewType), CType(127, eReportViewType), CType(128, eReportViewType), CType(129, eReportViewType), CType(138, eReportViewType), _
                     CType(168, eReportViewType), CType(230, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(179, eReportViewType), CType(187, eReportViewType), CType(188, eReportViewType), CType(189, eReportViewType), CType(190, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(141, eReportViewType), CType(142, eReportViewType), CType(143, eReportViewType), CType(144, eReportViewType), CType(149, eReportViewType), _
                     CType(150, eReportViewType), CType(151, eReportViewType), eReportViewType.Cl_WiseBCashTerminal, eReportViewType.Cl_WiseNCashTerminal, CType(161, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(208, eReportViewType), CType(209, eReportViewType), CType(210, eReportViewType), CType(211, eReportViewType), CType(212, eReportViewType), _
                     CType(213, eReportViewType), CType(214, eReportViewType), CType(215, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(216, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Client Code"), String).Trim
                Case CType(222, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(224, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(106, eReportViewType), CType(243, eReportViewType), CType(244, eReportViewType), CType(245, eReportViewType), CType(246, eReportViewType), _
                     CType(247, eReportViewType), CType(248, eReportViewType), CType(253, eReportViewType), CType(262, eReportViewType), CType(263, eReportViewType), _
                     CType(275, eReportViewType), CType(276, eReportViewType), CType(280, eReportViewType), CType(318, eReportViewType), CType(319, eReportViewType), _
                     CType(320, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(232, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("AccountCode"), String).Trim
                Case CType(251, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("AccCode"), String).Trim
                Case CType(140, eReportViewType), CType(196, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case CType(175, eReportViewType), CType(176, eReportViewType), CType(177, eReportViewType), CType(178, eReportViewType)
                    ' These views read the code from xtbClientCode rather than from the row under
                    ' the mouse.
                    sClientCode = Me.xtbClientCode.Text
                Case Else
                    Exit Sub
            End Select
            ' An existing window is reused only while it is still visible. A hidden or disposed
            ' one is replaced by a new instance and the old reference is dropped.
            If ofrmClientpositionIntraFNO Is Nothing OrElse ofrmClientpositionIntraFNO.IsDisposed OrElse Not ofrmClientpositionIntraFNO.Visible Then
                ' A blank code opens no new window.
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sClientCode.Trim <> "") Then
                    ofrmClientpositionIntraFNO = New frmClientRealTime
                    ofrmClientpositionIntraFNO.MdiParent = g_objMDIMain
                    ofrmClientpositionIntraFNO.ReportView = eReportViewType.ClientPositionIntraFNO
                    ' Disables the main-menu entry that opens this same report.
                    g_objMDIMain.mnuCLPosition_IntFNO.Enabled = False
                    ofrmClientpositionIntraFNO.Title = "Intraday FNO"
                    ' The selected value reaches the target window only through its xtbClientCode
                    ' box, so it is set before btnRetrive_Click is called.
                    ofrmClientpositionIntraFNO.xtbClientCode.Text = sClientCode.Trim
                    ofrmClientpositionIntraFNO.Show()
                    ofrmClientpositionIntraFNO.BringToFront()
                    ' The retrieve handler is called directly, passing on the menu's sender and e.
                    ofrmClientpositionIntraFNO.btnRetrive_Click(sender, e)
                End If
            Else
                ' A reused window keeps its report view and title. Only the code is replaced
                ' before it is retrieved again.
                ofrmClientpositionIntraFNO.xtbClientCode.Text = sClientCode.Trim
                ofrmClientpositionIntraFNO.Show()
                ofrmClientpositionIntraFNO.BringToFront()
                ofrmClientpositionIntraFNO.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Menu action for trade details. It reuses the grid's double-click handler.
    ''' </summary>
    Private Sub cmnuTradeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTradeDetails.Click
        Try
            c1fgClientRealTime_DoubleClick(sender, e)
            Dim sClientCode As String = Nothing
            Select Case ReportView
                Case CType(4, eReportViewType), CType(230, eReportViewType), CType(231, eReportViewType), CType(359, eReportViewType), CType(446, eReportViewType)
                    sClientCode = CType(Me.c1fgClientRealTime.Rows(MouseRow)("ClientCode"), String).Trim
                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the scrip-wise client margin window for the selected row's scrip.
    ''' </summary>
    Private Sub cmnuScripClMargin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuScripClMargin.Click
        Try
            If validselect() = False Then Exit Sub
            Dim sScript As String = Nothing
            ' Report 112 reads the "Scrip Name" column. The other listed views read
            ' "SymbolSeries".
            Select Case ReportView
                Case CType(112, eReportViewType)
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Scrip Name"), String).Trim
                Case CType(165, eReportViewType), CType(167, eReportViewType)
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("SymbolSeries"), String).Trim
                Case CType(229, eReportViewType)
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("SymbolSeries"), String).Trim
                Case CType(168, eReportViewType)
                    sScript = CType(Me.c1fgClientRealTime.Rows(MouseRow)("SymbolSeries"), String).Trim
                Case Else
                    Exit Sub
            End Select
            ' Same reuse rule as the client windows: only a live, visible window is refreshed in
            ' place.
            If oFrmScripClMgn Is Nothing OrElse oFrmScripClMgn.IsDisposed OrElse Not oFrmScripClMgn.Visible Then
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sScript.Trim <> "") Then
                    oFrmScripClMgn = New frmClientRealTime
                    oFrmScripClMgn.MdiParent = g_objMDIMain
                    ' The new window shows ScripwiseClMarginDetailsAPI, and the scrip travels in
                    ' its xtbClientCode box.
                    oFrmScripClMgn.ReportView = eReportViewType.ScripwiseClMarginDetailsAPI
                    g_objMDIMain.mnuMarginReports_ScripWiseClMgn.Enabled = False
                    oFrmScripClMgn.Title = "Scrip Wise Client Margin"
                    oFrmScripClMgn.xtbClientCode.Text = sScript.Trim
                    oFrmScripClMgn.Show()
                    oFrmScripClMgn.BringToFront()
                    oFrmScripClMgn.btnRetrive_Click(sender, e)
                End If
            Else
                oFrmScripClMgn.xtbClientCode.Text = sScript.Trim
                oFrmScripClMgn.Show()
                oFrmScripClMgn.BringToFront()
                oFrmScripClMgn.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the client-wise BSE cash terminal summary for the selected row's
    ''' terminal.
    ''' </summary>
    Private Sub cmnuBCashTerminalwiseCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuBCashTerminalwiseCl.Click
        Try
            If validselect() = False Then Exit Sub
            Dim sTerminalID As String = Nothing
            Dim sExchange As String = Nothing
            Select Case ReportView
                ' The terminal column is "Terminal ID" or "TerminalID" depending on the report
                ' view.
                Case CType(126, eReportViewType), CType(138, eReportViewType), CType(226, eReportViewType), CType(227, eReportViewType), CType(230, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                Case CType(175, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                Case CType(146, eReportViewType), CType(148, eReportViewType)
                    sExchange = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Exchange"), String).Trim
                    ' The target is the BSE cash terminal summary, so rows whose Exchange is "NSE
                    ' Cash" or "NSE FNO" open nothing. The comparison is exact, so other spellings
                    ' pass through.
                    If sExchange = "NSE Cash" OrElse sExchange = "NSE FNO" Then
                        Exit Sub
                    End If
                    ' sTerminalID is only set after the Exchange check, so skipped rows never
                    ' reach the window code.
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case CType(231, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case CType(158, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case Else
                    Exit Sub
            End Select

            ' A blank terminal ID opens no new window.
            If ofrmCLWiseBCashTerminal Is Nothing OrElse ofrmCLWiseBCashTerminal.IsDisposed OrElse Not ofrmCLWiseBCashTerminal.Visible Then
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sTerminalID.Trim <> "") Then
                    ofrmCLWiseBCashTerminal = New frmClientRealTime
                    ofrmCLWiseBCashTerminal.MdiParent = g_objMDIMain
                    ofrmCLWiseBCashTerminal.ReportView = eReportViewType.Cl_WiseBCashTerminal
                    g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseBCashTerminal.Enabled = False
                    ofrmCLWiseBCashTerminal.Title = "Client Wise BSE Cash Terminal Summary"
                    ' The terminal ID is passed in the target's xtbClientCode box. It was already
                    ' trimmed when read from the grid.
                    ofrmCLWiseBCashTerminal.xtbClientCode.Text = sTerminalID
                    ofrmCLWiseBCashTerminal.Show()
                    ofrmCLWiseBCashTerminal.BringToFront()
                    ofrmCLWiseBCashTerminal.btnRetrive_Click(sender, e)
                End If
            Else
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
    ''' Opens or refreshes the client-wise NSE cash terminal summary for the selected row's
    ''' terminal.
    ''' </summary>
    Private Sub cmnuNCashTerminalwiseCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNCashTerminalwiseCl.Click
        Try
            If validselect() = False Then Exit Sub
            Dim sTerminalID As String = Nothing
            Dim sExchange As String = Nothing
            ' Unlike the BSE handler, this one applies no Exchange filter. A view-148 row
            ' therefore opens this window whatever its exchange.
            Select Case ReportView
                Case CType(127, eReportViewType), CType(138, eReportViewType), CType(226, eReportViewType), CType(227, eReportViewType), CType(230, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                Case CType(176, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("Terminal ID"), String).Trim
                Case CType(147, eReportViewType), CType(148, eReportViewType), CType(158, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case CType(231, eReportViewType)
                    sTerminalID = CType(Me.c1fgClientRealTime.Rows(MouseRow)("TerminalID"), String).Trim
                Case Else
                    Exit Sub
            End Select
            ' Same reuse rule: only a live, visible window is refreshed. Otherwise a new one is
            ' created.
            If ofrmCLWiseNCashTerminal Is Nothing OrElse ofrmCLWiseNCashTerminal.IsDisposed OrElse Not ofrmCLWiseNCashTerminal.Visible Then
                If (Not Me.MouseRow = -1 Or Me.MouseRow <> 0) And (sTerminalID.Trim <> "") Then
                    ofrmCLWiseNCashTerminal = New frmClientRealTime
                    ofrmCLWiseNCashTerminal.MdiParent = g_objMDIMain
                    ofrmCLWiseNCashTerminal.ReportView = eReportViewType.Cl_WiseNCashTerminal
                    ' Disables the main-menu entry for the NSE cash terminal summary.
                    g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseNCashTerminal.Enabled = False
                    ofrmCLWiseNCashTerminal.Title = "Client Wise NSE Cash Terminal Summary"
                    ofrmCLWiseNCashTerminal.xtbClientCode.Text = sTerminalID
                    ofrmCLWiseNCashTerminal.Show()
                    ofrmCLWiseNCashTerminal.BringToFront()
                    ofrmCLWiseNCashTerminal.btnRetrive_Click(sender, e)
                End If
            Else
                ofrmCLWiseNCashTerminal.xtbClientCode.Text = sTerminalID
                ofrmCLWiseNCashTerminal.Show()
                ofrmCLWiseNCashTerminal.BringToFront()
                ofrmCLWiseNCashTerminal.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

End Class
End Namespace
