' Gives each report and position window a Disposed handler that clears the module field holding it
' and re-enables the MDImain menu item that opens it. It also declares a few of those fields and
' the main window itself. The fields are WithEvents, so a handler runs only for the form currently
' stored in its field. Each handler clears the field first and enables the menu item second. Any
' exception goes to ErrorLog_Common and is not rethrown, so closing a window raises no error to
' its caller.
Imports xHawkEyeClient.CustomFilters
Imports System.Drawing
Imports System.Windows.Forms
Imports UTIL.mdlLog
Imports xHawkeyeClientUtil
Imports xHawkeyeClientUtil.clsCommon
Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports ClientServer

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid


Namespace xHawkEyeClient
Partial Public Module mdlRes_ClientCommon

#Region "Public frame objects"

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause of ofrmMarginCalc_Disposed can bind to it;
    ''' the handler runs for the form assigned to this field, not for every frmMarginCalc instance.
    ''' </summary>
    Public WithEvents ofrmMarginCalc As frmMarginCalc
    ''' <summary>
    ''' The main MDI window whose menu items every handler below re-enables. Because it is declared
    ''' As New, the instance exists as soon as the module's fields initialize, before any report
    ''' window is opened.
    ''' </summary>
    Public WithEvents g_objMDIMain As New MDImain

    ''' <summary>
    ''' The frmDetails window behind the Total Trades item under My Reports; it is cleared by
    ''' ofrmTotalTrades_Disposed.
    ''' </summary>
    Public WithEvents ofrmTotalTrades As frmDetails

    ''' <summary>
    ''' Both fields share the frmRMSReports type but are separate WithEvents fields, so each window
    ''' has its own Disposed handler and its own menu item.
    ''' </summary>
    Public WithEvents oFrmCompanyWisePosition As frmRMSReports
    Public WithEvents oFrmExchWisePayInPayout As frmRMSReports


#End Region


#Region "Disposed Event"

    ''' <summary>
    ''' Each handler runs on the Disposed event of the form held in the field its Handles clause
    ''' names. Disposed fires when the form is disposed, which for a window opened with Show or as an
    ''' MDI child happens when it closes.
    ''' </summary>
    Private Sub ofrmGiveUpApp_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmGiveUpApp.Disposed
        Try
            ' Assigning Nothing to a WithEvents field also removes the event bindings from the old
            ' form, so the disposed instance is no longer wired to this module's handlers.
            ofrmGiveUpApp = Nothing
            g_objMDIMain.mnuTradesData_RCMTrades_GiveUpApp.Enabled = True
        Catch ex As Exception
            ' The exception is logged with this method's identity and swallowed. If the menu line
            ' throws after the field has been cleared, the field is Nothing while the menu item
            ' stays disabled.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' ofrmClientpositionWithBOD is the Client Position With BOD window that the drill-downs open
    ''' with its menu item disabled; closing it gives the item back.
    ''' </summary>
    Private Sub ofrmClientpositionWithBOD_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmClientpositionWithBOD.Disposed
        Try
            ofrmClientpositionWithBOD = Nothing
            g_objMDIMain.mnuCLPosition_CLPosnWithBOD.Enabled = True
        Catch ex As Exception
            ' MethodInfo.GetCurrentMethod is the shared MethodBase method reached through the
            ' derived class, so it logs the same value as the MethodBase.GetCurrentMethod() calls
            ' in the other handlers.
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The frmDevXReport windows that MDImain's report handlers open give their menu item back as
    ''' they close; the field is cleared so the next click makes a new window.
    ''' </summary>
    Private Sub ofrmDevXReportMenu_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmPeakMarginReport.Disposed, oFrmCashPeakMarginReport.Disposed, ofrmVENMARGINSHORTFALLNEWReport.Disposed, ofrmTurnoverData_NewReport.Disposed, ofrmPaytmOnlineRiskReportNew.Disposed, ofrmRelianceClientRefNoReport.Disposed, ofrmBlockingUnBlockingFileCreation.Disposed, oFrmAllSegBODLiveMarginLimit.Disposed
        Try
            ' One handler serves eight fields, so sender decides which window closed. Each test
            ' compares by reference with Is, so only the field that still holds the disposed form
            ' is cleared and only its menu item is enabled; the other fields and items are left as
            ' they are.
            With g_objMDIMain
                ' Each If is a single-line statement, so both colon-separated parts, clearing and
                ' enabling, run only when the condition holds. For example, when the CM peak
                ' margin window closes, this line does nothing and the next line clears
                ' oFrmCashPeakMarginReport and enables the CMPeakMgnReport item.
                If sender Is oFrmPeakMarginReport Then oFrmPeakMarginReport = Nothing : .mnuMarginReports_PeakMarginReport_FNOPeakMgnReport.Enabled = True
                If sender Is oFrmCashPeakMarginReport Then oFrmCashPeakMarginReport = Nothing : .mnuMarginReports_PeakMarginReport_CMPeakMgnReport.Enabled = True
                If sender Is ofrmVENMARGINSHORTFALLNEWReport Then ofrmVENMARGINSHORTFALLNEWReport = Nothing : .mnuMarginReports_VENNEWMARGINSHORTFALL.Enabled = True
                If sender Is ofrmTurnoverData_NewReport Then ofrmTurnoverData_NewReport = Nothing : .mnuTradesData_TurnoverData_New.Enabled = True
                If sender Is ofrmPaytmOnlineRiskReportNew Then ofrmPaytmOnlineRiskReportNew = Nothing : .mnuMyReports_PaytmOnlineRiskReportNew.Enabled = True
                If sender Is ofrmRelianceClientRefNoReport Then ofrmRelianceClientRefNoReport = Nothing : .mnuMyReports_RelianceReport_ClientRefNoReport.Enabled = True
                If sender Is ofrmBlockingUnBlockingFileCreation Then ofrmBlockingUnBlockingFileCreation = Nothing : .mnuMyReports_BlockingUnBlockingFile_Galvetro.Enabled = True
                ' To add a window to this handler, it needs both an entry in the Handles list and
                ' a line here. A Handles entry with no matching line would run this method on
                ' close but leave its field set and its menu item disabled.
                If sender Is oFrmAllSegBODLiveMarginLimit Then oFrmAllSegBODLiveMarginLimit = Nothing : .mnuMarginReports_AllSegBODLiveMarginLimit.Enabled = True
            End With
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ofrmGiveUpApp_Disposed but enables the GiveUpRej item under RCM
    ''' Trades, so each of the two windows can be reopened on its own.
    ''' </summary>
    Private Sub ofrmGiveUpRej_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmGiveUpRej.Disposed
        Try
            ofrmGiveUpRej = Nothing
            g_objMDIMain.mnuTradesData_RCMTrades_GiveUpRej.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ofrmBulkDeal_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmBulkDeal.Disposed
        Try
            ofrmBulkDeal = Nothing
            g_objMDIMain.mnuMoreReports_BulkDeal.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The TBSE and TNSE cash turnover windows have separate fields and handlers, so closing one
    ''' re-enables only its own TurnoverData item.
    ''' </summary>
    Private Sub ofrmTBSECashTO_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmTBSECashTO.Disposed
        Try
            ofrmTBSECashTO = Nothing
            g_objMDIMain.mnuTradesData_TurnoverData_TBSECashTO.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub ofrmTNSECashTO_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmTNSECashTO.Disposed
        Try
            ofrmTNSECashTO = Nothing
            g_objMDIMain.mnuTradesData_TurnoverData_TNSECashTO.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The method name ends in Ven but the bound field is oFrmM2MFnoSummaryV, and the item it
    ''' enables is M2MFNOSummaryVenV. The binding comes from the Handles clause, so the method name
    ''' can differ from the field.
    ''' </summary>
    Private Sub oFrmM2MFnoSummaryVen_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmM2MFnoSummaryV.Disposed
        Try
            oFrmM2MFnoSummaryV = Nothing
            g_objMDIMain.mnuMarginReports_M2MFNOSummaryVenV.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub oFrmScripWiseMgn_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmScripWiseMgn.Disposed
        Try
            oFrmScripWiseMgn = Nothing
            g_objMDIMain.mnuMarginReports_ScripWiseMgn.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub oFrmScripClMgn_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmScripClMgn.Disposed
        Try
            oFrmScripClMgn = Nothing
            g_objMDIMain.mnuMarginReports_ScripWiseClMgn.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Named after ofrmLatSPAN but bound to oFrmLatestSPAN through Handles. Renaming the field
    ''' requires updating that clause; the method name itself has no effect.
    ''' </summary>
    Private Sub ofrmLatSPAN_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmLatestSPAN.Disposed
        Try
            oFrmLatestSPAN = Nothing
            g_objMDIMain.mnuMarginReports_LatestSPAN.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' The NCash, NBCash and BCash summary windows each clear their own field and enable their own
    ''' ClientSummary item, so the three windows share no state.
    ''' </summary>
    Private Sub ofrmNCashSumm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmNCashSumm.Disposed
        Try
            ofrmNCashSumm = Nothing
            g_objMDIMain.mnuCustomer_ClientSummary_NCashSummary.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ofrmNBCashSumm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmNBCashSumm.Disposed
        Try
            ofrmNBCashSumm = Nothing
            g_objMDIMain.mnuCustomer_ClientSummary_NBCashSummary.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ofrmBCashSumm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmBCashSumm.Disposed
        Try
            ofrmBCashSumm = Nothing
            g_objMDIMain.mnuCustomer_ClientSummary_BCashSummary.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The four terminal summary handlers that follow use the same scheme, each tied to one
    ''' TerminalSummary menu item.
    ''' </summary>
    Private Sub ofrmBCashTerminal_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmBCashTerminal.Disposed
        Try
            ofrmBCashTerminal = Nothing
            g_objMDIMain.mnuCustomer_TerminalSummary_BCashTerminal.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub ofrmNCashTerminal_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmNCashTerminal.Disposed
        Try
            ofrmNCashTerminal = Nothing
            g_objMDIMain.mnuCustomer_TerminalSummary_NCashTerminal.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub ofrmNBCashTerminal_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmNBCashTerminal.Disposed
        Try
            ofrmNBCashTerminal = Nothing
            g_objMDIMain.mnuCustomer_TerminalSummary_NBCashTerminal.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub ofrmNFNOTerminal_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmNFNOTerminal.Disposed
        Try
            ofrmNFNOTerminal = Nothing
            g_objMDIMain.mnuCustomer_TerminalSummary_NFNOTerminal.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' ofrmMarginCalc is declared at the top of this file, so this handler and its field can be
    ''' read together; it enables the MarginCalc item under Margin Reports.
    ''' </summary>
    Private Sub ofrmMarginCalc_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmMarginCalc.Disposed
        Try
            ofrmMarginCalc = Nothing
            g_objMDIMain.mnuMarginReports_MarginCalc.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Bound to oFrmAllCashII despite the AllBseCash method name, and it enables the AllCashII item
    ''' rather than any item named for BSE.
    ''' </summary>
    Private Sub oFrmAllBseCash_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllCashII.Disposed
        Try
            oFrmAllCashII = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllCashII.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' The AllClients handlers from here to oFrmAllFNOQty_Disposed each pair one field with the
    ''' CLPosition AllClients item of the same suffix, such as AllFno with AllFNO.
    ''' </summary>
    Private Sub oFrmAllCash_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllCash.Disposed
        Try
            oFrmAllCash = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllCash.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub oFrmAllFno_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllFno.Disposed
        Try
            oFrmAllFno = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllFNO.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub oFrmAllIntra_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllIntra.Disposed
        Try
            oFrmAllIntra = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllIntra.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub oFrmAllIntraBse_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllIntraBse.Disposed
        Try
            oFrmAllIntraBse = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllIntraBse.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub oFrmAllIntraCash_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllIntraCash.Disposed
        Try
            oFrmAllIntraCash = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllIntraCash.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub oFrmAllIntraFNO_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllIntraFNO.Disposed
        Try
            oFrmAllIntraFNO = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllIntraFNO.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub oFrmAllIntraNse_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllIntraNse.Disposed
        Try
            oFrmAllIntraNse = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllIntraNse.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub oFrmAllPosn_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllPosn.Disposed
        Try
            oFrmAllPosn = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllPosn.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub oFrmAllFNOQty_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmAllFNOQty.Disposed
        Try
            oFrmAllFNOQty = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_AllFNOQty.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Enables the ClientMargin item under Margin Reports, which is separate from the scrip-wise
    ''' margin items handled earlier.
    ''' </summary>
    Private Sub oFrmClientMargin_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmClientMargin.Disposed
        Try
            oFrmClientMargin = Nothing
            g_objMDIMain.mnuMarginReports_ClientMargin.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' ofrmTotalTrades is a frmDetails declared in this file; closing it enables the TotalTrades
    ''' item under My Reports.
    ''' </summary>
    Private Sub ofrmTotalTrades_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmTotalTrades.Disposed
        Try
            ofrmTotalTrades = Nothing
            g_objMDIMain.mnuMyReports_TotalTrades.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' oFrmExchWisePayInPayout and oFrmCompanyWisePosition hold separate frmRMSReports instances.
    ''' Binding each field through WithEvents keeps the close of one window from re-enabling the
    ''' other window's menu item.
    ''' </summary>
    Private Sub oFrmExchWisePayInPayout_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmExchWisePayInPayout.Disposed
        Try
            oFrmExchWisePayInPayout = Nothing
            g_objMDIMain.mnuTradesData_ExchangeWisePayInOut.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The lowercase "disposed" in this name has no effect. Visual Basic names are
    ''' case-insensitive, and the handler is bound by its Handles clause, not matched by its name.
    ''' </summary>
    Private Sub oFrmCompanyWisePosition_disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmCompanyWisePosition.Disposed
        Try
            ' Although the form is a frmRMSReports, its menu item sits under CLPosition
            ' AllClients, next to the all-client position items handled above.
            oFrmCompanyWisePosition = Nothing
            g_objMDIMain.mnuCLPosition_AllClients_CompanyWisePosition.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


#End Region

End Module
End Namespace
