' Context-menu handlers on the reports grid take a key value from the selected row and open, or
' reuse, a drill-down position window for it. Each handler first calls validselect, then maps
' m_ReportView to the grid column that holds the key for that report, and quits for any view it
' does not list. The value goes into the target window's xtbClientCode box, and the window is then
' shown and asked to load its data. Each target window is held in one form-level field, so
' repeated clicks retarget the same window while it is open and visible, and build a fresh one
' otherwise.
Imports xHawkEyeStructures
Imports UTIL.mdlLog
Imports UTIL.mdlRMS
Imports UTIL.modImportExport
Imports C1.Win.C1FlexGrid
Imports System.Net.Mail

Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the client position with BOD window for the selected row. The target is the family
    ''' window for the family-wise ledger view and the general window for every other listed view.
    ''' </summary>
    Private Sub cmnuCLPosnWithBOD_Click(sender As System.Object, e As System.EventArgs) Handles cmnuCLPosnWithBOD.Click
        Try
            ' Remains Nothing only on the Case Else path, and that path exits before the value is
            ' used.
            Dim strClientCode As String = Nothing
            ' Nothing runs unless validselect returns True, so m_iCurrRow is only read after that
            ' check.
            If validselect() = False Then Exit Sub
            ' The key column name depends on the report. Most views use "ClientCode", but some use
            ' "Client Code", "Scrip Name", "AccountCode", "AccCode" or "FamilyCode". For example,
            ' RMSTurnOverFoClient reads the AccountCode cell.
            Select Case m_ReportView
                Case mdlStructures.eReportViewType.All_Exchange_ClPosnWithBODGroup,
                    mdlStructures.eReportViewType.All_Exchange_ClPosnWithBODSector, mdlStructures.eReportViewType.All_Exchange_ClPosnWithBODScripName,
                    mdlStructures.eReportViewType.All_Exchange_ClPosnWithBODTrader, mdlStructures.eReportViewType.All_Exchange_ClPosnWithBODScripName_OpenQty, mdlStructures.eReportViewType.OptionClPosnWithBODDetailed, mdlStructures.eReportViewType.OptionClPosnWithBODSymbol,
                    mdlStructures.eReportViewType.OptionClPosnWithBODSymbol_OpenQty, mdlStructures.eReportViewType.OptionClPosnWithBODScripName, mdlStructures.eReportViewType.OptionClPosnWithBODScripName_OpenQty,
                    mdlStructures.eReportViewType.OptionClPosnWithBODSL24HoursAndClose, mdlStructures.eReportViewType.OptionClPosnWithBODSL24Hours, mdlStructures.eReportViewType.OptionClPosnWithBODSL4Group,
                    mdlStructures.eReportViewType.OptionClPosnWithBODSL4SubGroup, mdlStructures.eReportViewType.OptionClPosnWithBODSL48Hours, mdlStructures.eReportViewType.OptionClPosnWithBODSL72Hours,
                    mdlStructures.eReportViewType.OptionGroupSummary, mdlStructures.eReportViewType.OptionSubGroupSummary, mdlStructures.eReportViewType.BGRClientPositionWithBOD, mdlStructures.eReportViewType.DPClientPosition,
                    mdlStructures.eReportViewType.CrossTrades, mdlStructures.eReportViewType.SLCreditClientPosition, mdlStructures.eReportViewType.OptionClPosnWithBODAccountTurnover, mdlStructures.eReportViewType.FOClientPositionDetail_WithScrip,
                    mdlStructures.eReportViewType.FOClientPositionDetail_WithMarket,
                    mdlStructures.eReportViewType.RMSClientPosition, mdlStructures.eReportViewType.OptionClPosnWithBODTraderGroup,
                    mdlStructures.eReportViewType.OptionClPosnWithBODGroup, mdlStructures.eReportViewType.OptionClPosnWithBODSubGroup,
                    mdlStructures.eReportViewType.OptionClPosnWithBODSector, mdlStructures.eReportViewType.OptionClPosnWithBODTrader,
                    mdlStructures.eReportViewType.OptionClPosnWithBODBO, mdlStructures.eReportViewType.OptionClPosnWithBODSL4Trader,
                    mdlStructures.eReportViewType.OptionClPosnWithBODSL4Sector, mdlStructures.eReportViewType.OptionClPosnWithBODSL4BO,
                    mdlStructures.eReportViewType.OptionSectorSummary, mdlStructures.eReportViewType.OptionTraderSummary

                    ' CStr throws on a DBNull cell. The Catch below logs that, and no window
                    ' opens.
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.ClientAggregateExposure
                    ' This view's grid names the column with a space, so the "ClientCode" lookup
                    ' used elsewhere does not apply here.
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim()
                Case mdlStructures.eReportViewType.NetOptionCoursetoClose,
                     mdlStructures.eReportViewType.PayOutScrip,
                     mdlStructures.eReportViewType.OptionSpectrumPosition,
                     mdlStructures.eReportViewType.ClientWiseTurnOverScripName
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.ClientWiseDeliveryAlert,
                    mdlStructures.eReportViewType.FamilyWiseDeliveryAlert,
                    mdlStructures.eReportViewType.GroupWiseDeliveryAlert,
                    mdlStructures.eReportViewType.SymbolWiseDeliveryAlert
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.ScripwiseOpenPosition,
                     mdlStructures.eReportViewType.ScripwiseOpenPositionDetail
                    ' For these scrip-wise views, the scrip name from the row is what ends up in
                    ' the target window's client code box.
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Scrip Name")).Trim()
                Case mdlStructures.eReportViewType.MktTypeWiseDeliveryReport,
                     mdlStructures.eReportViewType.CtclEquityAccountActivityWithOTI,
                     mdlStructures.eReportViewType.BrokerStockLedgerDetailViewOption,
                     mdlStructures.eReportViewType.BoStockLedgerDetailViewOption, mdlStructures.eReportViewType.ReportTurnoverDetailedWithSchemeType,
                     mdlStructures.eReportViewType.ONMTF_StockActivity,
                     mdlStructures.eReportViewType.ONMTF_StockActivitySummary,
                     mdlStructures.eReportViewType.ONMTF_Commodity_spectrum
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.ClientWiseTurnOverCTCL, mdlStructures.eReportViewType.BrokerStockAgeingDetailed, mdlStructures.eReportViewType.BoStockAgeingDetailed, mdlStructures.eReportViewType.BrokerStockAgeingSummary, mdlStructures.eReportViewType.BoStockAgeingSummary
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.CtclCollateralDetail_FAAccepted,
                     mdlStructures.eReportViewType.CtclCollateralDetail_FANotAccepted,
                    mdlStructures.eReportViewType.FaAcceptedExposureMarginUsed,
                    mdlStructures.eReportViewType.CtclCollateralDetail_OnFAAcceptanceAmount,
                     mdlStructures.eReportViewType.OnMTFSecurityWiseTotalTurnOver,
                     mdlStructures.eReportViewType.OnMTFSecurityWiseTotalTurnOverSummary,
                     mdlStructures.eReportViewType.ElmCmmBseFoPay,
                     mdlStructures.eReportViewType.ElmCmmNseFoPay,
                     mdlStructures.eReportViewType.KycAccountClosing,
                     mdlStructures.eReportViewType.NseDeliveryNetPay
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()

                Case mdlStructures.eReportViewType.NetExchCtNseEqPay,
                     mdlStructures.eReportViewType.NetExchCtBseEqPay,
                     mdlStructures.eReportViewType.ClientWiseNetPay,
                     mdlStructures.eReportViewType.ClientWiseMCX_CTCLPay, mdlStructures.eReportViewType.ClientWiseMCX_CTCLPay_Bond, mdlStructures.eReportViewType.ClientWiseMCX_KYCPositionReport,
                     mdlStructures.eReportViewType.NetExchCtMcxEqPay, mdlStructures.eReportViewType.ClientWiseMCX_CTCLPay_Commodity

                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.ClientWiseMCX_CTCLPay_Security_trade
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim()
                Case mdlStructures.eReportViewType.NseDeliveryPay
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.CtclEquityAccountActivity
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.FundLedgerAllClients,
                     mdlStructures.eReportViewType.CTCL_ECS_Report,
                     mdlStructures.eReportViewType.TradeWithCreditNotLB,
                     mdlStructures.eReportViewType.ClientWiseExchangePosition, mdlStructures.eReportViewType.ClientWiseExchangePosition_Consolidated,
                     mdlStructures.eReportViewType.ClientWiseExchangePosition_Scrip, mdlStructures.eReportViewType.ClientWiseExchangePosition_Summary,
                     mdlStructures.eReportViewType.FatherSonClosePositionDetails,
                     mdlStructures.eReportViewType.FoClosePosition, mdlStructures.eReportViewType.TurnOverReport, mdlStructures.eReportViewType.ClientCodeScripPL, mdlStructures.eReportViewType.RMSAccountactivity,
                     mdlStructures.eReportViewType.ClientWiseMarginShortfall, mdlStructures.eReportViewType.ClientWisePeakMargin,
                     mdlStructures.eReportViewType.ClientWiseMTMLoss, mdlStructures.eReportViewType.ClientWiseCollateralSummary,
                     mdlStructures.eReportViewType.ClientWiseExposureUtilization, mdlStructures.eReportViewType.ClientWiseDebitBalance,
                     mdlStructures.eReportViewType.ClientWiseLimitUtilization, mdlStructures.eReportViewType.ClientWiseUnsettledDebit,
                     mdlStructures.eReportViewType.ClientWiseHoldingValuation, mdlStructures.eReportViewType.ClientWisePayinShortage
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()

                Case mdlStructures.eReportViewType.RMSTurnOverFoClient,
                    mdlStructures.eReportViewType.RMSWeeklyTurnOverFoClient
                    ' The weekly and overall FO turnover views keep the client under AccountCode.
                    ' The daily view below uses ClientCode.
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("AccountCode")).Trim()
                Case mdlStructures.eReportViewType.RMSDailyTurnOverFoClient
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()

                Case mdlStructures.eReportViewType.CorpActionReportParty
                    ' The party corporate-action report names its client column AccCode.
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("AccCode")).Trim()
                Case mdlStructures.eReportViewType.ClientWiseBankReceipt,
                    mdlStructures.eReportViewType.ClientWiseChequeBounce
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.DOBWiseClientLedger_FamilyWise
                    ' This is the only view that reads FamilyCode, and it is also the only view
                    ' sent to the family window at the branch below.
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("FamilyCode")).Trim()
                Case mdlStructures.eReportViewType.ClientEMI_Ledger
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case mdlStructures.eReportViewType.FamilyWiseMktTypeTurnOverReg
                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case Else
                    ' Any report view not listed above makes this menu item do nothing, with no
                    ' message.
                    Exit Sub
            End Select

            ' The family-wise ledger drills into the family window held in oFrmFRClPosnWithBOD.
            ' All other views use ofrmClientpositionWithBOD.
            If m_ReportView = mdlStructures.eReportViewType.DOBWiseClientLedger_FamilyWise Then
                ' A window that was never created, has been disposed, or is hidden is replaced
                ' with a new instance. Only a visible existing window is reused.
                If oFrmFRClPosnWithBOD Is Nothing OrElse oFrmFRClPosnWithBOD.IsDisposed = True OrElse oFrmFRClPosnWithBOD.Visible = False Then
                    ' A new window is built only when the trimmed key is non-empty, so a blank
                    ' cell leaves the screen unchanged.
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strClientCode.Trim() <> "" Then
                        oFrmFRClPosnWithBOD = New frmClientRealTime()
                        oFrmFRClPosnWithBOD.MdiParent = g_objMDIMain
                        ' The family drill-down opens in the All_Exchange_ClPosnWithBODGroup view,
                        ' with the family code as its key.
                        oFrmFRClPosnWithBOD.ReportView = mdlStructures.eReportViewType.All_Exchange_ClPosnWithBODGroup
                        ' Disables the matching main-window menu item for this report while the
                        ' drill-down window is created from here.
                        g_objMDIMain.mnuCLPosition_FamilyReports_ClPosnWithBOD.Enabled = False
                        oFrmFRClPosnWithBOD.Title = "Family Wise Client Position With BOD"
                        oFrmFRClPosnWithBOD.xtbClientCode.Text = strClientCode.Trim()
                        oFrmFRClPosnWithBOD.Show()
                        oFrmFRClPosnWithBOD.BringToFront()
                        ' Data is requested last, after the MDI parent, view type, title and key
                        ' are all set on the new window.
                        oFrmFRClPosnWithBOD.PerformRetriveData()
                    End If
                Else
                    ' On the reuse path the key is written without the blank test. A visible
                    ' window is retargeted to whatever the row holds and reloaded.
                    oFrmFRClPosnWithBOD.xtbClientCode.Text = strClientCode.Trim()
                    oFrmFRClPosnWithBOD.Show()
                    oFrmFRClPosnWithBOD.BringToFront()
                    oFrmFRClPosnWithBOD.PerformRetriveData()
                End If
            Else
                If ofrmClientpositionWithBOD Is Nothing OrElse ofrmClientpositionWithBOD.IsDisposed = True OrElse ofrmClientpositionWithBOD.Visible = False Then
                    If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strClientCode.Trim() <> "" Then
                        ofrmClientpositionWithBOD = New frmClientRealTime()
                        ofrmClientpositionWithBOD.MdiParent = g_objMDIMain
                        ' The general drill-down opens in the All_Exchange_ClPosnWithBODBO view.
                        ofrmClientpositionWithBOD.ReportView = mdlStructures.eReportViewType.All_Exchange_ClPosnWithBODBO
                        ' Disables the main-window Client Position with BOD menu item.
                        g_objMDIMain.mnuCLPosition_CLPosnWithBOD.Enabled = False
                        ofrmClientpositionWithBOD.Title = "Client Position with BOD"
                        ofrmClientpositionWithBOD.xtbClientCode.Text = strClientCode.Trim()
                        ofrmClientpositionWithBOD.Show()
                        ofrmClientpositionWithBOD.BringToFront()
                        ' As in the family branch, the fetch comes only after the key is placed in
                        ' xtbClientCode.
                        ofrmClientpositionWithBOD.PerformRetriveData()
                    End If
                Else
                    ' Retargets the existing visible window to the new key, brings it forward and
                    ' reloads it.
                    ofrmClientpositionWithBOD.xtbClientCode.Text = strClientCode.Trim()
                    ofrmClientpositionWithBOD.Show()
                    ofrmClientpositionWithBOD.BringToFront()
                    ofrmClientpositionWithBOD.PerformRetriveData()
                End If
            End If
        Catch ex As Exception
            ' Any failure is passed to ErrorLog_Common along with the current method, including a
            ' missing column or a non-string cell in the row lookup. The click then ends quietly.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Currency counterpart of the handler above. It acts only for Currency_ClPosnWithBOD_TM and
    ''' reads the ClientCode column.
    ''' </summary>
    Private Sub cmnuCLPosnWithBODTM_Click(sender As System.Object, e As System.EventArgs)
        Try
            Dim strClientCode As String = Nothing
            ' The same selection precondition as the other handlers applies before any cell is
            ' read.
            If Not validselect() Then Exit Sub
            Select Case m_ReportView
                Case mdlStructures.eReportViewType.Currency_ClPosnWithBOD_TM

                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case Else
                    Exit Sub
            End Select
            ' The reuse rule is the same as above: a window that is missing, disposed or hidden is
            ' rebuilt, and a visible one is retargeted.
            If ofrmCurrClPosnBODTM Is Nothing OrElse ofrmCurrClPosnBODTM.IsDisposed = True OrElse ofrmCurrClPosnBODTM.Visible = False Then
                ' A new window is created only for a non-empty trimmed client code.
                If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strClientCode.Trim() <> "" Then

                    ' The drill-down is another instance of this same form class. Its constructor
                    ' receives the currency turnover-with-BOD TM view type.
                    ofrmCurrClPosnBODTM = New frmRMSReports(mdlStructures.eReportViewType.Currency_ClientPositionTurnoverWithBOD_TM)
                    ofrmCurrClPosnBODTM.MdiParent = g_objMDIMain
                    ' Disables the currency combined-reports menu item for this report.
                    g_objMDIMain.mnuCurrency_CombinedReports_ClPosnBODTM.Enabled = False
                    ofrmCurrClPosnBODTM.Title = "Currency Client Position with BOD TM"
                    ofrmCurrClPosnBODTM.xtbClientCode.Text = strClientCode.Trim()
                    ofrmCurrClPosnBODTM.Show()
                    ofrmCurrClPosnBODTM.BringToFront()
                    ' This window loads through SendClientReq2Server rather than
                    ' PerformRetriveData. It is called after the code is in xtbClientCode.
                    ofrmCurrClPosnBODTM.SendClientReq2Server()
                End If

            Else
                ' Reuse path: the client code is overwritten with no blank test, and the request
                ' to the server is sent again.
                ofrmCurrClPosnBODTM.xtbClientCode.Text = strClientCode.Trim()
                ofrmCurrClPosnBODTM.Show()
                ofrmCurrClPosnBODTM.BringToFront()
                ofrmCurrClPosnBODTM.SendClientReq2Server()
            End If
        Catch ex As Exception
            ' Errors are logged through ErrorLog_Common with this method's identity. Nothing is
            ' rethrown.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Commodity counterpart. It reacts only when the grid shows Commodity_ClPosnWithBOD_TM and
    ''' takes the key from ClientCode.
    ''' </summary>
    Private Sub cmnuCommCLPosnWithBODTM_Click(sender As System.Object, e As System.EventArgs) Handles cmnuCommCLPosnWithBODTM.Click
        Try
            Dim strClientCode As String = Nothing
            ' Exits at once unless validselect confirms a usable selection.
            If Not validselect() Then Exit Sub
            Select Case m_ReportView
                Case mdlStructures.eReportViewType.Commodity_ClPosnWithBOD_TM

                    strClientCode = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim()
                Case Else
                    Exit Sub
            End Select
            ' Builds a new window only when ofrmComClPosnBODTM is missing, disposed or not
            ' visible. Otherwise it reuses the open one.
            If ofrmComClPosnBODTM Is Nothing OrElse ofrmComClPosnBODTM.IsDisposed = True OrElse ofrmComClPosnBODTM.Visible = False Then
                If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strClientCode.Trim() <> "" Then
                    ' Creates a new frmRMSReports in the commodity
                    ' client-position-turnover-with-BOD TM view.
                    ofrmComClPosnBODTM = New frmRMSReports(mdlStructures.eReportViewType.Commodity_ClientPositionTurnoverWithBOD_TM)
                    ofrmComClPosnBODTM.MdiParent = g_objMDIMain
                    ' Disables the commodity combined-report menu item for this report.
                    g_objMDIMain.mnuCommodity_CombineReport_ComClPosnBODTM.Enabled = False

                    ofrmComClPosnBODTM.Title = "Commodity Client Position with BOD TM"
                    ofrmComClPosnBODTM.xtbClientCode.Text = strClientCode.Trim()
                    ofrmComClPosnBODTM.Show()
                    ofrmComClPosnBODTM.BringToFront()
                    ' The server request goes out only after the title and client code are set and
                    ' the window is shown.
                    ofrmComClPosnBODTM.SendClientReq2Server()
                End If

            Else
                ' An already visible commodity window is pointed at the new client code and asked
                ' to request data again.
                ofrmComClPosnBODTM.xtbClientCode.Text = strClientCode.Trim()
                ofrmComClPosnBODTM.Show()
                ofrmComClPosnBODTM.BringToFront()
                ofrmComClPosnBODTM.SendClientReq2Server()
            End If
        Catch ex As Exception
            ' Exceptions from the row lookup or from the window calls end up here and are logged
            ' through ErrorLog_Common.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
End Namespace
