' Context-menu handlers on the real-time client grid open a drill-down client-position window for
' the client in the clicked row. Each handler first calls validselect, then uses the current
' ReportView to pick where the code comes from: a grid column in row MouseRow or, for the summary
' views, the form's own client-code text box. Views not listed end the handler without doing
' anything. The code then goes into one cached window held in a form field. That window is
' created, attached to the MDI main form and given its own report view when it is missing,
' disposed or hidden, and reused otherwise; in both cases it is shown, brought forward and its
' retrieve handler runs for the new code, with any exception passed to ErrorLog_Common.
Imports DevExpress.XtraGrid
Imports C1.Win.C1FlexGrid


Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.Base
Imports UTIL
Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens or refreshes the "Client Position with BOD" window, which is another instance of this
    ''' same form class, for the client in the clicked row of the current report.
    ''' </summary>
    Private Sub cmnuCLPosnWithBOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnWithBOD.Click
        ' Any failure inside is caught and logged, so a bad cell or a failed retrieve leaves the
        ' user with no window rather than an unhandled error.
        Try
            ' Starts as Nothing, but every Case either assigns it or exits, so it is set before
            ' the Trim calls further down.
            Dim strclientcode As String = Nothing
            ''Validation To Check The ClientCode
            If validselect() Then
                ' The column that holds the code depends on the grid layout of each report view.
                ' For example, CmpTurnoverReport and CmpEXSEGMlgGSM use "Client Code" with a
                ' space, CmpCashReportMCD uses "AccountCode" and CmpSXEOPayInW_AllClients uses
                ' "AccCode"; most other views use "ClientCode".
                Select Case ReportView
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.XDESTSCompositeView, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.XTSCompositeView, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.XCTSCompositeView, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.XCSCompositeView, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.XCDESCompositeView, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.XMARGINCompositeView, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientPositionReport, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpDPDetails, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientRPLUnAllocated, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientwiseDebitCredit, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientCRDREntries, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientScripHolding, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientScripHoldingCDSLNSDL, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpScripwiseDetails, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpScripwiseDetailswithClientsubtotal, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientTrialBalance, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpExchwiseSharesLying, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSTTReporting, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpScripBrokerage, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSchemeDPBranchDetails, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpContractnoSchemebasis, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSchemeEntriesForMultiClients, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSchemeEntriesForMultiClientsNarration, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSchemeEntriesForMultiClientsNewDesign, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpDateWiseScripDetailFlatFileForMatchVer1_5, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpEntriesRequiredForFile42, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpDPDetailsAsOnDate, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientWiseBankDetails, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientWiseEmailDetails, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpCustomerBSDa, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpCustomerBSDaIsinwise, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientLedgerStatement
                        ' CType to String fails with an InvalidCastException when the cell holds
                        ' DBNull, so an empty cell ends in the Catch block and no window opens.
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpTurnoverReport
                        ' This view names its column "Client Code" with a space, so reading
                        ' "ClientCode" here would fail.
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("Client Code"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.XtremesVolumeWise, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientCashAccrual, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpAnalysisReport
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.XtremesCashAccrual, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBannedScripExposure, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBannedScripReport, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientGSM, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientGSMSum, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientWiseNetPOsition
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpScripwiseClientPosition, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpD2DPDetails
                        ' For these scrip-oriented views the "Scrip Name" cell is read, so the
                        ' drill-down window receives a scrip name in its client-code box.
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("Scrip Name"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpMCXSXEDPlng, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSECDSPlng, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpNSECDSPLng, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSENSECDSPLng, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.XSTT, _
                       xHawkEyeStructures.mdlStructures.eReportViewType.CmpDateWiseScripDetailFlatFileForMatch, _
                       xHawkEyeStructures.mdlStructures.eReportViewType.CmpDateWiseScripDetailFlatFileForMatchNSDL, _
                       xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSESegmentPlng, _
                       xHawkEyeStructures.mdlStructures.eReportViewType.CmpNSESegmentPlng, _
                       xHawkEyeStructures.mdlStructures.eReportViewType.CmpMCSegmentPlng

                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.Cmp1WS, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.Cmp2WS, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.Cmp3WS, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpPOA, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpPOAUpload
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpD1Dp1DpRemTdp, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpD1POA, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpD2POA, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpD3POA, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpI1Poa, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpN1Poa, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpDpPoa, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpD1DPPOA, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpD2DPPOA, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpD3DPPOA, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpN1DPPOA
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpGSMSTagging, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpGSMSMailStatusReport, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpGSMSMailSettings, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpGSMSMailUpdateSetup, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpAllSchemesLetterPaperPrinting, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSummaryReportwithCurrentDate, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpDPDetailsWithPIN, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpExchangeTypewiseTotal
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpEXSEGMlgGSM
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("Client Code"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpN2DPPOA
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientSummaryReport
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpScripBrokerageNarr, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSchemebasisSubtotal, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpSchemebasisSubtotalNarration, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpDPFormIssuance, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpDayTradingSummary, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpCompanyWiseDetailsforAllClients, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBranchwiseTotal, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpTrialBalwithBankDet, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpAddlnTrial, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBDATrial, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientTrialBalExchwise, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpCashReportforALLBSECMDP, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSECMDPINSURANCEMCLRPOST, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSECMDPINSURANCEActDtBseplng, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSECMDPINSURANCEActdtBsepaypln, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSECMDPINSURANCEActDtBsefator, _
                         xHawkEyeStructures.mdlStructures.eReportViewType.CmpBSECMDPINSURANCEActDtBseaccrule

                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpCashReportMCD

                        ' This view keys its rows by "AccountCode", and that value is passed on as
                        ' the client code.
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("AccountCode"), String).Trim
                        '''SXEOThersCash
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpSXEOThersCash
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpSXEOPayInW_AllClients
                        ' This view stores the code under "AccCode".
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("AccCode"), String).Trim

                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpCSGSM, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpMCSGSM

                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpSummaryConF_1, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpSummaryConF_2, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpSummaryConF_3, _
                        xHawkEyeStructures.mdlStructures.eReportViewType.CmpSummaryConF_4

                        ' These summary views take the code from this form's own text box, not
                        ' from the grid, so the clicked row does not choose the client. The
                        ' row-number check below still applies when a new window has to be
                        ' created.
                        strclientcode = Me.xtbClientCode.Text

                    Case Else
                        ' Any view not listed here makes the menu click a silent no-op.
                        Exit Sub
                End Select

                ' A fresh window is built only when the cached one is missing, disposed or hidden;
                ' a visible one is reused, so repeated clicks keep a single BOD window.
                If ofrmClientpositionWithBOD Is Nothing OrElse ofrmClientpositionWithBOD.IsDisposed OrElse Not ofrmClientpositionWithBOD.Visible Then
                    ' Uses non-short-circuit And, so every part is evaluated. A MouseRow of -1 or
                    ' 0, or a blank code, creates nothing. For example, MouseRow = 0 with code
                    ' "A1" does nothing, and MouseRow = 5 with "   " does nothing after Trim.
                    If (MouseRow <> -1 And MouseRow <> 0) And strclientcode.Trim <> "" Then
                        ' A new instance of this same form class is used, switched to a different
                        ' report view below.
                        ofrmClientpositionWithBOD = New frmClientRealTime
                        ' Attaching to g_objMDIMain makes the window a child of the main MDI form.
                        ofrmClientpositionWithBOD.MdiParent = g_objMDIMain
                        ' ReportView is set before Show and the retrieve call, so the new instance
                        ' loads as the BOD position view instead of the source grid view.
                        ofrmClientpositionWithBOD.ReportView = xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientpositionWithBOD
                        ' The matching main-menu entry is disabled only when a window is created
                        ' here; the reuse branch below leaves the menu as it is.
                        g_objMDIMain.mnuCLPosition_CLPosnWithBOD.Enabled = False
                        ofrmClientpositionWithBOD.Title = "Client Position with BOD"
                        ' The code must be in the text box before the retrieve call, because the
                        ' retrieve step runs after it for this window.
                        ofrmClientpositionWithBOD.xtbClientCode.Text = strclientcode.Trim
                        ofrmClientpositionWithBOD.Show()
                        ofrmClientpositionWithBOD.BringToFront()
                        ' The retrieve handler is invoked directly, passing along the menu item's
                        ' sender and event args, so the data loads without the user pressing the
                        ' button.
                        ofrmClientpositionWithBOD.btnRetrive_Click(sender, e)
                    End If
                Else

                    ' The reuse branch does not repeat the MouseRow or blank-code check. An
                    ' already open window is refreshed with whatever code was read, including an
                    ' empty one from the summary views' text box.
                    ofrmClientpositionWithBOD.xtbClientCode.Text = strclientcode.Trim
                    ofrmClientpositionWithBOD.Show()
                    ofrmClientpositionWithBOD.BringToFront()
                    ' Calling retrieve after changing the code makes the open window show the
                    ' newly selected client instead of the previous one.
                    ofrmClientpositionWithBOD.btnRetrive_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' The exception and the current method are handed to ErrorLog_Common and not rethrown.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    ''' <summary>
    ''' Opens or refreshes the "Client Position with BOD TM" window, another instance of this form
    ''' class. Only a grid in the CmpCLPosnBODTM view supports this, and it reads the "ClientCode"
    ''' column.
    ''' </summary>
    Private Sub cmnuCLPosnWithBODTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnWithBODTM.Click
        Try
            ' Set in the single Case below or left unused because the handler exits.
            Dim strclientcode As String = Nothing
            ''Validation To Check The ClientCode
            If validselect() Then
                ' Any other report view leaves the handler at once, so this menu item has no
                ' effect elsewhere.
                Select Case ReportView
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpCLPosnBODTM
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' Same create-or-reuse rule as the BOD handler, applied to its own cached field so
                ' both windows can be open at once.
                If ofrmClientpositionWithBODTM Is Nothing OrElse ofrmClientpositionWithBODTM.IsDisposed OrElse Not ofrmClientpositionWithBODTM.Visible Then
                    ' Rows -1 and 0 and a blank code block creation, again with every part of the
                    ' And evaluated.
                    If (MouseRow <> -1 And MouseRow <> 0) And strclientcode.Trim <> "" Then
                        ofrmClientpositionWithBODTM = New frmClientRealTime
                        ofrmClientpositionWithBODTM.MdiParent = g_objMDIMain
                        ' The new instance is switched to CmpClientpositionWithBODTM before it is
                        ' shown or retrieved.
                        ofrmClientpositionWithBODTM.ReportView = xHawkEyeStructures.mdlStructures.eReportViewType.CmpClientpositionWithBODTM
                        ' Only on creation is the "More Reports" entry for this window disabled in
                        ' the main menu.
                        g_objMDIMain.mnuMoreReports_CLPosnWithBODTM.Enabled = False
                        ofrmClientpositionWithBODTM.Title = "Client Position with BOD TM"
                        ofrmClientpositionWithBODTM.xtbClientCode.Text = strclientcode.Trim
                        ofrmClientpositionWithBODTM.Show()
                        ofrmClientpositionWithBODTM.BringToFront()
                        ' Loads the data straight after showing, using the code just placed in the
                        ' text box.
                        ofrmClientpositionWithBODTM.btnRetrive_Click(sender, e)
                    End If
                Else

                    ' The open window is updated without the row check and then retrieves for the
                    ' new code.
                    ofrmClientpositionWithBODTM.xtbClientCode.Text = strclientcode.Trim
                    ofrmClientpositionWithBODTM.Show()
                    ofrmClientpositionWithBODTM.BringToFront()
                    ofrmClientpositionWithBODTM.btnRetrive_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' Errors are logged the same way as in the other handlers.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens or refreshes the "Client Position BOD TM New" window, which uses the frmDevXReport
    ''' form class rather than this one. It is reachable from the CmpCLPosnBODTM and
    ''' CmpCLPosnBODTMFAC views, so a CmpCLPosnBODTM grid can open either this window or the one
    ''' above, depending on which menu item is used.
    ''' </summary>
    Private Sub cmnuCLPosnBODTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnBODTM.Click
        Try
            Dim strclientcode As String = Nothing
            ''Validation To Check The ClientCode
            If validselect() Then
                ' Both supported views read the same "ClientCode" column; other views exit.
                Select Case ReportView
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpCLPosnBODTM
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case xHawkEyeStructures.mdlStructures.eReportViewType.CmpCLPosnBODTMFAC
                        strclientcode = CType(c1fgClientRealTime.Rows(MouseRow).Item("ClientCode"), String).Trim
                    Case Else
                        Exit Sub
                End Select

                ' Keeps its own cached window, independent of the two fields above.
                If ofrmCLPosnBODTM Is Nothing OrElse ofrmCLPosnBODTM.IsDisposed OrElse Not ofrmCLPosnBODTM.Visible Then
                    ' Same guard as the other handlers: no creation for rows -1 or 0 or a blank
                    ' code.
                    If (MouseRow <> -1 And MouseRow <> 0) And strclientcode.Trim <> "" Then
                        ' The window is a frmDevXReport, so it needs the ReportView, Title,
                        ' xtbClientCode and btnRetrive_Click members used below.
                        ofrmCLPosnBODTM = New frmDevXReport
                        ofrmCLPosnBODTM.MdiParent = g_objMDIMain
                        ' The new window is set to CmpCLPosnBODTMNEW before Show, so it loads that
                        ' report.
                        ofrmCLPosnBODTM.ReportView = xHawkEyeStructures.mdlStructures.eReportViewType.CmpCLPosnBODTMNEW
                        ' Disables the main-menu "BOD TM" entry under the client position menu
                        ' when this window is first created.
                        g_objMDIMain.mnuCLPosition_BODTM.Enabled = False
                        ofrmCLPosnBODTM.Title = "Client Position BOD TM New"
                        ofrmCLPosnBODTM.xtbClientCode.Text = strclientcode.Trim
                        ofrmCLPosnBODTM.Show()
                        ofrmCLPosnBODTM.BringToFront()
                        ' Triggers the report load for the chosen client right after the window
                        ' appears.
                        ofrmCLPosnBODTM.btnRetrive_Click(sender, e)
                    End If
                Else

                    ' Reuse path: the new code is written and the report reloaded, with no row
                    ' check.
                    ofrmCLPosnBODTM.xtbClientCode.Text = strclientcode.Trim
                    ofrmCLPosnBODTM.Show()
                    ofrmCLPosnBODTM.BringToFront()
                    ofrmCLPosnBODTM.btnRetrive_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' Exceptions, including a DBNull cell failing the String cast, end here and are
            ' logged.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
