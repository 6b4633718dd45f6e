' Opens a live cash-position window for the row the user right-clicked in the RMS report grid. The
' click handler first reads a key from the current row of cfgReport, at index m_iCurrRow. Which
' column it reads depends on the active report view in m_ReportView. The key then goes into the
' client code box of a frmClientRealTime window, which is either newly created or reused. That
' window is held in oFrmFRClPosnCash for the family-mapping report and in ofrmClientpositionCash
' for every other listed report, so each kind keeps at most one live instance that later clicks
' refill.
Imports xHawkEyeStructures.mdlStructures
Imports UTIL
Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the cash-position entry of the grid's context menu. Any exception, such as a missing
    ''' column or a DBNull cell that CStr cannot convert, goes to the shared error log instead of
    ''' reaching the user.
    ''' </summary>
    Private Sub cmnuCLPosnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnCash.Click
        Try
            Dim pstrSelectedValue As String
            ' Nothing happens unless validselect returns True, so the row lookups below run only
            ' after that check passes.
            If validselect() = True Then
                ' Maps the report view to the grid column holding the key. Most views use
                ' "ClientCode", and several separate Case groups repeat that same column.
                Select Case m_ReportView
                    Case eReportViewType.BranchWisePositionwithBenchmarkprice _
                    , eReportViewType.PanCardDetails _
                    , eReportViewType.FamilywiseClPosnCash _
                    , eReportViewType.FDSReports _
                    , eReportViewType.ClientwiseFdsReport _
                    , eReportViewType.mnuRTInactiveTerminalBroadcast _
                    , eReportViewType.ClientwiseBrokerTransactional _
                    , eReportViewType.ClientWiseDailyTransaction _
                    , eReportViewType.MFRedemptionRollOver _
                    , eReportViewType.MFSIPPaymentTrigger _
                    , eReportViewType.MFSIPRollOver _
                    , eReportViewType.MFRedemptionApproval _
                    , eReportViewType.MFSIPELIGIBLESTATUS _
                    , eReportViewType.MFSIPInActive _
                    , eReportViewType.MFSIPClients _
                    , eReportViewType.dealerwisebrokerage _
                    , eReportViewType.MFRetailincentivesweekly _
                    , eReportViewType.rptClientNdxDetail _
                    , eReportViewType.rptACDCMapping _
                    , eReportViewType.rptCtclWiseDis _
                    , eReportViewType.MFExceptions _
                    , eReportViewType.StockLendingClientStatement _
                    , eReportViewType.rptContractwiseSettlementCalculation _
                    , eReportViewType.rptClientPANNo _
                    , eReportViewType.MFSIPCloseStatus _
                    , eReportViewType.OmnesysClients _
                    , eReportViewType.MFSIPPendingStatus _
                    , eReportViewType.MFRedemptionPending _
                    , eReportViewType.rptClientMFHolding _
                    , eReportViewType.StockLendingPendingReturn
                        ' Trim removes padding from the cell text so the value placed in the
                        ' target text box has no surrounding spaces.
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    ' The subbrokerage summary grid names its column "Client Code" with a space,
                    ' unlike most views.
                    Case eReportViewType.rptClientWiseSubbrokerage
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                    Case eReportViewType.rptSavingBankDetails, eReportViewType.ClientWiseMature, eReportViewType.ClientWiseMatureInactive, eReportViewType.rptClientGroupMatureFrozenInactive
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case eReportViewType.ClientTaggingInactive, eReportViewType.InactiveTerminal, eReportViewType.OccupationDetails, eReportViewType.DPUnidentified
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    ' For these two views the value taken is the "Scrip Name" cell, and it still
                    ' goes into the same client code text box below.
                    Case eReportViewType.rpteodholding, eReportViewType.OpenPositionwithbenchmarkprice
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("Scrip Name")).Trim

                    Case eReportViewType.clientwisefunds, eReportViewType.clientwisePAYIN, eReportViewType.clientwisePAYOUT, eReportViewType.rptDailyFunds, eReportViewType.rptSecurityledger, eReportViewType.rptScripLedger, eReportViewType.rptClientwiseLedger, eReportViewType.rptClientwiseMargin
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case eReportViewType.rptClientWiseSETT, eReportViewType.rptClientwisebrokerage, eReportViewType.rptContractwisebrokerage, eReportViewType.rptClientWiseDOR, eReportViewType.clientwiseTaxDetails
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case eReportViewType.AccountBillingTag, eReportViewType.ClientWithOutBillingTag, eReportViewType.ClientCommisionRateTag, eReportViewType.ClientWiseProtfolio, eReportViewType.BrokerageMonthly, _
                    eReportViewType.ClientWiseBankList, eReportViewType.ContractNoteVerify, eReportViewType.XIRRRR, eReportViewType.XIRRMF, eReportViewType.XIRRSL
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case eReportViewType.StatusChange, eReportViewType.StatusChangeReport, eReportViewType.StatusChangeReportDate, eReportViewType.StatusChangeReportSegment, eReportViewType.StatusChangeReportBranch, eReportViewType.StatusChangeHistory, eReportViewType.ClientStatusPending, eReportViewType.ClientStatusApproval
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case eReportViewType.rptClientWiseSubbrokerageDetail
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("Client Code")).Trim
                    Case eReportViewType.rptClientLimitDetails
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.rptClientCollateral
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                    Case eReportViewType.ClientDetailAll, eReportViewType.SubBrokerage, eReportViewType.rptLedgerTally, eReportViewType.rptClientCMDOR, eReportViewType.rptClientFNODOR, eReportViewType.rptClientFnOMargin, eReportViewType.ClientGroupChangeMapping, eReportViewType.SegmentChangeReportDate, _
                    eReportViewType.LadgerStatusClosing, eReportViewType.DormentClientwithDemat, eReportViewType.ClientDetailwithoutINOUT, eReportViewType.GroupChangeReportDate, _
                    eReportViewType.ClientDetailwithINOUT, eReportViewType.DormentClientwithoutDemat, eReportViewType.SegmentChangeReport, eReportViewType.GroupChangeReport, eReportViewType.LadgerStatusOpening, eReportViewType.rptClientMCXDOR
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.rptClientBankMapping
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.rptPongStatus, eReportViewType.rptPongStatusDetail
                        ' Pong status views key on "AccountCode" rather than a client column.
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("AccountCode")).Trim
                    Case eReportViewType.AccountCodeMapping
                        ' Account code mapping uses the shorter "AccCode" column name.
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("AccCode")).Trim
                    Case eReportViewType.ClientWiseBrokerage, eReportViewType.rptClientReport
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    Case eReportViewType.FamilyWiseClientMapping
                        ' The family mapping grid supplies a family code. This is the only view
                        ' routed to the family-wise window further down.
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("FamilyCode")).Trim
                    Case eReportViewType.FrozenInactiveReport
                        pstrSelectedValue = CStr(cfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                    ' Unlisted report views leave the handler silently. This also guarantees
                    ' pstrSelectedValue is assigned whenever the code below runs.
                    Case Else
                        Exit Sub
                End Select
                ' Picks the target window. FamilyWiseClientMapping opens the family-wise cash
                ' position window, and every other listed view opens the ordinary client cash
                ' position window.
                If Me.m_ReportView = eReportViewType.FamilyWiseClientMapping = True Then
                    ' A new window is built when none exists, the old one was disposed, or it is
                    ' hidden. A hidden but undisposed instance is replaced rather than reshown.
                    If oFrmFRClPosnCash Is Nothing OrElse oFrmFRClPosnCash.IsDisposed OrElse Not oFrmFRClPosnCash.Visible Then
                        ' Creation also requires a non-blank selected value. With a blank value no
                        ' window opens and the click does nothing.
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And pstrSelectedValue.Trim() <> "" Then
                            oFrmFRClPosnCash = New frmClientRealTime
                            oFrmFRClPosnCash.MdiParent = g_objMDIMain
                            ' The new form is typed as the family-wise cash report and parented to
                            ' the main MDI window.
                            oFrmFRClPosnCash.ReportView = xHawkEyeStructures.mdlStructures.eReportViewType.FamilywiseClPosnCash
                            ' The main window's menu item for this same report is disabled once
                            ' the grid has opened the window.
                            g_objMDIMain.mnuCLPosition_FamilyReports_ClPosnCash.Enabled = False
                            oFrmFRClPosnCash.Title = "Family Wise Client Position Cash"
                            oFrmFRClPosnCash.xtbClientCode.Text = pstrSelectedValue.Trim
                            oFrmFRClPosnCash.Show()
                            oFrmFRClPosnCash.BringToFront()

                            ' Data is retrieved only after the code is in the text box and the
                            ' form is shown.
                            oFrmFRClPosnCash.PerformRetriveData()
                        End If
                    Else
                        ' Reuse path for a visible family window: it is refilled with the new code
                        ' and reloaded in place. This path does not repeat the blank-value check.
                        oFrmFRClPosnCash.xtbClientCode.Text = pstrSelectedValue.Trim
                        oFrmFRClPosnCash.Show()
                        oFrmFRClPosnCash.BringToFront()

                        oFrmFRClPosnCash.PerformRetriveData()
                    End If
                Else
                    ' Same create-or-reuse test as the family branch, applied to the ordinary
                    ' client cash window field.
                    If ofrmClientpositionCash Is Nothing OrElse ofrmClientpositionCash.IsDisposed OrElse Not ofrmClientpositionCash.Visible Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And pstrSelectedValue.Trim() <> "" Then
                            ofrmClientpositionCash = New frmClientRealTime
                            ofrmClientpositionCash.MdiParent = g_objMDIMain
                            ' Configures the new window as the clientposition_Cash view and
                            ' disables the main menu's cash position item, mirroring the family
                            ' branch.
                            ofrmClientpositionCash.ReportView = xHawkEyeStructures.mdlStructures.eReportViewType.clientposition_Cash
                            g_objMDIMain.mnuCLPosition_Cash.Enabled = False
                            ofrmClientpositionCash.Title = "Client Position (Cash)"
                            ofrmClientpositionCash.xtbClientCode.Text = pstrSelectedValue.Trim
                            ofrmClientpositionCash.Show()
                            ofrmClientpositionCash.BringToFront()

                            ofrmClientpositionCash.PerformRetriveData()
                        End If
                    Else
                        ' An already open cash window is retargeted to the newly selected code. A
                        ' second window is never opened.
                        ofrmClientpositionCash.xtbClientCode.Text = pstrSelectedValue.Trim
                        ofrmClientpositionCash.Show()
                        ofrmClientpositionCash.BringToFront()

                        ' Reloads the reused window so it shows positions for the code just
                        ' written.
                        ofrmClientpositionCash.PerformRetriveData()
                    End If
                End If
            End If
        Catch oExp As Exception
            ' Logs the exception together with the current method's reflection info. No message or
            ' fallback is shown to the user.
            ErrorLog_Common(oExp, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
End Namespace
