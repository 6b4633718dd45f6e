Imports System.Reflection
Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Imports xCommonStruct.Custom

Namespace xHawkEyeClient
''' <summary>
''' CM/TM Utilities menu items: the CP reports (026 report windows of their exchange, asking for
''' their table as they open), the masters and the MCX transactions.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>A 026 report window of the view that asks the server for iCode's table of its segment as it opens.</summary>
    Private Function NewCMTMReport(ByVal oView As eReportViewType, ByVal iCode As MessageCodes, ByVal oSeg As ExchSegment) As xHawkeyeClientUtil.frmDevxReportsNew
        Dim oForm As New xHawkeyeClientUtil.frmDevxReportsNew(GetLoginIDForDataReq().Trim, oView, iCode, oSeg)
        oForm.ReqOnLoad = True
        Return oForm
    End Function

    Private Sub mnuCMTMUtils_CPReports_MCX_OnlineMonitoring_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_MCX_OnlineMonitoring.Click
        Try
            If oFrmOnlineMonitorNew_MCX Is Nothing OrElse oFrmOnlineMonitorNew_MCX.IsDisposed Then oFrmOnlineMonitorNew_MCX = NewCMTMReport(eReportViewType.OnlineMonitor_MCX, MessageCodes.OnlineMonitor_MCX, ExchSegment.MCX)
            oFrmOnlineMonitorNew_MCX.Title = mnuCMTMUtils_CPReports_MCX_OnlineMonitoring.Text
            ShowCommCurrReport(oFrmOnlineMonitorNew_MCX, mnuCMTMUtils_CPReports_MCX_OnlineMonitoring)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_MCX_OMM_OI_TM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_MCX_OMM_OI_TM.Click
        Try
            If oFrmOMM_OI_TMNew_MCX Is Nothing OrElse oFrmOMM_OI_TMNew_MCX.IsDisposed Then oFrmOMM_OI_TMNew_MCX = NewCMTMReport(eReportViewType.OMM_OI_TM_MCX, MessageCodes.OmmOITMOIV_MCX, ExchSegment.MCX)
            oFrmOMM_OI_TMNew_MCX.Title = mnuCMTMUtils_CPReports_MCX_OMM_OI_TM.Text
            ShowCommCurrReport(oFrmOMM_OI_TMNew_MCX, mnuCMTMUtils_CPReports_MCX_OMM_OI_TM)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_MCX_OMM_OI_ClientWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_MCX_OMM_OI_ClientWise.Click
        Try
            If oFrmOMM_OI_ClientWiseNew_MCX Is Nothing OrElse oFrmOMM_OI_ClientWiseNew_MCX.IsDisposed Then oFrmOMM_OI_ClientWiseNew_MCX = NewCMTMReport(eReportViewType.OMM_OI_ClientWise_MCX, MessageCodes.OmmOIClientWise_MCX, ExchSegment.MCX)
            oFrmOMM_OI_ClientWiseNew_MCX.Title = mnuCMTMUtils_CPReports_MCX_OMM_OI_ClientWise.Text
            ShowCommCurrReport(oFrmOMM_OI_ClientWiseNew_MCX, mnuCMTMUtils_CPReports_MCX_OMM_OI_ClientWise)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_NCDEX_OnlineMonitoring_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_NCDEX_OnlineMonitoring.Click
        Try
            If oFrmOnlineMonitorNew_NCDEX Is Nothing OrElse oFrmOnlineMonitorNew_NCDEX.IsDisposed Then oFrmOnlineMonitorNew_NCDEX = NewCMTMReport(eReportViewType.OnlineMonitor_NCDEX, MessageCodes.OnlineMonitor_NCDEX, ExchSegment.NCDEX)
            oFrmOnlineMonitorNew_NCDEX.Title = mnuCMTMUtils_CPReports_NCDEX_OnlineMonitoring.Text
            ShowCommCurrReport(oFrmOnlineMonitorNew_NCDEX, mnuCMTMUtils_CPReports_NCDEX_OnlineMonitoring)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_NCDEX_OMM_OI_TM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_NCDEX_OMM_OI_TM.Click
        Try
            If oFrmOMM_OI_TMNew_NCDEX Is Nothing OrElse oFrmOMM_OI_TMNew_NCDEX.IsDisposed Then oFrmOMM_OI_TMNew_NCDEX = NewCMTMReport(eReportViewType.OMM_OI_TM_NCDEX, MessageCodes.OmmOITMOIV_NCDEX, ExchSegment.NCDEX)
            oFrmOMM_OI_TMNew_NCDEX.Title = mnuCMTMUtils_CPReports_NCDEX_OMM_OI_TM.Text
            ShowCommCurrReport(oFrmOMM_OI_TMNew_NCDEX, mnuCMTMUtils_CPReports_NCDEX_OMM_OI_TM)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise.Click
        Try
            If oFrmOMM_OI_ClientWiseNew_NCDEX Is Nothing OrElse oFrmOMM_OI_ClientWiseNew_NCDEX.IsDisposed Then oFrmOMM_OI_ClientWiseNew_NCDEX = NewCMTMReport(eReportViewType.OMM_OI_ClientWise_NCDEX, MessageCodes.OmmOIClientWise_NCDEX, ExchSegment.NCDEX)
            oFrmOMM_OI_ClientWiseNew_NCDEX.Title = mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise.Text
            ShowCommCurrReport(oFrmOMM_OI_ClientWiseNew_NCDEX, mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring.Click
        Try
            If oFrmOnlineMonitorNew_NSEComm Is Nothing OrElse oFrmOnlineMonitorNew_NSEComm.IsDisposed Then oFrmOnlineMonitorNew_NSEComm = NewCMTMReport(eReportViewType.OnlineMonitor_NSEComm, MessageCodes.OnlineMonitor_NSEComm, ExchSegment.NSECOMM)
            oFrmOnlineMonitorNew_NSEComm.Title = mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring.Text
            ShowCommCurrReport(oFrmOnlineMonitorNew_NSEComm, mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM.Click
        Try
            If oFrmOMM_OI_TMNew_NSEComm Is Nothing OrElse oFrmOMM_OI_TMNew_NSEComm.IsDisposed Then oFrmOMM_OI_TMNew_NSEComm = NewCMTMReport(eReportViewType.OMM_OI_TM_NSEComm, MessageCodes.OmmOITMOIV_NSEComm, ExchSegment.NSECOMM)
            oFrmOMM_OI_TMNew_NSEComm.Title = mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM.Text
            ShowCommCurrReport(oFrmOMM_OI_TMNew_NSEComm, mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise.Click
        Try
            If oFrmOMM_OI_ClientWiseNew_NSEComm Is Nothing OrElse oFrmOMM_OI_ClientWiseNew_NSEComm.IsDisposed Then oFrmOMM_OI_ClientWiseNew_NSEComm = NewCMTMReport(eReportViewType.OMM_OI_ClientWise_NSEComm, MessageCodes.OmmOIClientWise_NSEComm, ExchSegment.NSECOMM)
            oFrmOMM_OI_ClientWiseNew_NSEComm.Title = mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise.Text
            ShowCommCurrReport(oFrmOMM_OI_ClientWiseNew_NSEComm, mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring.Click
        Try
            If oFrmOnlineMonitorNew_BSEComm Is Nothing OrElse oFrmOnlineMonitorNew_BSEComm.IsDisposed Then oFrmOnlineMonitorNew_BSEComm = NewCMTMReport(eReportViewType.OnlineMonitor_BSEComm, MessageCodes.OnlineMonitor_BSEComm, ExchSegment.BSECOMM)
            oFrmOnlineMonitorNew_BSEComm.Title = mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring.Text
            ShowCommCurrReport(oFrmOnlineMonitorNew_BSEComm, mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM.Click
        Try
            If oFrmOMM_OI_TMNew_BSEComm Is Nothing OrElse oFrmOMM_OI_TMNew_BSEComm.IsDisposed Then oFrmOMM_OI_TMNew_BSEComm = NewCMTMReport(eReportViewType.OMM_OI_TM_BSEComm, MessageCodes.OmmOITMOIV_BSEComm, ExchSegment.BSECOMM)
            oFrmOMM_OI_TMNew_BSEComm.Title = mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM.Text
            ShowCommCurrReport(oFrmOMM_OI_TMNew_BSEComm, mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise.Click
        Try
            If oFrmOMM_OI_ClientWiseNew_BSEComm Is Nothing OrElse oFrmOMM_OI_ClientWiseNew_BSEComm.IsDisposed Then oFrmOMM_OI_ClientWiseNew_BSEComm = NewCMTMReport(eReportViewType.OMM_OI_ClientWise_BSEComm, MessageCodes.OmmOIClientWise_BSEComm, ExchSegment.BSECOMM)
            oFrmOMM_OI_ClientWiseNew_BSEComm.Title = mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise.Text
            ShowCommCurrReport(oFrmOMM_OI_ClientWiseNew_BSEComm, mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Masters_ClientMaster_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Masters_ClientMaster.Click
        Try
            If ofrmClientMaster Is Nothing OrElse ofrmClientMaster.IsDisposed Then ofrmClientMaster = New xHawkeyeClientUtil.frmClientMaster With {.gblvar = gblVar}
            ofrmClientMaster.Text = mnuCMTMUtils_Masters_ClientMaster.Text
            ShowCommCurrReport(ofrmClientMaster, mnuCMTMUtils_Masters_ClientMaster)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Masters_Holiday_Master_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Masters_Holiday_Master.Click
        Try
            If ofrmHolidayMaster Is Nothing OrElse ofrmHolidayMaster.IsDisposed Then ofrmHolidayMaster = New xHawkeyeClientUtil.frmMaster(mnuCMTMUtils_Masters_Holiday_Master, eMasterData.Holiday) With {.gblvar = gblVar}
            ofrmHolidayMaster.Text = mnuCMTMUtils_Masters_Holiday_Master.Text
            ShowCommCurrReport(ofrmHolidayMaster, mnuCMTMUtils_Masters_Holiday_Master)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Masters_Tender_Master_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Masters_Tender_Master.Click
        Try
            If ofrmTenderMaster Is Nothing OrElse ofrmTenderMaster.IsDisposed Then ofrmTenderMaster = New xHawkeyeClientUtil.frmMaster(mnuCMTMUtils_Masters_Tender_Master, eMasterData.Tender) With {.gblvar = gblVar}
            ofrmTenderMaster.Text = mnuCMTMUtils_Masters_Tender_Master.Text
            ShowCommCurrReport(ofrmTenderMaster, mnuCMTMUtils_Masters_Tender_Master)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Masters_NonStockUpdation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Masters_NonStockUpdation.Click
        Try
            If ofrmNonStockUpdation Is Nothing OrElse ofrmNonStockUpdation.IsDisposed Then
                ofrmNonStockUpdation = New xHawkeyeClientUtil.frmNonStockUpdation(GetLoginIDForDataReq().Trim, eReportViewType.ClientCollateral, MessageCodes.NonStockDataReq, ExchSegment.ALL) With {.ReqOnLoad = True}
            End If
            ofrmNonStockUpdation.Title = mnuCMTMUtils_Masters_NonStockUpdation.Text
            ShowCommCurrReport(ofrmNonStockUpdation, mnuCMTMUtils_Masters_NonStockUpdation)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Transactions_MCX_TradeReconcile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Transactions_MCX_TradeReconcile.Click
        Try
            If ofrmTradeReconcileNew Is Nothing OrElse ofrmTradeReconcileNew.IsDisposed Then
                ofrmTradeReconcileNew = New xHawkeyeClientUtil.frmCPApproval(GetLoginIDForDataReq().Trim, eReportViewType.TradeReconcile, MessageCodes.TradeReconcile, ExchSegment.MCX) With {.ReqOnLoad = True}
            End If
            ofrmTradeReconcileNew.Title = mnuCMTMUtils_Transactions_MCX_TradeReconcile.Text
            ShowCommCurrReport(ofrmTradeReconcileNew, mnuCMTMUtils_Transactions_MCX_TradeReconcile)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Transactions_MCX_CPApprove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Transactions_MCX_CPApprove.Click
        Try
            If ofrmCPApproval Is Nothing OrElse ofrmCPApproval.IsDisposed Then
                ofrmCPApproval = New xHawkeyeClientUtil.frmCPApproval(GetLoginIDForDataReq().Trim, eReportViewType.CommodityPosn, MessageCodes.CPApproval, ExchSegment.MCX) With {.ReqOnLoad = True}
            End If
            ofrmCPApproval.Title = mnuCMTMUtils_Transactions_MCX_CPApprove.Text
            ShowCommCurrReport(ofrmCPApproval, mnuCMTMUtils_Transactions_MCX_CPApprove)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Transactions_AlertsGen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Transactions_AlertsGen.Click
        Try
            If ofrmAlertsGeneration Is Nothing OrElse ofrmAlertsGeneration.IsDisposed Then ofrmAlertsGeneration = New frmAlertsGeneration
            ofrmAlertsGeneration.ReportView = eReportViewType.AlertsGeneration
            ofrmAlertsGeneration.Title = mnuCMTMUtils_Transactions_AlertsGen.Text
            ShowCommCurrReport(ofrmAlertsGeneration, mnuCMTMUtils_Transactions_AlertsGen)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
