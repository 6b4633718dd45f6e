Imports System.Reflection
Imports UTIL.mdlLog
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Client Data items whose report window field the code declares and routes to: each opens that
''' window with the view (or report type) named like the code its reply arm or error route names,
''' captioned as the item, and keeps the item disabled until the window closes.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCustomer_BrWiseSummary_BrWiseCashSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BrWiseSummary_BrWiseCashSummary.Click
        Try
            If ofrmBrWiseCashSummary Is Nothing OrElse ofrmBrWiseCashSummary.IsDisposed Then ofrmBrWiseCashSummary = New frmCombinedClPosition
            ofrmBrWiseCashSummary.MdiParent = Me
            ofrmBrWiseCashSummary.ReportType = eReportType.BranchWiseCashSummary
            mnuCustomer_BrWiseSummary_BrWiseCashSummary.Enabled = False
            ofrmBrWiseCashSummary.Title = mnuCustomer_BrWiseSummary_BrWiseCashSummary.Text
            Add2HT(ofrmBrWiseCashSummary, mnuCustomer_BrWiseSummary_BrWiseCashSummary)
            ofrmBrWiseCashSummary.Show()
            ofrmBrWiseCashSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_BrWiseSummary_BrWiseFNOSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BrWiseSummary_BrWiseFNOSummary.Click
        Try
            If ofrmBrWiseFNOSummary Is Nothing OrElse ofrmBrWiseFNOSummary.IsDisposed Then ofrmBrWiseFNOSummary = New frmCombinedClPosition
            ofrmBrWiseFNOSummary.MdiParent = Me
            ofrmBrWiseFNOSummary.ReportType = eReportType.BranchWiseFNOSummary
            mnuCustomer_BrWiseSummary_BrWiseFNOSummary.Enabled = False
            ofrmBrWiseFNOSummary.Title = mnuCustomer_BrWiseSummary_BrWiseFNOSummary.Text
            Add2HT(ofrmBrWiseFNOSummary, mnuCustomer_BrWiseSummary_BrWiseFNOSummary)
            ofrmBrWiseFNOSummary.Show()
            ofrmBrWiseFNOSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_BrWiseSummary_NetPositionSymbolWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BrWiseSummary_NetPositionSymbolWise.Click
        Try
            If ofrmNetPositionSymbolWise Is Nothing OrElse ofrmNetPositionSymbolWise.IsDisposed Then ofrmNetPositionSymbolWise = New frmNetPositionSymbolWise
            ofrmNetPositionSymbolWise.MdiParent = Me
            ofrmNetPositionSymbolWise.ReportView = eReportViewType.NetPositionSymbolWise
            mnuCustomer_BrWiseSummary_NetPositionSymbolWise.Enabled = False
            ofrmNetPositionSymbolWise.Title = mnuCustomer_BrWiseSummary_NetPositionSymbolWise.Text
            Add2HT(ofrmNetPositionSymbolWise, mnuCustomer_BrWiseSummary_NetPositionSymbolWise)
            ofrmNetPositionSymbolWise.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClData.Click
        Try
            If ofrmClientData Is Nothing OrElse ofrmClientData.IsDisposed Then ofrmClientData = New frmClientRealTime
            ofrmClientData.MdiParent = Me
            ofrmClientData.ReportView = eReportViewType.ClientData
            mnuCustomer_ClData.Enabled = False
            ofrmClientData.Title = mnuCustomer_ClData.Text
            Add2HT(ofrmClientData, mnuCustomer_ClData)
            ofrmClientData.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClWiseTOver_NCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClWiseTOver_NCash.Click
        Try
            If oFrmClwiseTOverNCash Is Nothing OrElse oFrmClwiseTOverNCash.IsDisposed Then oFrmClwiseTOverNCash = New frmClientRealTime
            oFrmClwiseTOverNCash.MdiParent = Me
            oFrmClwiseTOverNCash.ReportView = eReportViewType.CLwiseTOverNCash
            mnuCustomer_ClWiseTOver_NCash.Enabled = False
            oFrmClwiseTOverNCash.Title = mnuCustomer_ClWiseTOver_NCash.Text
            Add2HT(oFrmClwiseTOverNCash, mnuCustomer_ClWiseTOver_NCash)
            oFrmClwiseTOverNCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientExchSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientExchSummary.Click
        Try
            If ofrmClientExchSummary Is Nothing OrElse ofrmClientExchSummary.IsDisposed Then ofrmClientExchSummary = New frmCombinedClPosition
            ofrmClientExchSummary.MdiParent = Me
            ofrmClientExchSummary.ReportType = eReportType.ClientExchSummary
            mnuCustomer_ClientExchSummary.Enabled = False
            ofrmClientExchSummary.Title = mnuCustomer_ClientExchSummary.Text
            Add2HT(ofrmClientExchSummary, mnuCustomer_ClientExchSummary)
            ofrmClientExchSummary.Show()
            ofrmClientExchSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_GrpWiseTOver_BCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_GrpWiseTOver_BCash.Click
        Try
            If oFrmGrpwiseTOverBCash Is Nothing OrElse oFrmGrpwiseTOverBCash.IsDisposed Then oFrmGrpwiseTOverBCash = New frmClientRealTime
            oFrmGrpwiseTOverBCash.MdiParent = Me
            oFrmGrpwiseTOverBCash.ReportView = eReportViewType.GrpwiseTOverBCash
            mnuCustomer_GrpWiseTOver_BCash.Enabled = False
            oFrmGrpwiseTOverBCash.Title = mnuCustomer_GrpWiseTOver_BCash.Text
            Add2HT(oFrmGrpwiseTOverBCash, mnuCustomer_GrpWiseTOver_BCash)
            oFrmGrpwiseTOverBCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_GrpWiseTOver_Combined_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_GrpWiseTOver_Combined.Click
        Try
            If oFrmGrpwiseTOverCombined Is Nothing OrElse oFrmGrpwiseTOverCombined.IsDisposed Then oFrmGrpwiseTOverCombined = New frmClientRealTime
            oFrmGrpwiseTOverCombined.MdiParent = Me
            oFrmGrpwiseTOverCombined.ReportView = eReportViewType.GrpwiseTOverCombined
            mnuCustomer_GrpWiseTOver_Combined.Enabled = False
            oFrmGrpwiseTOverCombined.Title = mnuCustomer_GrpWiseTOver_Combined.Text
            Add2HT(oFrmGrpwiseTOverCombined, mnuCustomer_GrpWiseTOver_Combined)
            oFrmGrpwiseTOverCombined.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_GrpWiseTOver_NCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_GrpWiseTOver_NCash.Click
        Try
            If oFrmGrpwiseTOverNCash Is Nothing OrElse oFrmGrpwiseTOverNCash.IsDisposed Then oFrmGrpwiseTOverNCash = New frmClientRealTime
            oFrmGrpwiseTOverNCash.MdiParent = Me
            oFrmGrpwiseTOverNCash.ReportView = eReportViewType.GrpwiseTOverNCash
            mnuCustomer_GrpWiseTOver_NCash.Enabled = False
            oFrmGrpwiseTOverNCash.Title = mnuCustomer_GrpWiseTOver_NCash.Text
            Add2HT(oFrmGrpwiseTOverNCash, mnuCustomer_GrpWiseTOver_NCash)
            oFrmGrpwiseTOverNCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_GrpWiseTOver_NFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_GrpWiseTOver_NFNO.Click
        Try
            If oFrmGrpwiseTOverNFNO Is Nothing OrElse oFrmGrpwiseTOverNFNO.IsDisposed Then oFrmGrpwiseTOverNFNO = New frmClientRealTime
            oFrmGrpwiseTOverNFNO.MdiParent = Me
            oFrmGrpwiseTOverNFNO.ReportView = eReportViewType.GrpwiseTOverNFNO
            mnuCustomer_GrpWiseTOver_NFNO.Enabled = False
            oFrmGrpwiseTOverNFNO.Title = mnuCustomer_GrpWiseTOver_NFNO.Text
            Add2HT(oFrmGrpwiseTOverNFNO, mnuCustomer_GrpWiseTOver_NFNO)
            oFrmGrpwiseTOverNFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_GrpWiseTOver_OCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_GrpWiseTOver_OCash.Click
        Try
            If oFrmGrpwiseTOverOCash Is Nothing OrElse oFrmGrpwiseTOverOCash.IsDisposed Then oFrmGrpwiseTOverOCash = New frmClientRealTime
            oFrmGrpwiseTOverOCash.MdiParent = Me
            oFrmGrpwiseTOverOCash.ReportView = eReportViewType.GrpwiseTOverOCash
            mnuCustomer_GrpWiseTOver_OCash.Enabled = False
            oFrmGrpwiseTOverOCash.Title = mnuCustomer_GrpWiseTOver_OCash.Text
            Add2HT(oFrmGrpwiseTOverOCash, mnuCustomer_GrpWiseTOver_OCash)
            oFrmGrpwiseTOverOCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_JM_ClientScripMarginReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_JM_ClientScripMarginReport.Click
        Try
            If oFrmJMClScripWiseEqtReport Is Nothing OrElse oFrmJMClScripWiseEqtReport.IsDisposed Then oFrmJMClScripWiseEqtReport = New frmDevXReport
            oFrmJMClScripWiseEqtReport.MdiParent = Me
            oFrmJMClScripWiseEqtReport.ReportView = eReportViewType.JMClScripWiseEqtReport
            mnuCustomer_JM_ClientScripMarginReport.Enabled = False
            oFrmJMClScripWiseEqtReport.Title = mnuCustomer_JM_ClientScripMarginReport.Text
            Add2HT(oFrmJMClScripWiseEqtReport, mnuCustomer_JM_ClientScripMarginReport)
            oFrmJMClScripWiseEqtReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_JM_ClientScripMarginReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_JM_ClientScripMarginReportNew.Click
        Try
            If oFrmJMClScripWiseEqtReportNew Is Nothing OrElse oFrmJMClScripWiseEqtReportNew.IsDisposed Then oFrmJMClScripWiseEqtReportNew = New frmDevXReport
            oFrmJMClScripWiseEqtReportNew.MdiParent = Me
            oFrmJMClScripWiseEqtReportNew.ReportView = eReportViewType.JMClScripWiseEqtReportNew
            mnuCustomer_JM_ClientScripMarginReportNew.Enabled = False
            oFrmJMClScripWiseEqtReportNew.Title = mnuCustomer_JM_ClientScripMarginReportNew.Text
            Add2HT(oFrmJMClScripWiseEqtReportNew, mnuCustomer_JM_ClientScripMarginReportNew)
            oFrmJMClScripWiseEqtReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_MappedData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_MappedData.Click
        Try
            If oFrmMappedDataNew Is Nothing OrElse oFrmMappedDataNew.IsDisposed Then oFrmMappedDataNew = New frmDevXReport
            oFrmMappedDataNew.MdiParent = Me
            oFrmMappedDataNew.ReportView = eReportViewType.MappedDataNew
            mnuCustomer_MappedData.Enabled = False
            oFrmMappedDataNew.Title = mnuCustomer_MappedData.Text
            Add2HT(oFrmMappedDataNew, mnuCustomer_MappedData)
            oFrmMappedDataNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_NewClient_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_NewClient.Click
        Try
            If ofrmNewClient Is Nothing OrElse ofrmNewClient.IsDisposed Then ofrmNewClient = New frmClientRealTime
            ofrmNewClient.MdiParent = Me
            ofrmNewClient.ReportView = eReportViewType.NewClient
            mnuCustomer_NewClient.Enabled = False
            ofrmNewClient.Title = mnuCustomer_NewClient.Text
            Add2HT(ofrmNewClient, mnuCustomer_NewClient)
            ofrmNewClient.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
