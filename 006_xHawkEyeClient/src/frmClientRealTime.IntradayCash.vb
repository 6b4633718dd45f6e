' Two context-menu handlers on the real-time client grid form, each opening a drill-down window
' for the client under the mouse. Each handler first calls validselect, then picks the client code
' from the row at MouseRow. The grid column it reads depends on the current ReportView, and a few
' views take the code from the xtbClientCode text box instead. It then creates or reuses a single
' child frmClientRealTime held in a form-level field, sets its report view, title and client code,
' shows it and runs its retrieval. Any exception, including a failed column lookup or cast, is
' logged through ErrorLog_Common rather than shown.
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.xHawkEye_Protocol
Imports DevExpress.XtraCharts
Imports C1.Win.C1FlexGrid
Imports xHawkeyeClientUtil.xHawkEyeClientUtil
Imports xHawkEyeStructures.mdlStructures.eCategory
Imports UTIL


Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the intraday cash window (report view eCA_BRWISE) for the chosen client. Only one such
    ''' window is kept, in ofrmClientpositionIntraCash: it is created when absent, disposed or
    ''' hidden, and reused when visible.
    ''' </summary>
    Private Sub cmnuCLPosnIntCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnIntCash.Click
        Try

            ' Starts as Nothing and is set only by a matching Case; every unmatched view leaves
            ' the Sub before it is used.
            Dim strClientCode As String = Nothing

            ' The handler stops when validselect reports no usable selection, so no code is read
            ' and no window is opened or changed.
            If validselect() = False Then Exit Sub

            ' The Select maps each report layout to the grid column holding the code. Most layouts
            ' use "ClientCode", but a few name it differently, so a new report view must be added
            ' to the group whose column it really has.
            Select Case ReportView
                Case eReportViewType.eCA_PosnP_CliWC, _
                     eReportViewType.eCA_PosnP_GBC, _
                     eReportViewType.eCA_PosnP_ND, _
                     eReportViewType.eCA_PosnP_NBS, _
                     eReportViewType.eCA_PosnP_GB_SETTNO, _
                     eReportViewType.eCA_PosnP_NWV, _
                     eReportViewType.eCA_PosnP_DBF, _
                     eReportViewType.eCA_PosnP_GRV, _
                     eReportViewType.eCA_PosnP_GBCT, _
                     eReportViewType.eCA_PosnP_GBW, _
                     eReportViewType.eCA_PosnP_WV, _
                     eReportViewType.eCA_PosnP_NWV_SEGWISE, _
                     eReportViewType.eCA_PosnP_AVGRATE, _
                     eReportViewType.eCA_PosnP_GBEXPIRY, _
                     eReportViewType.eCA_PosnP_GB_INDEXWISE, _
                     eReportViewType.eCA_UPLWISE, _
                     eReportViewType.eCA_DPWISE, _
                     eReportViewType.eCA_PosnP_NRV, _
                     eReportViewType.eCL_PDDETAIL, _
                     eReportViewType.eCA_PosnP_NV, _
                     eReportViewType.eCA_BROKNORMALIZED, _
                     eReportViewType.eCA_PosnP_SD_INR, _
                     eReportViewType.eCA_PosnP_SD_COM, _
                     eReportViewType.eCA_PosnP_SD_BLN, _
                     eReportViewType.eCA_PosnP_SD_CHN, _
                     eReportViewType.eCA_PosnP_MCXSD, _
                     eReportViewType.eCA_PosnP_NCDEXSD, _
                     eReportViewType.eRISK_LIMIT_MGMT_COPYTO
                    ' CStr on a DBNull cell throws InvalidCastException, which the Catch below
                    ' logs, so an empty code cell opens nothing. Trim strips padding from the cell
                    ' text before it is passed on.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_PosnP_NS
                    ' This layout names the column "Client Code" with a space, unlike most views.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("Client Code")).Trim

                Case eReportViewType.eCA_PosnP_AJV, eReportViewType.eCA_PosnP_LS
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_SCRIPWISE_BROKERAGE_CM, eReportViewType.eCA_AVG_BROK, eReportViewType.eCA_INCOME_ANALYSIS, eReportViewType.eCM_CLIENT_PNL_EXPORT, eReportViewType.eBR_ADV_AVGRATE_EXPORT
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_PosnP_NWVBEY, eReportViewType.eCA_PosnP_NBE

                    ' In these two views the value taken is the "Scrip Name" cell, so the child
                    ' window receives a scrip name in its client code box, not a client code.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("Scrip Name")).Trim

                Case eReportViewType.eCA_PosnP_ND_CLIWISE, _
              eReportViewType.eCA_PosnP_ND_CLIWISE_DATEWISE, _
              eReportViewType.eCA_PosnP_GBC_CLIWISE, _
              eReportViewType.eCA_PosnP_GBC_CLIWISE_DATEWISE, _
               eReportViewType.ePnL_CL_CLIENTLEDGER, _
                eReportViewType.eCA_STOCK_WISE, _
             eReportViewType.eCA_STOCK_WISE_AB, _
             eReportViewType.eCA_CLIWISE, _
             eReportViewType.eCA_PosnP_GBWP, _
             eReportViewType.eCA_STOCK_WISE_CM
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_GMO_MTMSUMMARY, eReportViewType.eCA_PosnP, eReportViewType.eCA_RSC, eReportViewType.eCA_CLIENT_CONFIRMATION, eReportViewType.eCA_PosnP_ST
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim
                Case eReportViewType.eCA_PosnP_SDINR, eReportViewType.eCA_PosnP_SDCom, eReportViewType.eCA_PosnP_SDBln, eReportViewType.eCA_PosnP_SDChn _
                        , eReportViewType.eMK_HOLIDAY_BUY_SELL_TRADE, eReportViewType.eMK_MARKTSUM_TRADE, eReportViewType.eCM_INFO_BuySell _
                        , eReportViewType.eCA_PosnP_GBS, eReportViewType.eSCRIPT_NWV_CLISCRIPDATEWISE, eReportViewType.eCA_SCRIPWISE_CL_SCRIPWISE _
                        , eReportViewType.eCA_RSC_EA
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_BILL, eReportViewType.eCA_BILLREGISTER, eReportViewType.eCA_MCX_BILL, _
                    eReportViewType.eCA_BILL_SAVE_FORMAT, _
                    eReportViewType.eCA_INR_BILL, eReportViewType.eCA_COM_BILL, eReportViewType.eCA_BLN_BILL, eReportViewType.eCA_CHN_BILL
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCL_CLIENT_MAP_SUMRY
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("Client Code")).Trim

                Case eReportViewType.eDLY_BILL_PRINT
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eGT_GARVCHK
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim


                Case eReportViewType.eCA_PERF_OF_CL_WTH_SB _
                        , eReportViewType.eCA_Gross_Broker, eReportViewType.eCA_Benchmark, eReportViewType.eCA_SCRIPWISE_BROKERAGE_FO _
                        , eReportViewType.eCM_COL_AG, eReportViewType.eBR_ADV_EXTENDED_AG, eReportViewType.eBR_ADV_EXTENDED, eReportViewType.eCA_ALL_CLISUBBWISETRADING, eReportViewType.eCA_ALL_PERFORMANCE_ESC, eReportViewType.eCA_STTWISE, eReportViewType.eCA_STTWISE_PER_ACC, eReportViewType.ePnL_ADV_Summary _
                        , eReportViewType.eBR_ADV_ORDERWISE_AG
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_PosnP_SD
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eOpenPosition
                    ' Open position rows carry the account under "AccountCode", which stands in
                    ' for the client code here.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("AccountCode")).Trim
                Case eReportViewType.eCA_MISALIGNEDTRADES
                    ' Misaligned trade rows use the shorter column name "AccCode".
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("AccCode")).Trim
                Case eReportViewType.eCA_Brok_Brkloss, eReportViewType.eCA_BROKERAGE
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_FAHARLIST, eReportViewType.eCA_DAYWISEAVG, eReportViewType.eCA_AVG_RATE_ANALYSIS, eReportViewType.eCA_AVGRATE_NORMALIZED

                    ' These views read the code already typed in this form's own text box,
                    ' ignoring the clicked row. The value is trimmed later, when it is copied into
                    ' the child window.
                    strClientCode = xtbClientCode.Text

                Case Else
                    ' Report views not listed here do nothing, so the menu item is inert for them.
                    Exit Sub
            End Select

            ' A hidden window counts the same as a missing one: a new form is created and the
            ' reference to the hidden one is replaced. Only a visible window is reused.
            If (ofrmClientpositionIntraCash Is Nothing OrElse ofrmClientpositionIntraCash.IsDisposed) OrElse ofrmClientpositionIntraCash.Visible = False Then

                ' Creation goes ahead only when the trimmed code is non-empty. A blank code, for
                ' example from the text box path, therefore opens nothing.
                If ((MouseRow <> -1) Or MouseRow <> 0) And strClientCode.Trim <> "" Then
                    ofrmClientpositionIntraCash = New frmClientRealTime
                    ' The new window is made an MDI child of the main window held in g_objMDIMain.
                    ofrmClientpositionIntraCash.MdiParent = g_objMDIMain
                    ' ReportView and Title are set before Show, so the window carries its view
                    ' type and caption from the moment it appears.
                    ofrmClientpositionIntraCash.ReportView = eReportViewType.eCA_BRWISE
                    ' The matching main menu entry is disabled once this window is created from
                    ' here.
                    g_objMDIMain.mnuCLPosition_IntCash.Enabled = False

                    ofrmClientpositionIntraCash.Title = "Intraday Cash"

                    ' The child's own xtbClientCode is what its retrieval reads. This is the same
                    ' box that the text box path above reads on this form.
                    ofrmClientpositionIntraCash.xtbClientCode.Text = strClientCode.Trim()

                    ofrmClientpositionIntraCash.Show()
                    ofrmClientpositionIntraCash.BringToFront()
                    ' Retrieval is triggered by calling the button handler directly, passing this
                    ' menu click's sender and arguments, after Show so the form is already loaded.
                    ofrmClientpositionIntraCash.btnRetrive_Click(sender, e)

                End If
            Else
                ' On reuse, the visible window's client code is overwritten and the data is
                ' retrieved again. No blank-code check is made on this path, unlike the creation
                ' path.
                ofrmClientpositionIntraCash.xtbClientCode.Text = strClientCode.Trim()
                ofrmClientpositionIntraCash.Show()
                ofrmClientpositionIntraCash.BringToFront()
                ofrmClientpositionIntraCash.btnRetrive_Click(sender, e)
            End If
        Catch ex As Exception
            ' The current method's reflection info is passed so the log entry names this handler.
            Dim thismethod = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, thismethod)
        End Try
    End Sub


    ''' <summary>
    ''' Works like the intraday cash handler but opens a segment-wise window (eCA_BRWISE_SEGWISE)
    ''' kept in ofrmClientpositionIntraCashSegWise. It accepts fewer report views: eCA_PosnP_CliWC,
    ''' GBC, ND, NBS, GB_SETTNO and eCA_PosnP_LS fall to Case Else here and do nothing.
    ''' </summary>
    Private Sub cmnuCPosnCashSegWise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCPosnCashSegWise.Click
        Try

            Dim strClientCode As String = Nothing

            If validselect() = False Then Exit Sub


            ' Same mapping from report layout to code column as in the intraday cash handler,
            ' minus the six views noted above. A change to one handler's list usually needs the
            ' same change in the other.
            Select Case ReportView
                Case eReportViewType.eCA_PosnP_DBF, eReportViewType.eCA_PosnP_GBCT, eReportViewType.eCA_PosnP_GBW, eReportViewType.eCA_PosnP_GRV, _
                     eReportViewType.eCA_PosnP_NWV, eReportViewType.eCA_PosnP_WV, eReportViewType.eCA_PosnP_NWV_SEGWISE, _
                     eReportViewType.eCA_PosnP_AVGRATE, eReportViewType.eCA_PosnP_GBEXPIRY, eReportViewType.eCA_PosnP_GB_INDEXWISE, _
                    eReportViewType.eCA_UPLWISE, eReportViewType.eCA_DPWISE, eReportViewType.eCA_PosnP_NRV, eReportViewType.eCL_PDDETAIL, eReportViewType.eCA_PosnP_NV, _
                    eReportViewType.eCA_BROKNORMALIZED, _
                    eReportViewType.eCA_PosnP_SD_INR, eReportViewType.eCA_PosnP_SD_COM, eReportViewType.eCA_PosnP_SD_BLN, eReportViewType.eCA_PosnP_SD_CHN _
                    , eReportViewType.eCA_PosnP_MCXSD, eReportViewType.eCA_PosnP_NCDEXSD, _
                      eReportViewType.eRISK_LIMIT_MGMT_COPYTO

                    ' A DBNull cell makes CStr throw, and the Catch logs it, so nothing is opened.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_PosnP_NS
                    ' "Client Code" with a space, as in the other handler.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("Client Code")).Trim

                Case eReportViewType.eCA_PosnP_AJV
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_SCRIPWISE_BROKERAGE_CM, eReportViewType.eCA_AVG_BROK, eReportViewType.eCA_INCOME_ANALYSIS, eReportViewType.eCM_CLIENT_PNL_EXPORT, eReportViewType.eBR_ADV_AVGRATE_EXPORT
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_PosnP_NWVBEY, eReportViewType.eCA_PosnP_NBE

                    ' Takes the scrip name from these views, so the segment-wise window gets a
                    ' scrip name in its client code box.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("Scrip Name")).Trim

                Case eReportViewType.eCA_PosnP_ND_CLIWISE, _
                 eReportViewType.eCA_PosnP_ND_CLIWISE_DATEWISE, _
                 eReportViewType.eCA_PosnP_GBC_CLIWISE, _
                 eReportViewType.eCA_PosnP_GBC_CLIWISE_DATEWISE, _
                eReportViewType.ePnL_CL_CLIENTLEDGER, _
            eReportViewType.eCA_STOCK_WISE, _
                eReportViewType.eCA_STOCK_WISE_AB, _
                eReportViewType.eCA_CLIWISE, _
                eReportViewType.eCA_PosnP_GBWP, _
                eReportViewType.eCA_STOCK_WISE_CM

                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_GMO_MTMSUMMARY, _
                    eReportViewType.eCA_PosnP, _
                    eReportViewType.eCA_RSC, _
                    eReportViewType.eCA_CLIENT_CONFIRMATION, _
                     eReportViewType.eCA_PosnP_ST

                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim
                Case eReportViewType.eCA_PosnP_SDINR, eReportViewType.eCA_PosnP_SDCom, eReportViewType.eCA_PosnP_SDBln, eReportViewType.eCA_PosnP_SDChn, _
                    eReportViewType.eMK_HOLIDAY_BUY_SELL_TRADE, _
                    eReportViewType.eMK_MARKTSUM_TRADE, _
                    eReportViewType.eCM_INFO_BuySell, _
                    eReportViewType.eCA_PosnP_GBS, eReportViewType.eSCRIPT_NWV_CLISCRIPDATEWISE, eReportViewType.eCA_SCRIPWISE_CL_SCRIPWISE, _
                    eReportViewType.eCA_RSC_EA
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim
                Case eReportViewType.eCA_BILL, eReportViewType.eCA_BILLREGISTER, eReportViewType.eCA_MCX_BILL, _
                    eReportViewType.eCA_INR_BILL, eReportViewType.eCA_COM_BILL, eReportViewType.eCA_BLN_BILL, eReportViewType.eCA_CHN_BILL, eReportViewType.eCA_BILL_SAVE_FORMAT
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCL_CLIENT_MAP_SUMRY
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("Client Code")).Trim

                Case eReportViewType.eDLY_BILL_PRINT
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eGT_GARVCHK
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim


                Case eReportViewType.eCA_PERF_OF_CL_WTH_SB _
                        , eReportViewType.eCA_Gross_Broker, eReportViewType.eCA_Benchmark, eReportViewType.eCA_SCRIPWISE_BROKERAGE_FO _
                        , eReportViewType.eCM_COL_AG, eReportViewType.eBR_ADV_EXTENDED_AG, eReportViewType.eBR_ADV_EXTENDED, eReportViewType.eCA_ALL_CLISUBBWISETRADING, eReportViewType.eCA_ALL_PERFORMANCE_ESC, eReportViewType.eCA_STTWISE, eReportViewType.eCA_STTWISE_PER_ACC, eReportViewType.ePnL_ADV_Summary _
                        , eReportViewType.eBR_ADV_ORDERWISE_AG
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_PosnP_SD

                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eOpenPosition
                    ' Account code column for open position rows.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("AccountCode")).Trim
                Case eReportViewType.eCA_MISALIGNEDTRADES
                    ' "AccCode" column for misaligned trade rows.
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("AccCode")).Trim
                Case eReportViewType.eCA_Brok_Brkloss, eReportViewType.eCA_BROKERAGE
                    strClientCode = CStr(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode")).Trim

                Case eReportViewType.eCA_FAHARLIST, eReportViewType.eCA_DAYWISEAVG, eReportViewType.eCA_AVG_RATE_ANALYSIS, eReportViewType.eCA_AVGRATE_NORMALIZED
                    ' Taken from this form's text box, untrimmed until it is copied into the
                    ' child.
                    strClientCode = xtbClientCode.Text

                Case Else
                    ' Unlisted report views leave without any effect.
                    Exit Sub
            End Select
            ' Only a visible existing window is reused. A missing, disposed or hidden one leads to
            ' a new form, and the field is repointed to it.
            If (ofrmClientpositionIntraCashSegWise Is Nothing OrElse ofrmClientpositionIntraCashSegWise.IsDisposed) OrElse ofrmClientpositionIntraCashSegWise.Visible = False Then

                ' A new window is created only for a non-empty trimmed code.
                If ((MouseRow <> -1) Or MouseRow <> 0) And strClientCode.Trim <> "" Then
                    ofrmClientpositionIntraCashSegWise = New frmClientRealTime
                    ofrmClientpositionIntraCashSegWise.MdiParent = g_objMDIMain
                    ' Set before Show so the segment-wise view type is in place when the form
                    ' appears.
                    ofrmClientpositionIntraCashSegWise.ReportView = eReportViewType.eCA_BRWISE_SEGWISE
                    ' Disables the main menu's segment-wise entry once this window is created.
                    g_objMDIMain.mnuCLPosition_IntCashSegWise.Enabled = False

                    ofrmClientpositionIntraCashSegWise.Title = "Intraday Cash Segment Wise"

                    ' The child's retrieval works from this text box value.
                    ofrmClientpositionIntraCashSegWise.xtbClientCode.Text = strClientCode.Trim()

                    ofrmClientpositionIntraCashSegWise.Show()
                    ofrmClientpositionIntraCashSegWise.BringToFront()
                    ' Runs the child's retrieval through its button handler once it is shown.
                    ofrmClientpositionIntraCashSegWise.btnRetrive_Click(sender, e)

                End If
            Else
                ' A visible window is reused: its code is replaced and retrieval is rerun without
                ' a blank-code check.
                ofrmClientpositionIntraCashSegWise.xtbClientCode.Text = strClientCode.Trim()
                ofrmClientpositionIntraCashSegWise.Show()
                ofrmClientpositionIntraCashSegWise.BringToFront()
                ofrmClientpositionIntraCashSegWise.btnRetrive_Click(sender, e)
            End If

        Catch ex As Exception
            ' Logs the exception together with this handler's method info.
            Dim thismethod = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, thismethod)
        End Try
    End Sub

End Class

End Namespace
