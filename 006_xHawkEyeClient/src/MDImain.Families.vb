Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Imports UTIL

Namespace xHawkEyeClient
''' <summary>
''' Menu items of the report window families frmClientRealTime, frmRMSReports and 026's dual report
''' window. Each window asks for its report as it opens; its Disposed (or FormClosed) handler in
''' mdlRes_ClientCommon gives the item back when it closes.
''' </summary>
Partial Public Class MDImain

    Private Sub mnuMoreReports_BulkDeal_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_BulkDeal.Click
        Try
            If ofrmBulkDeal Is Nothing OrElse ofrmBulkDeal.IsDisposed Then ofrmBulkDeal = New frmClientRealTime
            ofrmBulkDeal.MdiParent = Me
            ofrmBulkDeal.ReportView = eReportViewType.BulkDeal
            mnuMoreReports_BulkDeal.Enabled = False
            ofrmBulkDeal.Title = "Bulk Deal"
            ofrmBulkDeal.Show()
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_CompanyWisePosition_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_CompanyWisePosition.Click
        Try
            If oFrmCompanyWisePosition Is Nothing OrElse oFrmCompanyWisePosition.IsDisposed Then oFrmCompanyWisePosition = New frmRMSReports(eReportViewType.CompanyWisePosition)
            oFrmCompanyWisePosition.MdiParent = Me
            mnuCLPosition_AllClients_CompanyWisePosition.Enabled = False
            oFrmCompanyWisePosition.Title = "Company Wise Position"
            oFrmCompanyWisePosition.Show()
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>026's dual report window asks for its report as it opens (ReqOnLoad).</summary>
    Private Sub mnuAMLA_PMLA_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_PMLA.Click
        Try
            If oFrmPMLANew Is Nothing OrElse oFrmPMLANew.IsDisposed Then oFrmPMLANew = New xHawkeyeClientUtil.frmDualDynamincReport(GetLoginIDForDataReq().Trim, eReportViewType.PMLA, MessageCodes.MC_PMLANEW, xCommonStruct.Custom.ExchSegment.ALL)
            oFrmPMLANew.MdiParent = Me
            oFrmPMLANew.ReqOnLoad = True
            mnuAMLA_PMLA.Enabled = False
            oFrmPMLANew.Title = "PMLA"
            oFrmPMLANew.Show()
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
End Namespace
