Imports System.Reflection
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Commodity and Currency items whose windows are named apart from the items: the IPSTA reports
''' (fields ofrmIpsta*, views Jalbevik*), the NSE commodity latest SPAN (026's window) and the
''' margin calculators (fields ofrmMgnCalcComm / ofrmMgnCalcCurr).
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCommodity_IPSTA_ClPosnWithBod_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_IPSTA_ClPosnWithBod.Click
        Try
            If ofrmIpstaClientpositionWithBODNew Is Nothing OrElse ofrmIpstaClientpositionWithBODNew.IsDisposed Then ofrmIpstaClientpositionWithBODNew = New frmDevXReport(eReportViewType.JalbevikClientPositionWithBOD)
            ofrmIpstaClientpositionWithBODNew.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmIpstaClientpositionWithBODNew, mnuCommodity_IPSTA_ClPosnWithBod)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_IPSTA_AllPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_IPSTA_AllPosn.Click
        Try
            If ofrmIpstaAllPosn Is Nothing OrElse ofrmIpstaAllPosn.IsDisposed Then ofrmIpstaAllPosn = New frmDevXReport(eReportViewType.JalbevikAllPosn)
            ofrmIpstaAllPosn.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmIpstaAllPosn, mnuCommodity_IPSTA_AllPosn)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_IPSTA_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_IPSTA_Summary.Click
        Try
            If ofrmIpstaSummary Is Nothing OrElse ofrmIpstaSummary.IsDisposed Then ofrmIpstaSummary = New frmDevXReport(eReportViewType.JalbevikSummary)
            ofrmIpstaSummary.Title = "IPSTA Summary"
            ShowCommCurrReport(ofrmIpstaSummary, mnuCommodity_IPSTA_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_IPSTA_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_IPSTA_AllTrades.Click
        Try
            If ofrmIpstaAllTrades Is Nothing OrElse ofrmIpstaAllTrades.IsDisposed Then ofrmIpstaAllTrades = New frmDevXReport(eReportViewType.JalbevikAllTrades)
            ofrmIpstaAllTrades.Title = "All Trades Report"
            ShowCommCurrReport(ofrmIpstaAllTrades, mnuCommodity_IPSTA_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' As the other commodity latest SPAN windows: it asks as it opens (ReqOnLoad) through its
    ''' ReportReq handler in mdlRes_ClientCommon.CommodityMonitorEvents, whose FormClosed gives the item back.
    ''' </summary>
    Private Sub mnuCommodity_NseCommodity_LatestSPAN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NseCommodity_LatestSPAN.Click
        Try
            If ofrmNSECOMMLatestSPANnew Is Nothing OrElse ofrmNSECOMMLatestSPANnew.IsDisposed Then ofrmNSECOMMLatestSPANnew = New xHawkeyeClientUtil.frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.NSECOMMLatestSpan, MessageCodes.NSECOMMLatestSPANNEW, xCommonStruct.Custom.ExchSegment.NSECOMM)
            ofrmNSECOMMLatestSPANnew.ReqOnLoad = True
            ofrmNSECOMMLatestSPANnew.Title = "Latest SPAN"
            ShowCommCurrReport(ofrmNSECOMMLatestSPANnew, mnuCommodity_NseCommodity_LatestSPAN)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

#Region "Margin calculators"
    ''' <summary>
    ''' Opens a margin calculator in its field with the view named like the code whose reply
    ''' ProcessDataHawkEye routes to that field, so the window asks for the client positions it works
    ''' on as it opens and on Refresh. The NCDEX and both currency
    ''' calculators share ofrmMgnCalcCurr: one open for another item is closed first (giving that
    ''' item back), so each item shows its own positions.
    ''' </summary>
    Private Sub ShowMarginCalc(ByRef oForm As frmMarginCalc, ByVal oItem As ToolStripMenuItem, ByVal oView As eReportViewType)
        If oForm IsNot Nothing AndAlso Not oForm.IsDisposed Then oForm.Close()
        oForm = New frmMarginCalc
        oForm.ReportView = oView
        oForm.Title = oItem.Text
        ShowCommCurrReport(oForm, oItem)
    End Sub

    Private Sub mnuCommodity_MCX_MarginCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_MarginCalc.Click
        Try
            ShowMarginCalc(ofrmMgnCalcComm, mnuCommodity_MCX_MarginCalc, eReportViewType.MarginCalcMCXCommNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_MarginCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_MarginCalc.Click
        Try
            ShowMarginCalc(ofrmMgnCalcCurr, mnuCommodity_NCDEX_MarginCalc, eReportViewType.MarginCalcNCDEXCommNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_MarginCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_MarginCalc.Click
        Try
            ShowMarginCalc(ofrmMgnCalcCurr, mnuCurrency_NSECurrency_MarginCalc, eReportViewType.MarginCalcNSECurrNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_MarginCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_MarginCalc.Click
        Try
            ShowMarginCalc(ofrmMgnCalcCurr, mnuCurrency_MCXCurrency_MarginCalc, eReportViewType.MarginCalcMCXCurrNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

End Class
End Namespace
