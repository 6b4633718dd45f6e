' Opens a client position window for the row the user picked in the summary grid, through two
' context-menu handlers that follow the same pattern. Each handler first checks the selection with
' validselect. It then uses m_ReportView to choose which column of row m_iCurrRow holds the code,
' and it exits without a message for any view it does not list. The code is then sent to the
' handler's already open window, which is refreshed, or a new frmClientRealTime is created as an
' MDI child of g_objMDIMain. The two handlers differ only in their view lists, the form field they
' keep, the ReportView and title they give the window, and the main menu item they disable.
Option Strict On
Imports System.Data.SqlTypes
Imports C1.Win.C1FlexGrid
Imports UTIL

Namespace xHawkEyeClient
Partial Public Class frmSummary
    Inherits System.Windows.Forms.Form




#Region "   Pop-up menu Event Procedures"

    ''' <summary>
    ''' Handles the FNO client position menu item. The window it creates is kept in
    ''' ofrmClientpositionFNO, so a later click can send a new code to that same window instead of
    ''' opening another copy.
    ''' </summary>
    Private Sub cmnuCLPosnFNO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCLPosnFNO.Click
        Try
            ' Stays Nothing unless a Case below assigns it. Case Else leaves the method, so every
            ' path that reaches the code after End Select has a value here.
            Dim strSelectedClientcode As String = Nothing

            ' When validselect returns False the handler ends before any grid cell is read, so
            ' m_iCurrRow is never used on that path.
            If validselect() = False Then Exit Sub

            ' The view on screen decides the column name, because the result sets label the code
            ' column differently. Most use ClientCode, some use Client Code, AccountCode or
            ' AccCode, the two scripwise views use Scrip Name, and FNOClientBrokWiseDetails reads
            ' EntityID from a different grid. Several groups below read the same ClientCode column
            ' but are kept apart, so one view's column can be changed by editing only its own
            ' group.
            Select Case m_ReportView
                ' Views FamRepClPosnCash, FamRepIntraClPosnCash, ClWiseCashPL, NakedShortCash,
                ' TradesDifference, IlliquidScripsTrades, BanScripsTrades, BanScripsummary,
                ' GlobeExchDebitChkReport and FNO_PNL_SCRIP_TRDR_WISE are handled only by
                ' cmnuCLIntCombined_Click, so from this menu item they fall to Case Else.
                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_ClientSummary, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_ClientDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepClPosnWithBOD, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepClPosnFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepIntraClPosnFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepIntraClPosnCombined, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllPosn, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllPosnUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCashUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllFno, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllFnoQty, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllFnoQtyUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntra, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraCashUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraNse, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraNseUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraBse, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraBseUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraFNOUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCLIntraQtyCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCLIntraQtyCashUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllClIntraQtyFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllClIntraQtyFNOUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCashQty, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.ClWiseFNOPL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.ClWiseCFPL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.NakedShortFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.RaldavelOptionFNOM2M, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AlvomexCombinedM2MReport
                    ' The cell comes back as an Object, so Option Strict On requires the explicit
                    ' CStr, and Trim removes padding. A cell holding " A100 " gives "A100". If the
                    ' cell holds Nothing, CStr returns Nothing and Trim throws, so the Catch at
                    ' the end logs the error and no window opens.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim  ' Column Name Passed From Stored Procedure here ClientCode  is commmon so can be used in all Case No Need to change it 
                Case xHawkEyeStructures.mdlStructures.eReportViewType.EQ_CLRS_TrdWise
                    ' This view's column name contains a space, "Client Code", unlike the
                    ' ClientCode used by the group above.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("Client Code")).Trim
                Case xHawkEyeStructures.mdlStructures.eReportViewType.EQ_CLRS_CSCTnrWise, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUT_TURNOVER_TRDRWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_TURNOVER_CLSWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.CM_TURNOVER_TRD_WISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.CMPosition_TrdwiseDetails
                    ' Turnover and trader-wise position views read the same ClientCode column as
                    ' the first group.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
                Case xHawkEyeStructures.mdlStructures.eReportViewType.FO_PremiumList_TrdWise, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_PremiumList_TrdWise, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.CL_Realized_Total
                    ' The premium list and realized total views also read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.CM_CLRS_ScripwiseDetail, _
                xHawkEyeStructures.mdlStructures.eReportViewType.CM_CLRS_ScripwiseTotal
                    ' For these two views the value taken is the scrip name, and it is written
                    ' into the target window's client code box below exactly as a client code
                    ' would be.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("Scrip Name")).Trim  ' Column Name Passed From Stored Procedure here Scrip Name is commmon so can be used in all Case No Need to change it 
                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_Series_ClientSummary, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_Series_ClientDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_CURRENCY_ClientDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_CURRENCY_Underlying_ClientDetail
                    ' Series and currency client views read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ClientWise_Details, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ClientWise_Summary, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ModelWise_Summary_Underlying, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ModelWise_Summary, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUTURE_TURNOVER_TRDRWISE_CLIENTDTL
                    ' The PMS views and the future turnover client detail view read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.BR_FUTUREPOS_SERIESWISE_SUMMARY_TRDRWISE, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.BR_FUTUREPOS_SERIESWISE_DETAIL_TRDRWISE, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.BR_EQPOS_TRDRWISE, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.CL_PortfolioTurnOver_CTCL_Select, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_MARGIN_UTILISATION_TRADERWISE, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.FUTURES_POSITION_CLOSER_045135_TRDRWISE, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_EXPOSURE_GREEKS_TRADERWISE, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_EXPOSURE_GREEKS_CLIENTWISE, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.FO_CM_Turnover_TrdrWise_CLIENTDETAILS
                    ' Trader-wise position, margin and greeks views read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_DAILY_MIS_TRADER_WISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.BR_CM_BROKERAGE_WISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_EXCO_WiseOpen_Contractwise_DETAIL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_EXCO_WiseOpen_CONTRACTWISE_SUMMARY, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUTURESPOSITIONCLOSERBSE12, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUTURESPOSITIONCLOSERNSE05, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUTURE_POS_CLOSER_TRADING_SELECT, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.NOT_YET_LOGGED_IN_DD_MM
                    ' Daily MIS, brokerage, exercise-wise open contract and position closer views
                    ' read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.CL_SHARE_PERCENTAGE
                    ' Like EQ_CLRS_TrdWise, this view spells the column with a space, "Client
                    ' Code".
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_MARGIN_UTILISATION
                    ' The non-trader-wise margin utilisation view has its own group, but it reads
                    ' the same ClientCode column.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_CMBSE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_NCDEX, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_MCX, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_NSEFO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.Ledger_Balance_1, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.NEW_CLICODE_UPDATIONS, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FO_I_Totals_FFMC_Begin_HHMM_USER, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.DiffMTMRep, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.ClrSuspectedSecuritiesPosition, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.MarginReport, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.MarginShortfall, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.Margin_FOSegment_Summary_ExcpMWL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.SUBACCOUNT_COLLATERAL_ANALYSIS, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_LIMITS_MARGIN_UTILISED_CLIENTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NCDEX_CONTRACTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NCDEX_UNDERLYINGWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NSE_CONTRACTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NSE_UNDERLYINGWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_MCX_CONTRACTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_MCX_UNDERLYINGWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FDMSCLIENT_WISE

                    ' UCC status, ledger, margin and FLM views all take the code from ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_Expired_CL_Validation_Futures
                    ' The futures expired-client validation view reads ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.KYCClientMasterBreak, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.DataAvblForFutOptMtm
                    ' These two views carry the code in a column named AccountCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("AccountCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.DataNotAvblForFutOptMtm
                    ' This view names its column AccCode, so it cannot share a group with
                    ' DataAvblForFutOptMtm even though the two views look related.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("AccCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_Expired_CL_Validation_Options, _
                    xHawkEyeStructures.mdlStructures.eReportViewType.Cl_Master_AB_STATUS

                    ' The options expired-client validation and AB status views read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNOClientBrokWiseDetails
                    ' Only this view reads from cfgBrSummaryDetails instead of CfgReport. The same
                    ' m_iCurrRow index is applied to that grid, so the index has to point at a row
                    ' of cfgBrSummaryDetails when this view is shown.
                    strSelectedClientcode = CStr(cfgBrSummaryDetails.Rows(m_iCurrRow)("EntityID")).Trim


                Case Else
                    ' Unlisted views open nothing and show no message. Any view added to the
                    ' report set needs a Case here before this menu item works for it.
                    Exit Sub
            End Select

            ' The checks are nested so that IsDisposed and Visible are read only after the field
            ' is known to hold a form. A window that was closed (disposed) or hidden falls
            ' through, and a new instance then replaces it in the field.
            If Not ofrmClientpositionFNO Is Nothing Then
                If Not ofrmClientpositionFNO.IsDisposed Then
                    If ofrmClientpositionFNO.Visible Then
                        ' The code goes into the text box before PerformRetriveData is called, the
                        ' same order the new-window path uses below.
                        ofrmClientpositionFNO.xtbClientCode.Text = strSelectedClientcode.Trim
                        ofrmClientpositionFNO.Show()
                        ' BringToFront raises the reused window above the other MDI children, so
                        ' the refreshed data is in view.
                        ofrmClientpositionFNO.BringToFront()
                        ofrmClientpositionFNO.PerformRetriveData()
                        ' Leaving here keeps the code below from creating a second FNO window for
                        ' the same click.
                        Exit Sub
                    End If
                End If
            End If


            ' A blank code, for example a cell holding only spaces, trims to "" and opens no new
            ' window.
            If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strSelectedClientcode.Trim <> "" Then
                ' Both handlers use the same frmClientRealTime class. The ReportView assigned next
                ' is what makes this an FNO position window and not the combined one.
                ofrmClientpositionFNO = New frmClientRealTime
                ' MdiParent is set before Show, so the window opens as a child inside the main MDI
                ' window rather than as a separate top-level form.
                ofrmClientpositionFNO.MdiParent = g_objMDIMain
                ofrmClientpositionFNO.ReportView = xHawkEyeStructures.mdlStructures.eReportViewType.Clientposition_FNO
                ' The main window's FNO position menu item is disabled when this handler creates
                ' the window. Neither handler here turns it back on.
                g_objMDIMain.mnuCLPosition_FNO.Enabled = False
                ofrmClientpositionFNO.Title = "Client Position (FNO)"
                ' The code is placed in the text box before Show and PerformRetriveData, so the
                ' window already holds it when its first retrieval runs.
                ofrmClientpositionFNO.xtbClientCode.Text = strSelectedClientcode.Trim
                ofrmClientpositionFNO.Show()
                ofrmClientpositionFNO.BringToFront()
                ' Retrieval runs last, after the view type, title and client code are all set on
                ' the window.
                ofrmClientpositionFNO.PerformRetriveData()

            End If

        Catch ex As Exception
            ' GetCurrentMethod returns this handler's own MethodBase, which is passed with the
            ' exception to ErrorLog_Common so the log shows where the error came from. The
            ' exception is not rethrown, so a failed click simply ends.
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try

    End Sub
    
    ''' <summary>
    ''' Handles the Intraday Combined (Cash+FNO) menu item. It follows cmnuCLPosnFNO_Click step for
    ''' step, but it keeps its window in ofrmClientpositionIntraCombined and tags it
    ''' ClientPosition_Intra_Combined. Because the two handlers use separate fields, an FNO window
    ''' and a combined window can be open at the same time.
    ''' </summary>
    Private Sub cmnuCLIntCombined_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuCLIntCombined.Click
        Try
            ' Assigned only by the Case groups below; Case Else leaves the method before this
            ' value is read.
            Dim strSelectedClientcode As String = Nothing

            ' A False result from validselect stops the handler before any row is read.
            If validselect() = False Then Exit Sub

            Select Case m_ReportView
                ' This list is not the same as the one in cmnuCLPosnFNO_Click. It adds
                ' FamRepClPosnCash, FamRepIntraClPosnCash, ClWiseCashPL and NakedShortCash.
                ' CL_Realized_Total is handled only by the FNO handler, so from this menu
                ' item that view falls to Case Else. A view added to one handler has to be added
                ' to the other separately if both menu items should work for it.
                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_ClientSummary, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_ClientDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepClPosnWithBOD, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepClPosnCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepClPosnFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepIntraClPosnCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepIntraClPosnFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FamRepIntraClPosnCombined, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllPosn, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllPosnUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCashUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllFno, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllFnoQty, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllFnoQtyUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntra, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraCashUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraNse, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraNseUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraBse, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraBseUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllIntraFNOUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCLIntraQtyCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCLIntraQtyCashUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllClIntraQtyFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllClIntraQtyFNOUni, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AllCashQty, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.ClWiseCashPL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.ClWiseFNOPL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.ClWiseCFPL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.NakedShortCash, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.NakedShortFNO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.RaldavelOptionFNOM2M, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.AlvomexCombinedM2MReport
                    ' As in the FNO handler, the Object cell is converted with CStr and trimmed. A
                    ' Nothing cell makes Trim throw, and the Catch below logs the error.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.EQ_CLRS_CSCTnrWise, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUT_TURNOVER_TRDRWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_TURNOVER_CLSWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.CM_TURNOVER_TRD_WISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.CMPosition_TrdwiseDetails
                    ' Turnover and trader-wise position views read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.EQ_CLRS_TrdWise
                    ' The column name contains a space for this view, the same as in the FNO
                    ' handler.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FO_PremiumList_TrdWise, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_PremiumList_TrdWise

                    ' Only the two premium list views are in this group, unlike the FNO handler's
                    ' matching group.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.CM_CLRS_ScripwiseDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.CM_CLRS_ScripwiseTotal


                    ' The scrip name, not a client code, ends up in the combined window's client
                    ' code box for these views.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("Scrip Name")).Trim  ' Column Name Is Common and Replaced the S.P

                ' TradesDifference, IlliquidScripsTrades, BanScripsTrades and GlobeExchDebitChkReport
                ' appear only in this handler's list.
                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_Series_ClientSummary, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_Series_ClientDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_CURRENCY_ClientDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_CURRENCY_Underlying_ClientDetail, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.TradesDifference, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.IlliquidScripsTrades, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.BanScripsTrades, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.GlobeExchDebitChkReport
                    ' Series, currency and trade-check views read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ClientWise_Summary, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ClientWise_Details, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ModelWise_Summary, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.PMS_ModelWise_Summary_Underlying, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.FUTURE_TURNOVER_TRDRWISE_CLIENTDTL
                    ' The PMS views and the future turnover client detail view read ClientCode.
                    ' The order inside the group differs from the FNO handler, but the members are
                    ' the same.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.BR_FUTUREPOS_SERIESWISE_SUMMARY_TRDRWISE, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.BR_FUTUREPOS_SERIESWISE_DETAIL_TRDRWISE, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.BR_EQPOS_TRDRWISE, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CL_PortfolioTurnOver_CTCL_Select, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_MARGIN_UTILISATION_TRADERWISE, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.FUTURES_POSITION_CLOSER_045135_TRDRWISE, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_EXPOSURE_GREEKS_TRADERWISE, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_EXPOSURE_GREEKS_CLIENTWISE, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.FO_CM_Turnover_TrdrWise_CLIENTDETAILS, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.FNO_PNL_SCRIP_TRDR_WISE

                    ' The trader-wise group matches the FNO handler's group plus
                    ' FNO_PNL_SCRIP_TRDR_WISE, and all of its views read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim  ' Column Name Is Common and Replaced the S.P

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_DAILY_MIS_TRADER_WISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.BR_CM_BROKERAGE_WISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_EXCO_WiseOpen_Contractwise_DETAIL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_EXCO_WiseOpen_CONTRACTWISE_SUMMARY, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUTURESPOSITIONCLOSERBSE12, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUTURESPOSITIONCLOSERNSE05, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FUTURE_POS_CLOSER_TRADING_SELECT, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.NOT_YET_LOGGED_IN_DD_MM
                    ' Daily MIS, brokerage, open contract and position closer views read
                    ' ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.CL_SHARE_PERCENTAGE
                    ' The column name for this view contains a space, "Client Code".
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("Client Code")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_MARGIN_UTILISATION
                    ' The margin utilisation view reads ClientCode in its own group.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_Expired_CL_Validation_Futures
                    ' The futures expired-client validation view reads ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_CMBSE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_NCDEX, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_MCX, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_UCC_STATUS_NSEFO, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.Ledger_Balance_1, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.NEW_CLICODE_UPDATIONS, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FO_I_Totals_FFMC_Begin_HHMM_USER, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.DiffMTMRep, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.ClrSuspectedSecuritiesPosition, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.MarginReport, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.MarginShortfall, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.Margin_FOSegment_Summary_ExcpMWL, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.SUBACCOUNT_COLLATERAL_ANALYSIS, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FNO_CLRS_LIMITS_MARGIN_UTILISED_CLIENTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NCDEX_CONTRACTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NCDEX_UNDERLYINGWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NSE_CONTRACTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_NSE_UNDERLYINGWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_MCX_CONTRACTWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FLM_MCX_UNDERLYINGWISE, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.FDMSCLIENT_WISE
                    ' UCC status, ledger, margin and FLM views take the code from ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.KYCClientMasterBreak, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.DataAvblForFutOptMtm
                    ' These views carry the code in AccountCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("AccountCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.BanScripsummary
                    ' BanScripsummary reads the ClientCode column like most other views here.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim
           
                Case xHawkEyeStructures.mdlStructures.eReportViewType.DataNotAvblForFutOptMtm
                    ' This view's column is AccCode, not AccountCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("AccCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FO_CLRS_Expired_CL_Validation_Options, _
                     xHawkEyeStructures.mdlStructures.eReportViewType.Cl_Master_AB_STATUS
                    ' The options validation and AB status views read ClientCode.
                    strSelectedClientcode = CStr(CfgReport.Rows(m_iCurrRow)("ClientCode")).Trim

                Case xHawkEyeStructures.mdlStructures.eReportViewType.FNOClientBrokWiseDetails
                    ' This view reads from cfgBrSummaryDetails, using the same row index that the
                    ' other views apply to CfgReport.
                    strSelectedClientcode = CStr(cfgBrSummaryDetails.Rows(m_iCurrRow)("EntityID")).Trim


                Case Else
                    ' Views not listed leave the method without opening a window or showing a
                    ' message.
                    Exit Sub

            End Select

            ' The combined window is reused only while it exists, is not disposed and is visible.
            ' Otherwise the code below replaces it with a new instance.
            If Not ofrmClientpositionIntraCombined Is Nothing Then
                If Not ofrmClientpositionIntraCombined.IsDisposed Then
                    If ofrmClientpositionIntraCombined.Visible Then
                        ' Setting the text before PerformRetriveData lets the reused window
                        ' retrieve data for the newly chosen code.
                        ofrmClientpositionIntraCombined.xtbClientCode.Text = strSelectedClientcode.Trim
                        ofrmClientpositionIntraCombined.Show()
                        ofrmClientpositionIntraCombined.BringToFront()
                        ofrmClientpositionIntraCombined.PerformRetriveData()
                        ' Exiting here stops a second combined window from being created on the
                        ' same click.
                        Exit Sub
                    End If
                End If
            End If
            ' A code that trims to "" opens no new combined window.
            If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And strSelectedClientcode.Trim <> "" Then
                ' This is the same form class as the FNO window. ReportView and Title are what set
                ' the two apart.
                ofrmClientpositionIntraCombined = New frmClientRealTime
                ofrmClientpositionIntraCombined.MdiParent = g_objMDIMain
                ' ClientPosition_Intra_Combined is assigned before PerformRetriveData, so
                ' retrieval runs with the view type already set.
                ofrmClientpositionIntraCombined.ReportView = xHawkEyeStructures.mdlStructures.eReportViewType.ClientPosition_Intra_Combined
                ' The main window's combined position menu item is disabled when this window is
                ' created. Neither handler here re-enables it.
                g_objMDIMain.mnuCLPosition_IntCombined.Enabled = False
                ofrmClientpositionIntraCombined.Title = "Intraday Combined (Cash+FNO)"
                ofrmClientpositionIntraCombined.xtbClientCode.Text = strSelectedClientcode.Trim
                ofrmClientpositionIntraCombined.Show()
                ofrmClientpositionIntraCombined.BringToFront()
                ' As in the FNO path, retrieval is the last step, after the window's properties
                ' and client code are in place.
                ofrmClientpositionIntraCombined.PerformRetriveData()
            End If

        Catch ex As Exception
            ' The handler's own MethodBase is logged with the exception, and the exception is not
            ' rethrown, so the click ends without opening a window.
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

#End Region

End Class
End Namespace
