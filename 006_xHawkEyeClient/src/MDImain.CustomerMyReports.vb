Imports System.Reflection
Imports UTIL.mdlLog

Namespace xHawkEyeClient
''' <summary>
''' The Client Data (Customer), Trades Data and My Reports items: each opens the report window kept in
''' its mdlRes_ClientCommon field with its view, captioned as the item, and keeps the item disabled
''' while the window is open (the window's Disposed handler or Add2HT gives it back; the window
''' takes its field's name so that two open report windows of one class stay apart).
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCustomer_BDTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BDTrades.Click
        Try
            If ofrmCustBDTrades Is Nothing OrElse ofrmCustBDTrades.IsDisposed Then ofrmCustBDTrades = New frmClientRealTime
            ofrmCustBDTrades.MdiParent = Me
            ofrmCustBDTrades.ReportView = eReportViewType.rptRT_CLBSEFNO_Current
            mnuCustomer_BDTrades.Enabled = False
            ofrmCustBDTrades.Title = mnuCustomer_BDTrades.Text
            Add2HT(ofrmCustBDTrades, sender)
            ofrmCustBDTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_BrWiseSummary_BrWiseFNOM2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BrWiseSummary_BrWiseFNOM2MSummary.Click
        Try
            If ofrmBrWiseFNOM2MSummary Is Nothing OrElse ofrmBrWiseFNOM2MSummary.IsDisposed Then ofrmBrWiseFNOM2MSummary = New frmCombinedClPosition
            ofrmBrWiseFNOM2MSummary.MdiParent = Me
            ofrmBrWiseFNOM2MSummary.ReportType = eReportType.BrWiseFNOM2MSummary
            mnuCustomer_BrWiseSummary_BrWiseFNOM2MSummary.Enabled = False
            ofrmBrWiseFNOM2MSummary.Title = mnuCustomer_BrWiseSummary_BrWiseFNOM2MSummary.Text
            Add2HT(ofrmBrWiseFNOM2MSummary, sender)
            ofrmBrWiseFNOM2MSummary.Show()
            ofrmBrWiseFNOM2MSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_BrWiseSummary_BrWiseMCXSXFNOSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BrWiseSummary_BrWiseMCXSXFNOSummary.Click
        Try
            If ofrmBrWiseMCXSXFNOSummary Is Nothing OrElse ofrmBrWiseMCXSXFNOSummary.IsDisposed Then ofrmBrWiseMCXSXFNOSummary = New frmCombinedClPosition
            ofrmBrWiseMCXSXFNOSummary.MdiParent = Me
            ofrmBrWiseMCXSXFNOSummary.ReportType = eReportType.MCXSXFNOBRSUMM
            mnuCustomer_BrWiseSummary_BrWiseMCXSXFNOSummary.Enabled = False
            ofrmBrWiseMCXSXFNOSummary.Title = mnuCustomer_BrWiseSummary_BrWiseMCXSXFNOSummary.Text
            Add2HT(ofrmBrWiseMCXSXFNOSummary, sender)
            ofrmBrWiseMCXSXFNOSummary.Show()
            ofrmBrWiseMCXSXFNOSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_BrWiseSummary_HeirarchyWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BrWiseSummary_HeirarchyWise.Click
        Try
            If oFrmBranchWiseSummary Is Nothing OrElse oFrmBranchWiseSummary.IsDisposed Then oFrmBranchWiseSummary = New frmSummary
            oFrmBranchWiseSummary.MdiParent = Me
            oFrmBranchWiseSummary.ReportView = eReportViewType.BranchWiseSummary
            mnuCustomer_BrWiseSummary_HeirarchyWise.Enabled = False
            oFrmBranchWiseSummary.Title = mnuCustomer_BrWiseSummary_HeirarchyWise.Text
            Add2HT(oFrmBranchWiseSummary, sender)
            oFrmBranchWiseSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClWiseTOver_BCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClWiseTOver_BCash.Click
        Try
            If oFrmClwiseTOverBCash Is Nothing OrElse oFrmClwiseTOverBCash.IsDisposed Then oFrmClwiseTOverBCash = New frmClientRealTime
            oFrmClwiseTOverBCash.MdiParent = Me
            oFrmClwiseTOverBCash.ReportView = eReportViewType.CLwiseTOverBCash
            mnuCustomer_ClWiseTOver_BCash.Enabled = False
            oFrmClwiseTOverBCash.Title = mnuCustomer_ClWiseTOver_BCash.Text
            Add2HT(oFrmClwiseTOverBCash, sender)
            oFrmClwiseTOverBCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClWiseTOver_Cash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClWiseTOver_Cash.Click
        Try
            If oFrmClwiseTOverCash Is Nothing OrElse oFrmClwiseTOverCash.IsDisposed Then oFrmClwiseTOverCash = New frmClientRealTime
            oFrmClwiseTOverCash.MdiParent = Me
            oFrmClwiseTOverCash.ReportView = eReportViewType.CLwiseTOverOCash
            mnuCustomer_ClWiseTOver_Cash.Enabled = False
            oFrmClwiseTOverCash.Title = mnuCustomer_ClWiseTOver_Cash.Text
            Add2HT(oFrmClwiseTOverCash, sender)
            oFrmClwiseTOverCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClWiseTOver_Combined_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClWiseTOver_Combined.Click
        Try
            If oFrmCLwiseTOverCombined Is Nothing OrElse oFrmCLwiseTOverCombined.IsDisposed Then oFrmCLwiseTOverCombined = New frmClientRealTime
            oFrmCLwiseTOverCombined.MdiParent = Me
            oFrmCLwiseTOverCombined.ReportView = eReportViewType.CLwiseTOverCombined
            mnuCustomer_ClWiseTOver_Combined.Enabled = False
            oFrmCLwiseTOverCombined.Title = mnuCustomer_ClWiseTOver_Combined.Text
            Add2HT(oFrmCLwiseTOverCombined, sender)
            oFrmCLwiseTOverCombined.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClWiseTOver_FNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClWiseTOver_FNO.Click
        Try
            If oFrmCLwiseTOverFNO Is Nothing OrElse oFrmCLwiseTOverFNO.IsDisposed Then oFrmCLwiseTOverFNO = New frmClientRealTime
            oFrmCLwiseTOverFNO.MdiParent = Me
            oFrmCLwiseTOverFNO.ReportView = eReportViewType.CLwiseTOverFNO
            mnuCustomer_ClWiseTOver_FNO.Enabled = False
            oFrmCLwiseTOverFNO.Title = mnuCustomer_ClWiseTOver_FNO.Text
            Add2HT(oFrmCLwiseTOverFNO, sender)
            oFrmCLwiseTOverFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClWiseTOver_MCXSXCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClWiseTOver_MCXSXCash.Click
        Try
            If oFrmClwiseTOverMCXSXCash Is Nothing OrElse oFrmClwiseTOverMCXSXCash.IsDisposed Then oFrmClwiseTOverMCXSXCash = New frmClientRealTime
            oFrmClwiseTOverMCXSXCash.MdiParent = Me
            oFrmClwiseTOverMCXSXCash.ReportView = eReportViewType.CLwiseTOverMCXSXCash
            mnuCustomer_ClWiseTOver_MCXSXCash.Enabled = False
            oFrmClwiseTOverMCXSXCash.Title = mnuCustomer_ClWiseTOver_MCXSXCash.Text
            Add2HT(oFrmClwiseTOverMCXSXCash, sender)
            oFrmClwiseTOverMCXSXCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClWiseTOver_MCXSXFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClWiseTOver_MCXSXFNO.Click
        Try
            If oFrmCLwiseTOverMCXSXFNO Is Nothing OrElse oFrmCLwiseTOverMCXSXFNO.IsDisposed Then oFrmCLwiseTOverMCXSXFNO = New frmClientRealTime
            oFrmCLwiseTOverMCXSXFNO.MdiParent = Me
            oFrmCLwiseTOverMCXSXFNO.ReportView = eReportViewType.CLwiseTOverMCXSXFNO
            mnuCustomer_ClWiseTOver_MCXSXFNO.Enabled = False
            oFrmCLwiseTOverMCXSXFNO.Title = mnuCustomer_ClWiseTOver_MCXSXFNO.Text
            Add2HT(oFrmCLwiseTOverMCXSXFNO, sender)
            oFrmCLwiseTOverMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientBackOffDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientBackOffDetails.Click
        Try
            If oFrmClientBackOfficeDetails Is Nothing OrElse oFrmClientBackOfficeDetails.IsDisposed Then oFrmClientBackOfficeDetails = New frmDevXReport
            oFrmClientBackOfficeDetails.MdiParent = Me
            oFrmClientBackOfficeDetails.ReportView = eReportViewType.ClientBackOfficeDetails
            mnuCustomer_ClientBackOffDetails.Enabled = False
            oFrmClientBackOfficeDetails.Title = mnuCustomer_ClientBackOffDetails.Text
            Add2HT(oFrmClientBackOfficeDetails, sender)
            oFrmClientBackOfficeDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_CombinedSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_CombinedSummary.Click
        Try
            If ofrmCombinedSumm Is Nothing OrElse ofrmCombinedSumm.IsDisposed Then ofrmCombinedSumm = New frmClientRealTime
            ofrmCombinedSumm.MdiParent = Me
            ofrmCombinedSumm.ReportView = eReportViewType.CombinedClientSummary
            mnuCustomer_ClientSummary_CombinedSummary.Enabled = False
            ofrmCombinedSumm.Title = mnuCustomer_ClientSummary_CombinedSummary.Text
            Add2HT(ofrmCombinedSumm, sender)
            ofrmCombinedSumm.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_CombinedSummary1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_CombinedSummary1.Click
        Try
            If ofrmCombinedSummCashFONew Is Nothing OrElse ofrmCombinedSummCashFONew.IsDisposed Then ofrmCombinedSummCashFONew = New frmDevXReport
            ofrmCombinedSummCashFONew.MdiParent = Me
            ofrmCombinedSummCashFONew.ReportView = eReportViewType.CombinedSummaryCashFO
            mnuCustomer_ClientSummary_CombinedSummary1.Enabled = False
            ofrmCombinedSummCashFONew.Title = mnuCustomer_ClientSummary_CombinedSummary1.Text
            Add2HT(ofrmCombinedSummCashFONew, sender)
            ofrmCombinedSummCashFONew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_NFNOSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_NFNOSummary.Click
        Try
            If ofrmNFNOSumm Is Nothing OrElse ofrmNFNOSumm.IsDisposed Then ofrmNFNOSumm = New frmClientRealTime
            ofrmNFNOSumm.MdiParent = Me
            ofrmNFNOSumm.ReportView = eReportViewType.NseFNOClientSummary
            mnuCustomer_ClientSummary_NFNOSummary.Enabled = False
            ofrmNFNOSumm.Title = mnuCustomer_ClientSummary_NFNOSummary.Text
            Add2HT(ofrmNFNOSumm, sender)
            ofrmNFNOSumm.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_NseFnoSummaryNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_NseFnoSummaryNew.Click
        Try
            If ofrmNseFnoSummaryNew Is Nothing OrElse ofrmNseFnoSummaryNew.IsDisposed Then ofrmNseFnoSummaryNew = New frmDevXReport
            ofrmNseFnoSummaryNew.MdiParent = Me
            ofrmNseFnoSummaryNew.ReportView = eReportViewType.NSEFnoSummaryNew
            mnuCustomer_ClientSummary_NseFnoSummaryNew.Enabled = False
            ofrmNseFnoSummaryNew.Title = mnuCustomer_ClientSummary_NseFnoSummaryNew.Text
            Add2HT(ofrmNseFnoSummaryNew, sender)
            ofrmNseFnoSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_OverallCashSummaryNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_OverallCashSummaryNew.Click
        Try
            If ofrmOverallCashSummaryNew Is Nothing OrElse ofrmOverallCashSummaryNew.IsDisposed Then ofrmOverallCashSummaryNew = New frmDevXReport
            ofrmOverallCashSummaryNew.MdiParent = Me
            ofrmOverallCashSummaryNew.ReportView = eReportViewType.OverallCashSummaryNew
            mnuCustomer_ClientSummary_OverallCashSummaryNew.Enabled = False
            ofrmOverallCashSummaryNew.Title = mnuCustomer_ClientSummary_OverallCashSummaryNew.Text
            Add2HT(ofrmOverallCashSummaryNew, sender)
            ofrmOverallCashSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_ScripwiseCashSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_ScripwiseCashSummary.Click
        Try
            If ofrmScripwiseCashSumm Is Nothing OrElse ofrmScripwiseCashSumm.IsDisposed Then ofrmScripwiseCashSumm = New frmClientRealTime
            ofrmScripwiseCashSumm.MdiParent = Me
            ofrmScripwiseCashSumm.ReportView = eReportViewType.ScripwiseCashSummary
            mnuCustomer_ClientSummary_ScripwiseCashSummary.Enabled = False
            ofrmScripwiseCashSumm.Title = mnuCustomer_ClientSummary_ScripwiseCashSummary.Text
            Add2HT(ofrmScripwiseCashSumm, sender)
            ofrmScripwiseCashSumm.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMBSECashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMBSECashTO.Click
        Try
            If oFrmTMBSECashTO Is Nothing OrElse oFrmTMBSECashTO.IsDisposed Then oFrmTMBSECashTO = New frmClientRealTime
            oFrmTMBSECashTO.MdiParent = Me
            oFrmTMBSECashTO.ReportView = eReportViewType.TMBSECashTO
            mnuCustomer_Globe_TMTurnOverData_TMBSECashTO.Enabled = False
            oFrmTMBSECashTO.Title = mnuCustomer_Globe_TMTurnOverData_TMBSECashTO.Text
            Add2HT(oFrmTMBSECashTO, sender)
            oFrmTMBSECashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMCombinedTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMCombinedTO.Click
        Try
            If oFrmTMCombinedTO Is Nothing OrElse oFrmTMCombinedTO.IsDisposed Then oFrmTMCombinedTO = New frmClientRealTime
            oFrmTMCombinedTO.MdiParent = Me
            oFrmTMCombinedTO.ReportView = eReportViewType.TMCombinedTO
            mnuCustomer_Globe_TMTurnOverData_TMCombinedTO.Enabled = False
            oFrmTMCombinedTO.Title = mnuCustomer_Globe_TMTurnOverData_TMCombinedTO.Text
            Add2HT(oFrmTMCombinedTO, sender)
            oFrmTMCombinedTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMMCXCommTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMMCXCommTO.Click
        Try
            If oFrmTMMCXCommTO Is Nothing OrElse oFrmTMMCXCommTO.IsDisposed Then oFrmTMMCXCommTO = New frmClientRealTime
            oFrmTMMCXCommTO.MdiParent = Me
            oFrmTMMCXCommTO.ReportView = eReportViewType.TMMCXCommTO
            mnuCustomer_Globe_TMTurnOverData_TMMCXCommTO.Enabled = False
            oFrmTMMCXCommTO.Title = mnuCustomer_Globe_TMTurnOverData_TMMCXCommTO.Text
            Add2HT(oFrmTMMCXCommTO, sender)
            oFrmTMMCXCommTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMMCXCurrTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMMCXCurrTO.Click
        Try
            If oFrmTMMCXCurrTO Is Nothing OrElse oFrmTMMCXCurrTO.IsDisposed Then oFrmTMMCXCurrTO = New frmClientRealTime
            oFrmTMMCXCurrTO.MdiParent = Me
            oFrmTMMCXCurrTO.ReportView = eReportViewType.TMMCXCurrTO
            mnuCustomer_Globe_TMTurnOverData_TMMCXCurrTO.Enabled = False
            oFrmTMMCXCurrTO.Title = mnuCustomer_Globe_TMTurnOverData_TMMCXCurrTO.Text
            Add2HT(oFrmTMMCXCurrTO, sender)
            oFrmTMMCXCurrTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMMCXSXCashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMMCXSXCashTO.Click
        Try
            If oFrmTMMCXSXCashTO Is Nothing OrElse oFrmTMMCXSXCashTO.IsDisposed Then oFrmTMMCXSXCashTO = New frmClientRealTime
            oFrmTMMCXSXCashTO.MdiParent = Me
            oFrmTMMCXSXCashTO.ReportView = eReportViewType.TMMCXSXCashTO
            mnuCustomer_Globe_TMTurnOverData_TMMCXSXCashTO.Enabled = False
            oFrmTMMCXSXCashTO.Title = mnuCustomer_Globe_TMTurnOverData_TMMCXSXCashTO.Text
            Add2HT(oFrmTMMCXSXCashTO, sender)
            oFrmTMMCXSXCashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMMCXSXFNOTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMMCXSXFNOTO.Click
        Try
            If oFrmTMMCXSXFNOTO Is Nothing OrElse oFrmTMMCXSXFNOTO.IsDisposed Then oFrmTMMCXSXFNOTO = New frmClientRealTime
            oFrmTMMCXSXFNOTO.MdiParent = Me
            oFrmTMMCXSXFNOTO.ReportView = eReportViewType.TMMCXSXFNOTO
            mnuCustomer_Globe_TMTurnOverData_TMMCXSXFNOTO.Enabled = False
            oFrmTMMCXSXFNOTO.Title = mnuCustomer_Globe_TMTurnOverData_TMMCXSXFNOTO.Text
            Add2HT(oFrmTMMCXSXFNOTO, sender)
            oFrmTMMCXSXFNOTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMNCDEXCommTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMNCDEXCommTO.Click
        Try
            If oFrmTMNCDEXCommTO Is Nothing OrElse oFrmTMNCDEXCommTO.IsDisposed Then oFrmTMNCDEXCommTO = New frmClientRealTime
            oFrmTMNCDEXCommTO.MdiParent = Me
            oFrmTMNCDEXCommTO.ReportView = eReportViewType.TMNCDEXCommTO
            mnuCustomer_Globe_TMTurnOverData_TMNCDEXCommTO.Enabled = False
            oFrmTMNCDEXCommTO.Title = mnuCustomer_Globe_TMTurnOverData_TMNCDEXCommTO.Text
            Add2HT(oFrmTMNCDEXCommTO, sender)
            oFrmTMNCDEXCommTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMNSECashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMNSECashTO.Click
        Try
            If oFrmTMNSECashTO Is Nothing OrElse oFrmTMNSECashTO.IsDisposed Then oFrmTMNSECashTO = New frmClientRealTime
            oFrmTMNSECashTO.MdiParent = Me
            oFrmTMNSECashTO.ReportView = eReportViewType.TMNSECashTO
            mnuCustomer_Globe_TMTurnOverData_TMNSECashTO.Enabled = False
            oFrmTMNSECashTO.Title = mnuCustomer_Globe_TMTurnOverData_TMNSECashTO.Text
            Add2HT(oFrmTMNSECashTO, sender)
            oFrmTMNSECashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMNSECurrTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMNSECurrTO.Click
        Try
            If oFrmTMNSECurrTO Is Nothing OrElse oFrmTMNSECurrTO.IsDisposed Then oFrmTMNSECurrTO = New frmClientRealTime
            oFrmTMNSECurrTO.MdiParent = Me
            oFrmTMNSECurrTO.ReportView = eReportViewType.TMNSECurrTO
            mnuCustomer_Globe_TMTurnOverData_TMNSECurrTO.Enabled = False
            oFrmTMNSECurrTO.Title = mnuCustomer_Globe_TMTurnOverData_TMNSECurrTO.Text
            Add2HT(oFrmTMNSECurrTO, sender)
            oFrmTMNSECurrTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMNSEFNOTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMNSEFNOTO.Click
        Try
            If oFrmTMNSEFNOTO Is Nothing OrElse oFrmTMNSEFNOTO.IsDisposed Then oFrmTMNSEFNOTO = New frmClientRealTime
            oFrmTMNSEFNOTO.MdiParent = Me
            oFrmTMNSEFNOTO.ReportView = eReportViewType.TMNSEFNOTO
            mnuCustomer_Globe_TMTurnOverData_TMNSEFNOTO.Enabled = False
            oFrmTMNSEFNOTO.Title = mnuCustomer_Globe_TMTurnOverData_TMNSEFNOTO.Text
            Add2HT(oFrmTMNSEFNOTO, sender)
            oFrmTMNSEFNOTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_Globe_TMTurnOverData_TMOverAllCashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_Globe_TMTurnOverData_TMOverAllCashTO.Click
        Try
            If oFrmTMOverallCashTO Is Nothing OrElse oFrmTMOverallCashTO.IsDisposed Then oFrmTMOverallCashTO = New frmClientRealTime
            oFrmTMOverallCashTO.MdiParent = Me
            oFrmTMOverallCashTO.ReportView = eReportViewType.TMOverallCashTO
            mnuCustomer_Globe_TMTurnOverData_TMOverAllCashTO.Enabled = False
            oFrmTMOverallCashTO.Title = mnuCustomer_Globe_TMTurnOverData_TMOverAllCashTO.Text
            Add2HT(oFrmTMOverallCashTO, sender)
            oFrmTMOverallCashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_GrpWiseTOver_MCXSXCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_GrpWiseTOver_MCXSXCash.Click
        Try
            If oFrmGrpwiseTOverMCXSXCash Is Nothing OrElse oFrmGrpwiseTOverMCXSXCash.IsDisposed Then oFrmGrpwiseTOverMCXSXCash = New frmClientRealTime
            oFrmGrpwiseTOverMCXSXCash.MdiParent = Me
            oFrmGrpwiseTOverMCXSXCash.ReportView = eReportViewType.GrpwiseTOverMCXSXCash
            mnuCustomer_GrpWiseTOver_MCXSXCash.Enabled = False
            oFrmGrpwiseTOverMCXSXCash.Title = mnuCustomer_GrpWiseTOver_MCXSXCash.Text
            Add2HT(oFrmGrpwiseTOverMCXSXCash, sender)
            oFrmGrpwiseTOverMCXSXCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_GrpWiseTOver_MCXSXFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_GrpWiseTOver_MCXSXFNO.Click
        Try
            If oFrmGrpwiseTOverMCXSXFNO Is Nothing OrElse oFrmGrpwiseTOverMCXSXFNO.IsDisposed Then oFrmGrpwiseTOverMCXSXFNO = New frmClientRealTime
            oFrmGrpwiseTOverMCXSXFNO.MdiParent = Me
            oFrmGrpwiseTOverMCXSXFNO.ReportView = eReportViewType.GrpwiseTOverMCXSXFNO
            mnuCustomer_GrpWiseTOver_MCXSXFNO.Enabled = False
            oFrmGrpwiseTOverMCXSXFNO.Title = mnuCustomer_GrpWiseTOver_MCXSXFNO.Text
            Add2HT(oFrmGrpwiseTOverMCXSXFNO, sender)
            oFrmGrpwiseTOverMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_LastTrade_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_LastTrade.Click
        Try
            If ofrmCustomerLastTrade Is Nothing OrElse ofrmCustomerLastTrade.IsDisposed Then ofrmCustomerLastTrade = New frmDevXReport
            ofrmCustomerLastTrade.MdiParent = Me
            ofrmCustomerLastTrade.ReportView = eReportViewType.CustomerLastTrade
            mnuCustomer_LastTrade.Enabled = False
            ofrmCustomerLastTrade.Title = mnuCustomer_LastTrade.Text
            Add2HT(ofrmCustomerLastTrade, sender)
            ofrmCustomerLastTrade.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_MCXSXCashTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_MCXSXCashTrades.Click
        Try
            If ofrmCustMCXSXCashTrades Is Nothing OrElse ofrmCustMCXSXCashTrades.IsDisposed Then ofrmCustMCXSXCashTrades = New frmClientRealTime
            ofrmCustMCXSXCashTrades.MdiParent = Me
            ofrmCustMCXSXCashTrades.ReportView = eReportViewType.TradesMCXSXCash
            mnuCustomer_MCXSXCashTrades.Enabled = False
            ofrmCustMCXSXCashTrades.Title = mnuCustomer_MCXSXCashTrades.Text
            Add2HT(ofrmCustMCXSXCashTrades, sender)
            ofrmCustMCXSXCashTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_MCXSXFNOTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_MCXSXFNOTrades.Click
        Try
            If oFrmCustMCXSXFNOTrades Is Nothing OrElse oFrmCustMCXSXFNOTrades.IsDisposed Then oFrmCustMCXSXFNOTrades = New frmClientRealTime
            oFrmCustMCXSXFNOTrades.MdiParent = Me
            oFrmCustMCXSXFNOTrades.ReportView = eReportViewType.TradesMCXSXFNO
            mnuCustomer_MCXSXFNOTrades.Enabled = False
            oFrmCustMCXSXFNOTrades.Title = mnuCustomer_MCXSXFNOTrades.Text
            Add2HT(oFrmCustMCXSXFNOTrades, sender)
            oFrmCustMCXSXFNOTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ProfitLoss_ClWiseCFPLReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ProfitLoss_ClWiseCFPLReport.Click
        Try
            If ofrmCLWiseCFPL Is Nothing OrElse ofrmCLWiseCFPL.IsDisposed Then ofrmCLWiseCFPL = New frmClientRealTime
            ofrmCLWiseCFPL.MdiParent = Me
            ofrmCLWiseCFPL.ReportView = eReportViewType.CombinedCashPNL
            mnuCustomer_ProfitLoss_ClWiseCFPLReport.Enabled = False
            ofrmCLWiseCFPL.Title = mnuCustomer_ProfitLoss_ClWiseCFPLReport.Text
            Add2HT(ofrmCLWiseCFPL, sender)
            ofrmCLWiseCFPL.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ProfitLoss_ClWiseCashPLReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ProfitLoss_ClWiseCashPLReport.Click
        Try
            If ofrmCLWiseCashPL Is Nothing OrElse ofrmCLWiseCashPL.IsDisposed Then ofrmCLWiseCashPL = New frmClientRealTime
            ofrmCLWiseCashPL.MdiParent = Me
            ofrmCLWiseCashPL.ReportView = eReportViewType.CashProfitLoss
            mnuCustomer_ProfitLoss_ClWiseCashPLReport.Enabled = False
            ofrmCLWiseCashPL.Title = mnuCustomer_ProfitLoss_ClWiseCashPLReport.Text
            Add2HT(ofrmCLWiseCashPL, sender)
            ofrmCLWiseCashPL.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ProfitLoss_ClWiseFNOPLReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ProfitLoss_ClWiseFNOPLReport.Click
        Try
            If ofrmCLWiseFNOPL Is Nothing OrElse ofrmCLWiseFNOPL.IsDisposed Then ofrmCLWiseFNOPL = New frmClientRealTime
            ofrmCLWiseFNOPL.MdiParent = Me
            ofrmCLWiseFNOPL.ReportView = eReportViewType.FnoProfitLoss
            mnuCustomer_ProfitLoss_ClWiseFNOPLReport.Enabled = False
            ofrmCLWiseFNOPL.Title = mnuCustomer_ProfitLoss_ClWiseFNOPLReport.Text
            Add2HT(ofrmCLWiseFNOPL, sender)
            ofrmCLWiseFNOPL.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_CLWiseBCashTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_CLWiseBCashTerminal.Click
        Try
            If ofrmCLWiseBCashTerminal Is Nothing OrElse ofrmCLWiseBCashTerminal.IsDisposed Then ofrmCLWiseBCashTerminal = New frmClientRealTime
            ofrmCLWiseBCashTerminal.MdiParent = Me
            ofrmCLWiseBCashTerminal.ReportView = eReportViewType.CLWiseBCashTerminal
            mnuCustomer_TerminalSummary_CLWiseBCashTerminal.Enabled = False
            ofrmCLWiseBCashTerminal.Title = mnuCustomer_TerminalSummary_CLWiseBCashTerminal.Text
            Add2HT(ofrmCLWiseBCashTerminal, sender)
            ofrmCLWiseBCashTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_CLWiseMCXSXCashTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_CLWiseMCXSXCashTerminal.Click
        Try
            If ofrmCLWiseMCXSXCashTerminal Is Nothing OrElse ofrmCLWiseMCXSXCashTerminal.IsDisposed Then ofrmCLWiseMCXSXCashTerminal = New frmClientRealTime
            ofrmCLWiseMCXSXCashTerminal.MdiParent = Me
            ofrmCLWiseMCXSXCashTerminal.ReportView = eReportViewType.CLWiseMCXSXCashTerminal
            mnuCustomer_TerminalSummary_CLWiseMCXSXCashTerminal.Enabled = False
            ofrmCLWiseMCXSXCashTerminal.Title = mnuCustomer_TerminalSummary_CLWiseMCXSXCashTerminal.Text
            Add2HT(ofrmCLWiseMCXSXCashTerminal, sender)
            ofrmCLWiseMCXSXCashTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_CLWiseMCXSXFNOTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_CLWiseMCXSXFNOTerminal.Click
        Try
            If ofrmCLWiseMCXSXFNOTerminal Is Nothing OrElse ofrmCLWiseMCXSXFNOTerminal.IsDisposed Then ofrmCLWiseMCXSXFNOTerminal = New frmClientRealTime
            ofrmCLWiseMCXSXFNOTerminal.MdiParent = Me
            ofrmCLWiseMCXSXFNOTerminal.ReportView = eReportViewType.CLWiseMCXSXFNOTerminal
            mnuCustomer_TerminalSummary_CLWiseMCXSXFNOTerminal.Enabled = False
            ofrmCLWiseMCXSXFNOTerminal.Title = mnuCustomer_TerminalSummary_CLWiseMCXSXFNOTerminal.Text
            Add2HT(ofrmCLWiseMCXSXFNOTerminal, sender)
            ofrmCLWiseMCXSXFNOTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_CLWiseNCashTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_CLWiseNCashTerminal.Click
        Try
            If ofrmCLWiseNCashTerminal Is Nothing OrElse ofrmCLWiseNCashTerminal.IsDisposed Then ofrmCLWiseNCashTerminal = New frmClientRealTime
            ofrmCLWiseNCashTerminal.MdiParent = Me
            ofrmCLWiseNCashTerminal.ReportView = eReportViewType.CLWiseNCashTerminal
            mnuCustomer_TerminalSummary_CLWiseNCashTerminal.Enabled = False
            ofrmCLWiseNCashTerminal.Title = mnuCustomer_TerminalSummary_CLWiseNCashTerminal.Text
            Add2HT(ofrmCLWiseNCashTerminal, sender)
            ofrmCLWiseNCashTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_CLWiseNFNOTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_CLWiseNFNOTerminal.Click
        Try
            If ofrmCLWiseNFNOTerminal Is Nothing OrElse ofrmCLWiseNFNOTerminal.IsDisposed Then ofrmCLWiseNFNOTerminal = New frmClientRealTime
            ofrmCLWiseNFNOTerminal.MdiParent = Me
            ofrmCLWiseNFNOTerminal.ReportView = eReportViewType.CLWiseNFNOTerminal
            mnuCustomer_TerminalSummary_CLWiseNFNOTerminal.Enabled = False
            ofrmCLWiseNFNOTerminal.Title = mnuCustomer_TerminalSummary_CLWiseNFNOTerminal.Text
            Add2HT(ofrmCLWiseNFNOTerminal, sender)
            ofrmCLWiseNFNOTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_CombinedTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_CombinedTerminal.Click
        Try
            If ofrmCombinedTerminal Is Nothing OrElse ofrmCombinedTerminal.IsDisposed Then ofrmCombinedTerminal = New frmClientRealTime
            ofrmCombinedTerminal.MdiParent = Me
            ofrmCombinedTerminal.ReportView = eReportViewType.CombinedTerminal
            mnuCustomer_TerminalSummary_CombinedTerminal.Enabled = False
            ofrmCombinedTerminal.Title = mnuCustomer_TerminalSummary_CombinedTerminal.Text
            Add2HT(ofrmCombinedTerminal, sender)
            ofrmCombinedTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_MCXSXCashTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_MCXSXCashTerminal.Click
        Try
            If ofrmMCXSXCashTerminal Is Nothing OrElse ofrmMCXSXCashTerminal.IsDisposed Then ofrmMCXSXCashTerminal = New frmClientRealTime
            ofrmMCXSXCashTerminal.MdiParent = Me
            ofrmMCXSXCashTerminal.ReportView = eReportViewType.MCXSXCashTerminal
            mnuCustomer_TerminalSummary_MCXSXCashTerminal.Enabled = False
            ofrmMCXSXCashTerminal.Title = mnuCustomer_TerminalSummary_MCXSXCashTerminal.Text
            Add2HT(ofrmMCXSXCashTerminal, sender)
            ofrmMCXSXCashTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_MCXSXFNOTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_MCXSXFNOTerminal.Click
        Try
            If ofrmMCXSXFNOTerminal Is Nothing OrElse ofrmMCXSXFNOTerminal.IsDisposed Then ofrmMCXSXFNOTerminal = New frmClientRealTime
            ofrmMCXSXFNOTerminal.MdiParent = Me
            ofrmMCXSXFNOTerminal.ReportView = eReportViewType.MCXSXFNOTerminal
            mnuCustomer_TerminalSummary_MCXSXFNOTerminal.Enabled = False
            ofrmMCXSXFNOTerminal.Title = mnuCustomer_TerminalSummary_MCXSXFNOTerminal.Text
            Add2HT(ofrmMCXSXFNOTerminal, sender)
            ofrmMCXSXFNOTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_NBCashTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_NBCashTerminal.Click
        Try
            If ofrmNBCashTerminal Is Nothing OrElse ofrmNBCashTerminal.IsDisposed Then ofrmNBCashTerminal = New frmClientRealTime
            ofrmNBCashTerminal.MdiParent = Me
            ofrmNBCashTerminal.ReportView = eReportViewType.NBCashTerminal
            mnuCustomer_TerminalSummary_NBCashTerminal.Enabled = False
            ofrmNBCashTerminal.Title = mnuCustomer_TerminalSummary_NBCashTerminal.Text
            ofrmNBCashTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_NCashTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_NCashTerminal.Click
        Try
            If ofrmNCashTerminal Is Nothing OrElse ofrmNCashTerminal.IsDisposed Then ofrmNCashTerminal = New frmClientRealTime
            ofrmNCashTerminal.MdiParent = Me
            ofrmNCashTerminal.ReportView = eReportViewType.NseCashTerminal
            mnuCustomer_TerminalSummary_NCashTerminal.Enabled = False
            ofrmNCashTerminal.Title = mnuCustomer_TerminalSummary_NCashTerminal.Text
            ofrmNCashTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_NFNOTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_NFNOTerminal.Click
        Try
            If ofrmNFNOTerminal Is Nothing OrElse ofrmNFNOTerminal.IsDisposed Then ofrmNFNOTerminal = New frmClientRealTime
            ofrmNFNOTerminal.MdiParent = Me
            ofrmNFNOTerminal.ReportView = eReportViewType.NseFNOTerminal
            mnuCustomer_TerminalSummary_NFNOTerminal.Enabled = False
            ofrmNFNOTerminal.Title = mnuCustomer_TerminalSummary_NFNOTerminal.Text
            ofrmNFNOTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ApprovedUnapproved_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ApprovedUnapproved.Click
        Try
            If ofrmApprovedUnapproved Is Nothing OrElse ofrmApprovedUnapproved.IsDisposed Then ofrmApprovedUnapproved = New frmDevXReport
            ofrmApprovedUnapproved.MdiParent = Me
            ofrmApprovedUnapproved.ReportView = eReportViewType.ApprovedUnapproved
            mnuTradesData_ApprovedUnapproved.Enabled = False
            ofrmApprovedUnapproved.Title = mnuTradesData_ApprovedUnapproved.Text
            Add2HT(ofrmApprovedUnapproved, sender)
            ofrmApprovedUnapproved.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_BSEFno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_BSEFno.Click
        Try
            If oFrmBseFNOTrades Is Nothing OrElse oFrmBseFNOTrades.IsDisposed Then oFrmBseFNOTrades = New frmClientRealTime
            oFrmBseFNOTrades.MdiParent = Me
            oFrmBseFNOTrades.ReportView = eReportViewType.TradesBseFNO
            mnuTradesData_BSEFno.Enabled = False
            oFrmBseFNOTrades.Title = mnuTradesData_BSEFno.Text
            Add2HT(oFrmBseFNOTrades, sender)
            oFrmBseFNOTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_MCXSXCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_MCXSXCash.Click
        Try
            If oFrmMCXSXCashTrades Is Nothing OrElse oFrmMCXSXCashTrades.IsDisposed Then oFrmMCXSXCashTrades = New frmClientRealTime
            oFrmMCXSXCashTrades.MdiParent = Me
            oFrmMCXSXCashTrades.ReportView = eReportViewType.TradesMCXSXCash
            mnuTradesData_MCXSXCash.Enabled = False
            oFrmMCXSXCashTrades.Title = mnuTradesData_MCXSXCash.Text
            Add2HT(oFrmMCXSXCashTrades, sender)
            oFrmMCXSXCashTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_MCXSXFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_MCXSXFNO.Click
        Try
            If oFrmMCXSXFNOTrades Is Nothing OrElse oFrmMCXSXFNOTrades.IsDisposed Then oFrmMCXSXFNOTrades = New frmClientRealTime
            oFrmMCXSXFNOTrades.MdiParent = Me
            oFrmMCXSXFNOTrades.ReportView = eReportViewType.TradesMCXSXFNO
            mnuTradesData_MCXSXFNO.Enabled = False
            oFrmMCXSXFNOTrades.Title = mnuTradesData_MCXSXFNO.Text
            Add2HT(oFrmMCXSXFNOTrades, sender)
            oFrmMCXSXFNOTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_Position_ClientWisePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_Position_ClientWisePosnLimit.Click
        Try
            If ofrmClientWisePosnLimit Is Nothing OrElse ofrmClientWisePosnLimit.IsDisposed Then ofrmClientWisePosnLimit = New frmClientRealTime
            ofrmClientWisePosnLimit.MdiParent = Me
            ofrmClientWisePosnLimit.ReportView = eReportViewType.ClientWisePosnLimit
            mnuTradesData_Position_ClientWisePosnLimit.Enabled = False
            ofrmClientWisePosnLimit.Title = mnuTradesData_Position_ClientWisePosnLimit.Text
            Add2HT(ofrmClientWisePosnLimit, sender)
            ofrmClientWisePosnLimit.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_Position_TradingMemberLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_Position_TradingMemberLimit.Click
        Try
            If ofrmTradingMemberPosnLimit Is Nothing OrElse ofrmTradingMemberPosnLimit.IsDisposed Then ofrmTradingMemberPosnLimit = New frmClientRealTime
            ofrmTradingMemberPosnLimit.MdiParent = Me
            ofrmTradingMemberPosnLimit.ReportView = eReportViewType.TradingMemberPosnLimit
            mnuTradesData_Position_TradingMemberLimit.Enabled = False
            ofrmTradingMemberPosnLimit.Title = mnuTradesData_Position_TradingMemberLimit.Text
            Add2HT(ofrmTradingMemberPosnLimit, sender)
            ofrmTradingMemberPosnLimit.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_SLBM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_SLBM.Click
        Try
            If oFrmSLBMTrades Is Nothing OrElse oFrmSLBMTrades.IsDisposed Then oFrmSLBMTrades = New frmClientRealTime
            oFrmSLBMTrades.MdiParent = Me
            oFrmSLBMTrades.ReportView = eReportViewType.SLBM_Trades
            mnuTradesData_SLBM.Enabled = False
            oFrmSLBMTrades.Title = mnuTradesData_SLBM.Text
            Add2HT(oFrmSLBMTrades, sender)
            oFrmSLBMTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXCash.Click
        Try
            If oFrmAllIntraQtyMCXSXCash Is Nothing OrElse oFrmAllIntraQtyMCXSXCash.IsDisposed Then oFrmAllIntraQtyMCXSXCash = New frmClientRealTime
            oFrmAllIntraQtyMCXSXCash.MdiParent = Me
            oFrmAllIntraQtyMCXSXCash.ReportView = eReportViewType.AllCLIntraQtyMCXSXCash
            mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXCash.Enabled = False
            oFrmAllIntraQtyMCXSXCash.Title = mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXCash.Text
            Add2HT(oFrmAllIntraQtyMCXSXCash, sender)
            oFrmAllIntraQtyMCXSXCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXFNO.Click
        Try
            If oFrmAllIntraQtyMCXSXFNO Is Nothing OrElse oFrmAllIntraQtyMCXSXFNO.IsDisposed Then oFrmAllIntraQtyMCXSXFNO = New frmClientRealTime
            oFrmAllIntraQtyMCXSXFNO.MdiParent = Me
            oFrmAllIntraQtyMCXSXFNO.ReportView = eReportViewType.AllClIntraQtyMCXSXFNO
            mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXFNO.Enabled = False
            oFrmAllIntraQtyMCXSXFNO.Title = mnuTradesData_ScripWiseData_ALLCLIntraQtyMCXSXFNO.Text
            Add2HT(oFrmAllIntraQtyMCXSXFNO, sender)
            oFrmAllIntraQtyMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXCashQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXCashQty.Click
        Try
            If ofrmCombinedMCXSXCashQty Is Nothing OrElse ofrmCombinedMCXSXCashQty.IsDisposed Then ofrmCombinedMCXSXCashQty = New frmCombinedClPosition
            ofrmCombinedMCXSXCashQty.MdiParent = Me
            ofrmCombinedMCXSXCashQty.ReportType = eReportType.CombinedCashQty_MCXSXCOMM
            mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXCashQty.Enabled = False
            ofrmCombinedMCXSXCashQty.Title = mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXCashQty.Text
            Add2HT(ofrmCombinedMCXSXCashQty, sender)
            ofrmCombinedMCXSXCashQty.Show()
            ofrmCombinedMCXSXCashQty.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXFNOQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXFNOQty.Click
        Try
            If ofrmCombinedMCXSXFNOQty Is Nothing OrElse ofrmCombinedMCXSXFNOQty.IsDisposed Then ofrmCombinedMCXSXFNOQty = New frmCombinedClPosition
            ofrmCombinedMCXSXFNOQty.MdiParent = Me
            ofrmCombinedMCXSXFNOQty.ReportType = eReportType.CombinedQtyNew_MCXSXComm
            mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXFNOQty.Enabled = False
            ofrmCombinedMCXSXFNOQty.Title = mnuTradesData_ScripWiseData_CombinedScripWiseMCXSXFNOQty.Text
            Add2HT(ofrmCombinedMCXSXFNOQty, sender)
            ofrmCombinedMCXSXFNOQty.Show()
            ofrmCombinedMCXSXFNOQty.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_ScripAnalysis_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_ScripAnalysis.Click
        Try
            If ofrmScripAnalysis Is Nothing OrElse ofrmScripAnalysis.IsDisposed Then ofrmScripAnalysis = New frmCombinedClPosition
            ofrmScripAnalysis.MdiParent = Me
            ofrmScripAnalysis.ReportType = eReportType.ScripAnalysis
            mnuTradesData_ScripWiseData_ScripAnalysis.Enabled = False
            ofrmScripAnalysis.Title = mnuTradesData_ScripWiseData_ScripAnalysis.Text
            Add2HT(ofrmScripAnalysis, sender)
            ofrmScripAnalysis.Show()
            ofrmScripAnalysis.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_BranchwiseTurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_BranchwiseTurnOver.Click
        Try
            If g_oFrmBranchwiseTurnOver Is Nothing OrElse g_oFrmBranchwiseTurnOver.IsDisposed Then g_oFrmBranchwiseTurnOver = New frmDevXReport
            g_oFrmBranchwiseTurnOver.MdiParent = Me
            g_oFrmBranchwiseTurnOver.ReportView = eReportViewType.AllSegBranchWiseTO
            mnuTradesData_TurnoverData_BranchwiseTurnOver.Enabled = False
            g_oFrmBranchwiseTurnOver.Title = mnuTradesData_TurnoverData_BranchwiseTurnOver.Text
            Add2HT(g_oFrmBranchwiseTurnOver, sender)
            g_oFrmBranchwiseTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_MCXSXCashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_MCXSXCashTO.Click
        Try
            If ofrmMCXSXCashTO Is Nothing OrElse ofrmMCXSXCashTO.IsDisposed Then ofrmMCXSXCashTO = New frmClientRealTime
            ofrmMCXSXCashTO.MdiParent = Me
            ofrmMCXSXCashTO.ReportView = eReportViewType.TotalMCXSXCashTO
            mnuTradesData_TurnoverData_MCXSXCashTO.Enabled = False
            ofrmMCXSXCashTO.Title = mnuTradesData_TurnoverData_MCXSXCashTO.Text
            Add2HT(ofrmMCXSXCashTO, sender)
            ofrmMCXSXCashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_MCXSXFNOTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_MCXSXFNOTO.Click
        Try
            If ofrmMCXSXFNOTO Is Nothing OrElse ofrmMCXSXFNOTO.IsDisposed Then ofrmMCXSXFNOTO = New frmClientRealTime
            ofrmMCXSXFNOTO.MdiParent = Me
            ofrmMCXSXFNOTO.ReportView = eReportViewType.TotalMCXSXFNOTO
            mnuTradesData_TurnoverData_MCXSXFNOTO.Enabled = False
            ofrmMCXSXFNOTO.Title = mnuTradesData_TurnoverData_MCXSXFNOTO.Text
            Add2HT(ofrmMCXSXFNOTO, sender)
            ofrmMCXSXFNOTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ALM_FNOReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ALM_FNOReport.Click
        Try
            If oFrmALMFnoReport Is Nothing OrElse oFrmALMFnoReport.IsDisposed Then oFrmALMFnoReport = New frmDevXReport
            oFrmALMFnoReport.MdiParent = Me
            oFrmALMFnoReport.ReportView = eReportViewType.AlmFnoReport
            mnuMyReports_ALM_FNOReport.Enabled = False
            oFrmALMFnoReport.Title = mnuMyReports_ALM_FNOReport.Text
            Add2HT(oFrmALMFnoReport, sender)
            oFrmALMFnoReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ALM_M2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ALM_M2MReport.Click
        Try
            If oFrmALMM2mReport Is Nothing OrElse oFrmALMM2mReport.IsDisposed Then oFrmALMM2mReport = New frmDevXReport
            oFrmALMM2mReport.MdiParent = Me
            oFrmALMM2mReport.ReportView = eReportViewType.AlmM2MReport
            mnuMyReports_ALM_M2MReport.Enabled = False
            oFrmALMM2mReport.Title = mnuMyReports_ALM_M2MReport.Text
            Add2HT(oFrmALMM2mReport, sender)
            oFrmALMM2mReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_AllSegmentGrossMargin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_AllSegmentGrossMargin.Click
        Try
            If oFrmAllSegmentGrossMargin Is Nothing OrElse oFrmAllSegmentGrossMargin.IsDisposed Then oFrmAllSegmentGrossMargin = New frmDevXReport
            oFrmAllSegmentGrossMargin.MdiParent = Me
            oFrmAllSegmentGrossMargin.ReportView = eReportViewType.AllSegmentGrossMargin
            mnuMyReports_AllSegmentGrossMargin.Enabled = False
            oFrmAllSegmentGrossMargin.Title = mnuMyReports_AllSegmentGrossMargin.Text
            Add2HT(oFrmAllSegmentGrossMargin, sender)
            oFrmAllSegmentGrossMargin.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_AllSegmentM2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_AllSegmentM2MReport.Click
        Try
            If oFrmAllSegmentM2MReport Is Nothing OrElse oFrmAllSegmentM2MReport.IsDisposed Then oFrmAllSegmentM2MReport = New frmDevXReport
            oFrmAllSegmentM2MReport.MdiParent = Me
            oFrmAllSegmentM2MReport.ReportView = eReportViewType.AllSegmentM2MReport
            mnuMyReports_AllSegmentM2MReport.Enabled = False
            oFrmAllSegmentM2MReport.Title = mnuMyReports_AllSegmentM2MReport.Text
            Add2HT(oFrmAllSegmentM2MReport, sender)
            oFrmAllSegmentM2MReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_BranchORZoneWiseUncoveredReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_BranchORZoneWiseUncoveredReport.Click
        Try
            If oFrmBranchORZoneWiseUncoveredReport Is Nothing OrElse oFrmBranchORZoneWiseUncoveredReport.IsDisposed Then oFrmBranchORZoneWiseUncoveredReport = New frmDevXReport
            oFrmBranchORZoneWiseUncoveredReport.MdiParent = Me
            oFrmBranchORZoneWiseUncoveredReport.ReportView = eReportViewType.BranchOrZoneWiseUncoveredReport
            mnuMyReports_BranchORZoneWiseUncoveredReport.Enabled = False
            oFrmBranchORZoneWiseUncoveredReport.Title = mnuMyReports_BranchORZoneWiseUncoveredReport.Text
            Add2HT(oFrmBranchORZoneWiseUncoveredReport, sender)
            oFrmBranchORZoneWiseUncoveredReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_BranchWiseScripConcentrationReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_BranchWiseScripConcentrationReport.Click
        Try
            If oFrmBranchWiseScripConcentrationReport Is Nothing OrElse oFrmBranchWiseScripConcentrationReport.IsDisposed Then oFrmBranchWiseScripConcentrationReport = New frmDevXReport
            oFrmBranchWiseScripConcentrationReport.MdiParent = Me
            oFrmBranchWiseScripConcentrationReport.ReportView = eReportViewType.BranchWiseScripConcentrationReport
            mnuMyReports_BranchWiseScripConcentrationReport.Enabled = False
            oFrmBranchWiseScripConcentrationReport.Title = mnuMyReports_BranchWiseScripConcentrationReport.Text
            Add2HT(oFrmBranchWiseScripConcentrationReport, sender)
            oFrmBranchWiseScripConcentrationReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_CON_ConsolidateReportNEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_CON_ConsolidateReportNEW.Click
        Try
            If oFrmCONConsolidatedReportNew Is Nothing OrElse oFrmCONConsolidatedReportNew.IsDisposed Then oFrmCONConsolidatedReportNew = New frmDevXReport
            oFrmCONConsolidatedReportNew.MdiParent = Me
            oFrmCONConsolidatedReportNew.ReportView = eReportViewType.ConsortiumConsolidateReportNew
            mnuMyReports_CON_ConsolidateReportNEW.Enabled = False
            oFrmCONConsolidatedReportNew.Title = mnuMyReports_CON_ConsolidateReportNEW.Text
            Add2HT(oFrmCONConsolidatedReportNew, sender)
            oFrmCONConsolidatedReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ChequeDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ChequeDetails.Click
        Try
            If oFrmChequeDetails Is Nothing OrElse oFrmChequeDetails.IsDisposed Then oFrmChequeDetails = New frmDevXReport
            oFrmChequeDetails.MdiParent = Me
            oFrmChequeDetails.ReportView = eReportViewType.ClientWiseChequeBounce
            mnuMyReports_ChequeDetails.Enabled = False
            oFrmChequeDetails.Title = mnuMyReports_ChequeDetails.Text
            Add2HT(oFrmChequeDetails, sender)
            oFrmChequeDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ClientExposureReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ClientExposureReport.Click
        Try
            If oFrmClientExposureReport Is Nothing OrElse oFrmClientExposureReport.IsDisposed Then oFrmClientExposureReport = New frmDevXReport
            oFrmClientExposureReport.MdiParent = Me
            oFrmClientExposureReport.ReportView = eReportViewType.ClientExposureReport
            mnuMyReports_ClientExposureReport.Enabled = False
            oFrmClientExposureReport.Title = mnuMyReports_ClientExposureReport.Text
            Add2HT(oFrmClientExposureReport, sender)
            oFrmClientExposureReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ClientWiseScripWiseVarMgn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ClientWiseScripWiseVarMgn.Click
        Try
            If oFrmClientWiseScripWiseVarMgn Is Nothing OrElse oFrmClientWiseScripWiseVarMgn.IsDisposed Then oFrmClientWiseScripWiseVarMgn = New frmDevXReport
            oFrmClientWiseScripWiseVarMgn.MdiParent = Me
            oFrmClientWiseScripWiseVarMgn.ReportView = eReportViewType.ClientWiseScripWiseVarMgn
            mnuMyReports_ClientWiseScripWiseVarMgn.Enabled = False
            oFrmClientWiseScripWiseVarMgn.Title = mnuMyReports_ClientWiseScripWiseVarMgn.Text
            Add2HT(oFrmClientWiseScripWiseVarMgn, sender)
            oFrmClientWiseScripWiseVarMgn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ClientWiseUncoveredReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ClientWiseUncoveredReport.Click
        Try
            If oFrmClientWiseUncoveredReport Is Nothing OrElse oFrmClientWiseUncoveredReport.IsDisposed Then oFrmClientWiseUncoveredReport = New frmDevXReport
            oFrmClientWiseUncoveredReport.MdiParent = Me
            oFrmClientWiseUncoveredReport.ReportView = eReportViewType.ClientWiseUncoveredReport
            mnuMyReports_ClientWiseUncoveredReport.Enabled = False
            oFrmClientWiseUncoveredReport.Title = mnuMyReports_ClientWiseUncoveredReport.Text
            Add2HT(oFrmClientWiseUncoveredReport, sender)
            oFrmClientWiseUncoveredReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_CombineCashFNOSummNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_CombineCashFNOSummNew.Click
        Try
            If ofrmCombinedSummNew Is Nothing OrElse ofrmCombinedSummNew.IsDisposed Then ofrmCombinedSummNew = New frmDevXReport
            ofrmCombinedSummNew.MdiParent = Me
            ofrmCombinedSummNew.ReportView = eReportViewType.CombinedClientSummaryNew
            mnuMyReports_CombineCashFNOSummNew.Enabled = False
            ofrmCombinedSummNew.Title = mnuMyReports_CombineCashFNOSummNew.Text
            Add2HT(ofrmCombinedSummNew, sender)
            ofrmCombinedSummNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Consortium_MarginReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Consortium_MarginReport.Click
        Try
            If oFrmConsortiumMarginReport Is Nothing OrElse oFrmConsortiumMarginReport.IsDisposed Then oFrmConsortiumMarginReport = New frmDevXReport
            oFrmConsortiumMarginReport.MdiParent = Me
            oFrmConsortiumMarginReport.ReportView = eReportViewType.ConsortiumMarginReport
            mnuMyReports_Consortium_MarginReport.Enabled = False
            oFrmConsortiumMarginReport.Title = mnuMyReports_Consortium_MarginReport.Text
            Add2HT(oFrmConsortiumMarginReport, sender)
            oFrmConsortiumMarginReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Consortium_OverAllCashSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Consortium_OverAllCashSummary.Click
        Try
            If oFrmConsortiumOverAllCashSummary Is Nothing OrElse oFrmConsortiumOverAllCashSummary.IsDisposed Then oFrmConsortiumOverAllCashSummary = New frmDevXReport
            oFrmConsortiumOverAllCashSummary.MdiParent = Me
            oFrmConsortiumOverAllCashSummary.ReportView = eReportViewType.ConsortiumOverAllCashSummary
            mnuMyReports_Consortium_OverAllCashSummary.Enabled = False
            oFrmConsortiumOverAllCashSummary.Title = mnuMyReports_Consortium_OverAllCashSummary.Text
            Add2HT(oFrmConsortiumOverAllCashSummary, sender)
            oFrmConsortiumOverAllCashSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EnrichM2MReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EnrichM2MReportNew.Click
        Try
            If oFrmEnrichM2MReportNew Is Nothing OrElse oFrmEnrichM2MReportNew.IsDisposed Then oFrmEnrichM2MReportNew = New frmDevXReport
            oFrmEnrichM2MReportNew.MdiParent = Me
            oFrmEnrichM2MReportNew.ReportView = eReportViewType.EnrichM2MReportNew
            mnuMyReports_EnrichM2MReportNew.Enabled = False
            oFrmEnrichM2MReportNew.Title = mnuMyReports_EnrichM2MReportNew.Text
            Add2HT(oFrmEnrichM2MReportNew, sender)
            oFrmEnrichM2MReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Enrich_DayendM2MreportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Enrich_DayendM2MreportNew.Click
        Try
            If oFrmErichDayEndM2MReportNew Is Nothing OrElse oFrmErichDayEndM2MReportNew.IsDisposed Then oFrmErichDayEndM2MReportNew = New frmDevXReport
            oFrmErichDayEndM2MReportNew.MdiParent = Me
            oFrmErichDayEndM2MReportNew.ReportView = eReportViewType.EnrichDayEndM2MReportNew
            mnuMyReports_Enrich_DayendM2MreportNew.Enabled = False
            oFrmErichDayEndM2MReportNew.Title = mnuMyReports_Enrich_DayendM2MreportNew.Text
            Add2HT(oFrmErichDayEndM2MReportNew, sender)
            oFrmErichDayEndM2MReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EquityRMSReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EquityRMSReport.Click
        Try
            If oFrmEquityRMSReport Is Nothing OrElse oFrmEquityRMSReport.IsDisposed Then oFrmEquityRMSReport = New frmDevXReport
            oFrmEquityRMSReport.MdiParent = Me
            oFrmEquityRMSReport.ReportView = eReportViewType.EquityRMSReport
            mnuMyReports_EquityRMSReport.Enabled = False
            oFrmEquityRMSReport.Title = mnuMyReports_EquityRMSReport.Text
            Add2HT(oFrmEquityRMSReport, sender)
            oFrmEquityRMSReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_FNOM2MSummaryVI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_FNOM2MSummaryVI.Click
        Try
            If oFrmFNOM2MSummaryVI Is Nothing OrElse oFrmFNOM2MSummaryVI.IsDisposed Then oFrmFNOM2MSummaryVI = New frmDevXReport
            oFrmFNOM2MSummaryVI.MdiParent = Me
            oFrmFNOM2MSummaryVI.ReportView = eReportViewType.FNOM2MSummaryVI
            mnuMyReports_FNOM2MSummaryVI.Enabled = False
            oFrmFNOM2MSummaryVI.Title = mnuMyReports_FNOM2MSummaryVI.Text
            Add2HT(oFrmFNOM2MSummaryVI, sender)
            oFrmFNOM2MSummaryVI.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_FOSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_FOSummary.Click
        Try
            If oFrmFOSummary Is Nothing OrElse oFrmFOSummary.IsDisposed Then oFrmFOSummary = New frmDevXReport
            oFrmFOSummary.MdiParent = Me
            oFrmFOSummary.ReportView = eReportViewType.FOSummary
            mnuMyReports_FOSummary.Enabled = False
            oFrmFOSummary.Title = mnuMyReports_FOSummary.Text
            Add2HT(oFrmFOSummary, sender)
            oFrmFOSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_FnoM2MSummaryVNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_FnoM2MSummaryVNew.Click
        Try
            If oFrmFnom2msummaryVNew Is Nothing OrElse oFrmFnom2msummaryVNew.IsDisposed Then oFrmFnom2msummaryVNew = New frmdevx2
            oFrmFnom2msummaryVNew.MdiParent = Me
            oFrmFnom2msummaryVNew.ReportView = eReportViewType.FnoM2MSummaryVNew
            mnuMyReports_FnoM2MSummaryVNew.Enabled = False
            oFrmFnom2msummaryVNew.Title = mnuMyReports_FnoM2MSummaryVNew.Text
            Add2HT(oFrmFnom2msummaryVNew, sender)
            oFrmFnom2msummaryVNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Fut_NBFCRiskReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Fut_NBFCRiskReport.Click
        Try
            If oFrmNBFCRiskReport Is Nothing OrElse oFrmNBFCRiskReport.IsDisposed Then oFrmNBFCRiskReport = New frmDevXReport
            oFrmNBFCRiskReport.MdiParent = Me
            oFrmNBFCRiskReport.ReportView = eReportViewType.NBFCRiskReport
            mnuMyReports_Fut_NBFCRiskReport.Enabled = False
            oFrmNBFCRiskReport.Title = mnuMyReports_Fut_NBFCRiskReport.Text
            Add2HT(oFrmNBFCRiskReport, sender)
            oFrmNBFCRiskReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_GlobeSMS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_GlobeSMS.Click
        Try
            If oFrmGlobeSMSReport Is Nothing OrElse oFrmGlobeSMSReport.IsDisposed Then oFrmGlobeSMSReport = New frmDevXReport
            oFrmGlobeSMSReport.MdiParent = Me
            oFrmGlobeSMSReport.ReportView = eReportViewType.GlobeSMSReport
            mnuMyReports_GlobeSMS.Enabled = False
            oFrmGlobeSMSReport.Title = mnuMyReports_GlobeSMS.Text
            Add2HT(oFrmGlobeSMSReport, sender)
            oFrmGlobeSMSReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ClLedgerSummaryNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ClLedgerSummaryNew.Click
        Try
            If oFrmGlobeClLedgerSummaryNew Is Nothing OrElse oFrmGlobeClLedgerSummaryNew.IsDisposed Then oFrmGlobeClLedgerSummaryNew = New frmDevXReport
            oFrmGlobeClLedgerSummaryNew.MdiParent = Me
            oFrmGlobeClLedgerSummaryNew.ReportView = eReportViewType.GlobeClLedgerSummaryNew
            mnuMyReports_Globe_ClLedgerSummaryNew.Enabled = False
            oFrmGlobeClLedgerSummaryNew.Title = mnuMyReports_Globe_ClLedgerSummaryNew.Text
            Add2HT(oFrmGlobeClLedgerSummaryNew, sender)
            oFrmGlobeClLedgerSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ClWiseObligationDetailsNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ClWiseObligationDetailsNew.Click
        Try
            If oFrmGlobeClWiseOblDetailsNew Is Nothing OrElse oFrmGlobeClWiseOblDetailsNew.IsDisposed Then oFrmGlobeClWiseOblDetailsNew = New frmDevXReport
            oFrmGlobeClWiseOblDetailsNew.MdiParent = Me
            oFrmGlobeClWiseOblDetailsNew.ReportView = eReportViewType.GlobeClWiseObligationDetailsNew
            mnuMyReports_Globe_ClWiseObligationDetailsNew.Enabled = False
            oFrmGlobeClWiseOblDetailsNew.Title = mnuMyReports_Globe_ClWiseObligationDetailsNew.Text
            Add2HT(oFrmGlobeClWiseOblDetailsNew, sender)
            oFrmGlobeClWiseOblDetailsNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_CurrencyM2MSummNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_CurrencyM2MSummNew.Click
        Try
            If oFrmGlobeCurrencyM2MSummaryNew Is Nothing OrElse oFrmGlobeCurrencyM2MSummaryNew.IsDisposed Then oFrmGlobeCurrencyM2MSummaryNew = New frmDevXReport
            oFrmGlobeCurrencyM2MSummaryNew.MdiParent = Me
            oFrmGlobeCurrencyM2MSummaryNew.ReportView = eReportViewType.GlobeCurrencyM2MSummaryNEW
            mnuMyReports_Globe_CurrencyM2MSummNew.Enabled = False
            oFrmGlobeCurrencyM2MSummaryNew.Title = mnuMyReports_Globe_CurrencyM2MSummNew.Text
            Add2HT(oFrmGlobeCurrencyM2MSummaryNew, sender)
            oFrmGlobeCurrencyM2MSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_CurrencyM2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_CurrencyM2MSummary.Click
        Try
            If oFrmGlobeCurrencyM2MSummary Is Nothing OrElse oFrmGlobeCurrencyM2MSummary.IsDisposed Then oFrmGlobeCurrencyM2MSummary = New frmClientRealTime
            oFrmGlobeCurrencyM2MSummary.MdiParent = Me
            oFrmGlobeCurrencyM2MSummary.ReportView = eReportViewType.GlobeCurrencyM2MSummary
            mnuMyReports_Globe_CurrencyM2MSummary.Enabled = False
            oFrmGlobeCurrencyM2MSummary.Title = mnuMyReports_Globe_CurrencyM2MSummary.Text
            Add2HT(oFrmGlobeCurrencyM2MSummary, sender)
            oFrmGlobeCurrencyM2MSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ExchangeWiseMargin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ExchangeWiseMargin.Click
        Try
            If oFrmGlobeExchangeWiseMarginReport Is Nothing OrElse oFrmGlobeExchangeWiseMarginReport.IsDisposed Then oFrmGlobeExchangeWiseMarginReport = New frmDevXReport
            oFrmGlobeExchangeWiseMarginReport.MdiParent = Me
            oFrmGlobeExchangeWiseMarginReport.ReportView = eReportViewType.GlobeExchangeWiseMarginReport
            mnuMyReports_Globe_ExchangeWiseMargin.Enabled = False
            oFrmGlobeExchangeWiseMarginReport.Title = mnuMyReports_Globe_ExchangeWiseMargin.Text
            Add2HT(oFrmGlobeExchangeWiseMarginReport, sender)
            oFrmGlobeExchangeWiseMarginReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_StockPayoutReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_StockPayoutReport.Click
        Try
            If oFrmGlobeStockPayoutReport Is Nothing OrElse oFrmGlobeStockPayoutReport.IsDisposed Then oFrmGlobeStockPayoutReport = New frmClientRealTime
            oFrmGlobeStockPayoutReport.MdiParent = Me
            oFrmGlobeStockPayoutReport.ReportView = eReportViewType.GlobeStockPayoutReport
            mnuMyReports_Globe_StockPayoutReport.Enabled = False
            oFrmGlobeStockPayoutReport.Title = mnuMyReports_Globe_StockPayoutReport.Text
            Add2HT(oFrmGlobeStockPayoutReport, sender)
            oFrmGlobeStockPayoutReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_StressPoint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_StressPoint.Click
        Try
            If oFrmStressPoint Is Nothing OrElse oFrmStressPoint.IsDisposed Then oFrmStressPoint = New frmDevXReport
            oFrmStressPoint.MdiParent = Me
            oFrmStressPoint.ReportView = eReportViewType.StressPoint
            mnuMyReports_Globe_StressPoint.Enabled = False
            oFrmStressPoint.Title = mnuMyReports_Globe_StressPoint.Text
            Add2HT(oFrmStressPoint, sender)
            oFrmStressPoint.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_JMRiskReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_JMRiskReport.Click
        Try
            If oFrmJMRiskReport Is Nothing OrElse oFrmJMRiskReport.IsDisposed Then oFrmJMRiskReport = New frmDevXReport
            oFrmJMRiskReport.MdiParent = Me
            oFrmJMRiskReport.ReportView = eReportViewType.JMRiskReport
            mnuMyReports_JMRiskReport.Enabled = False
            oFrmJMRiskReport.Title = mnuMyReports_JMRiskReport.Text
            Add2HT(oFrmJMRiskReport, sender)
            oFrmJMRiskReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_JM_AllSegmentSummReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_JM_AllSegmentSummReport.Click
        Try
            If oFrmJMAllSegSummReport Is Nothing OrElse oFrmJMAllSegSummReport.IsDisposed Then oFrmJMAllSegSummReport = New frmDevXReport
            oFrmJMAllSegSummReport.MdiParent = Me
            oFrmJMAllSegSummReport.ReportView = eReportViewType.JMAllSegSummaryReport
            mnuMyReports_JM_AllSegmentSummReport.Enabled = False
            oFrmJMAllSegSummReport.Title = mnuMyReports_JM_AllSegmentSummReport.Text
            Add2HT(oFrmJMAllSegSummReport, sender)
            oFrmJMAllSegSummReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_KYN_FNOM2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_KYN_FNOM2MSummary.Click
        Try
            If oFrmKYNFNOM2MSummary Is Nothing OrElse oFrmKYNFNOM2MSummary.IsDisposed Then oFrmKYNFNOM2MSummary = New frmClientRealTime
            oFrmKYNFNOM2MSummary.MdiParent = Me
            oFrmKYNFNOM2MSummary.ReportView = eReportViewType.KYNFNOM2MSummary
            mnuMyReports_KYN_FNOM2MSummary.Enabled = False
            oFrmKYNFNOM2MSummary.Title = mnuMyReports_KYN_FNOM2MSummary.Text
            Add2HT(oFrmKYNFNOM2MSummary, sender)
            oFrmKYNFNOM2MSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MTMFNOSUMMARY_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MTMFNOSUMMARY.Click
        Try
            If oFrmMTMFNOSummary Is Nothing OrElse oFrmMTMFNOSummary.IsDisposed Then oFrmMTMFNOSummary = New frmClientRealTime
            oFrmMTMFNOSummary.MdiParent = Me
            oFrmMTMFNOSummary.ReportView = eReportViewType.MTMFNOSUMMARY
            mnuMyReports_MTMFNOSUMMARY.Enabled = False
            oFrmMTMFNOSummary.Title = mnuMyReports_MTMFNOSUMMARY.Text
            Add2HT(oFrmMTMFNOSummary, sender)
            oFrmMTMFNOSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MarginShortfallReply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MarginShortfallReply.Click
        Try
            If oFrmMarginShortfallReply Is Nothing OrElse oFrmMarginShortfallReply.IsDisposed Then oFrmMarginShortfallReply = New frmDevXReport
            oFrmMarginShortfallReply.MdiParent = Me
            oFrmMarginShortfallReply.ReportView = eReportViewType.MarginShortfallReply
            mnuMyReports_MarginShortfallReply.Enabled = False
            oFrmMarginShortfallReply.Title = mnuMyReports_MarginShortfallReply.Text
            Add2HT(oFrmMarginShortfallReply, sender)
            oFrmMarginShortfallReply.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Margin_Comm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Margin_Comm.Click
        Try
            If ofrmCommMgnShortFall IsNot Nothing AndAlso Not ofrmCommMgnShortFall.IsDisposed Then ofrmCommMgnShortFall.Close()
            If ofrmCommMgnShortFall Is Nothing OrElse ofrmCommMgnShortFall.IsDisposed Then ofrmCommMgnShortFall = New frmDevXReport
            ofrmCommMgnShortFall.MdiParent = Me
            ofrmCommMgnShortFall.ReportView = eReportViewType.CommMgnShortFall
            mnuMyReports_Margin_Comm.Enabled = False
            ofrmCommMgnShortFall.Title = mnuMyReports_Margin_Comm.Text
            Add2HT(ofrmCommMgnShortFall, sender)
            ofrmCommMgnShortFall.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MyRepMarginShortFallCurrFO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MyRepMarginShortFallCurrFO.Click
        Try
            If g_ofrmDevXReportMarginShortFallCurrFO Is Nothing OrElse g_ofrmDevXReportMarginShortFallCurrFO.IsDisposed Then g_ofrmDevXReportMarginShortFallCurrFO = New frmDevXReport
            g_ofrmDevXReportMarginShortFallCurrFO.MdiParent = Me
            g_ofrmDevXReportMarginShortFallCurrFO.ReportView = eReportViewType.MarginShortFallCurrFO
            mnuMyReports_MyRepMarginShortFallCurrFO.Enabled = False
            g_ofrmDevXReportMarginShortFallCurrFO.Title = mnuMyReports_MyRepMarginShortFallCurrFO.Text
            Add2HT(g_ofrmDevXReportMarginShortFallCurrFO, sender)
            g_ofrmDevXReportMarginShortFallCurrFO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_OnlineRiskMonitor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_OnlineRiskMonitor.Click
        Try
            If oFrmOnlineRiskMonitor Is Nothing OrElse oFrmOnlineRiskMonitor.IsDisposed Then oFrmOnlineRiskMonitor = New frmDevXReport
            oFrmOnlineRiskMonitor.MdiParent = Me
            oFrmOnlineRiskMonitor.ReportView = eReportViewType.OnlineRiskMonitor
            mnuMyReports_OnlineRiskMonitor.Enabled = False
            oFrmOnlineRiskMonitor.Title = mnuMyReports_OnlineRiskMonitor.Text
            Add2HT(oFrmOnlineRiskMonitor, sender)
            oFrmOnlineRiskMonitor.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_OnlineRiskMonitorFamily_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_OnlineRiskMonitorFamily.Click
        Try
            If oFrmOnlineRiskMonitorFamily Is Nothing OrElse oFrmOnlineRiskMonitorFamily.IsDisposed Then oFrmOnlineRiskMonitorFamily = New frmDevXReport
            oFrmOnlineRiskMonitorFamily.MdiParent = Me
            oFrmOnlineRiskMonitorFamily.ReportView = eReportViewType.OnlineRiskMonitorFamily
            mnuMyReports_OnlineRiskMonitorFamily.Enabled = False
            oFrmOnlineRiskMonitorFamily.Title = mnuMyReports_OnlineRiskMonitorFamily.Text
            Add2HT(oFrmOnlineRiskMonitorFamily, sender)
            oFrmOnlineRiskMonitorFamily.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_23LegReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_23LegReport.Click
        Try
            If oFrm23LegReport Is Nothing OrElse oFrm23LegReport.IsDisposed Then oFrm23LegReport = New frmDevXReport
            oFrm23LegReport.MdiParent = Me
            oFrm23LegReport.ReportView = eReportViewType.TwoThreeLegReport
            mnuMyReports_RelianceReport_23LegReport.Enabled = False
            oFrm23LegReport.Title = mnuMyReports_RelianceReport_23LegReport.Text
            Add2HT(oFrm23LegReport, sender)
            oFrm23LegReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_MTFLiveReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_MTFLiveReport.Click
        Try
            If oFrmMTFLiveReport Is Nothing OrElse oFrmMTFLiveReport.IsDisposed Then oFrmMTFLiveReport = New frmDevXReport
            oFrmMTFLiveReport.MdiParent = Me
            oFrmMTFLiveReport.ReportView = eReportViewType.MTFLiveReport
            mnuMyReports_RelianceReport_MTFLiveReport.Enabled = False
            oFrmMTFLiveReport.Title = mnuMyReports_RelianceReport_MTFLiveReport.Text
            Add2HT(oFrmMTFLiveReport, sender)
            oFrmMTFLiveReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_RelBOReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_RelBOReport.Click
        Try
            If oFrmRelBOReport Is Nothing OrElse oFrmRelBOReport.IsDisposed Then oFrmRelBOReport = New frmDevXReport
            oFrmRelBOReport.MdiParent = Me
            oFrmRelBOReport.ReportView = eReportViewType.RelBOReport
            mnuMyReports_RelianceReport_RelBOReport.Enabled = False
            oFrmRelBOReport.Title = mnuMyReports_RelianceReport_RelBOReport.Text
            Add2HT(oFrmRelBOReport, sender)
            oFrmRelBOReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_RelCOReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_RelCOReport.Click
        Try
            If oFrmRelCOReport Is Nothing OrElse oFrmRelCOReport.IsDisposed Then oFrmRelCOReport = New frmDevXReport
            oFrmRelCOReport.MdiParent = Me
            oFrmRelCOReport.ReportView = eReportViewType.RelCOReport
            mnuMyReports_RelianceReport_RelCOReport.Enabled = False
            oFrmRelCOReport.Title = mnuMyReports_RelianceReport_RelCOReport.Text
            Add2HT(oFrmRelCOReport, sender)
            oFrmRelCOReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_RelHoldingReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_RelHoldingReport.Click
        Try
            If oFrmRelHoldingReport Is Nothing OrElse oFrmRelHoldingReport.IsDisposed Then oFrmRelHoldingReport = New frmDevXReport
            oFrmRelHoldingReport.MdiParent = Me
            oFrmRelHoldingReport.ReportView = eReportViewType.RelHoldingReport
            mnuMyReports_RelianceReport_RelHoldingReport.Enabled = False
            oFrmRelHoldingReport.Title = mnuMyReports_RelianceReport_RelHoldingReport.Text
            Add2HT(oFrmRelHoldingReport, sender)
            oFrmRelHoldingReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_RelPositionConversionReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_RelPositionConversionReport.Click
        Try
            If oFrmRelPositionConversionReport Is Nothing OrElse oFrmRelPositionConversionReport.IsDisposed Then oFrmRelPositionConversionReport = New frmDevXReport
            oFrmRelPositionConversionReport.MdiParent = Me
            oFrmRelPositionConversionReport.ReportView = eReportViewType.RelPositionConversionReport
            mnuMyReports_RelianceReport_RelPositionConversionReport.Enabled = False
            oFrmRelPositionConversionReport.Title = mnuMyReports_RelianceReport_RelPositionConversionReport.Text
            Add2HT(oFrmRelPositionConversionReport, sender)
            oFrmRelPositionConversionReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_RelTradesDataNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_RelTradesDataNew.Click
        Try
            If ofrmTradesDataNew Is Nothing OrElse ofrmTradesDataNew.IsDisposed Then ofrmTradesDataNew = New frmDevXReport
            ofrmTradesDataNew.MdiParent = Me
            ofrmTradesDataNew.ReportView = eReportViewType.TradesDataNew
            mnuMyReports_RelianceReport_RelTradesDataNew.Enabled = False
            ofrmTradesDataNew.Title = mnuMyReports_RelianceReport_RelTradesDataNew.Text
            Add2HT(ofrmTradesDataNew, sender)
            ofrmTradesDataNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_SecurityMargin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_SecurityMargin.Click
        Try
            If ofrmSecurityMargin Is Nothing OrElse ofrmSecurityMargin.IsDisposed Then ofrmSecurityMargin = New frmDevXReport
            ofrmSecurityMargin.MdiParent = Me
            ofrmSecurityMargin.ReportView = eReportViewType.SecurityMargin
            mnuMyReports_RelianceReport_SecurityMargin.Enabled = False
            ofrmSecurityMargin.Title = mnuMyReports_RelianceReport_SecurityMargin.Text
            Add2HT(ofrmSecurityMargin, sender)
            ofrmSecurityMargin.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_TradingWithoutMoney_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_TradingWithoutMoney.Click
        Try
            If oFrmTradingWithoutMoney Is Nothing OrElse oFrmTradingWithoutMoney.IsDisposed Then oFrmTradingWithoutMoney = New frmDevXReport
            oFrmTradingWithoutMoney.MdiParent = Me
            oFrmTradingWithoutMoney.ReportView = eReportViewType.TradingWithoutMoney
            mnuMyReports_RelianceReport_TradingWithoutMoney.Enabled = False
            oFrmTradingWithoutMoney.Title = mnuMyReports_RelianceReport_TradingWithoutMoney.Text
            Add2HT(oFrmTradingWithoutMoney, sender)
            oFrmTradingWithoutMoney.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RiskManagement_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RiskManagement.Click
        Try
            If ofrmRiskManagement Is Nothing OrElse ofrmRiskManagement.IsDisposed Then ofrmRiskManagement = New frmDevXReport
            ofrmRiskManagement.MdiParent = Me
            ofrmRiskManagement.ReportView = eReportViewType.RiskManagement
            mnuMyReports_RiskManagement.Enabled = False
            ofrmRiskManagement.Title = mnuMyReports_RiskManagement.Text
            Add2HT(ofrmRiskManagement, sender)
            ofrmRiskManagement.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RiskMonitoring_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RiskMonitoring.Click
        Try
            If oFrmRiskMonitoring Is Nothing OrElse oFrmRiskMonitoring.IsDisposed Then oFrmRiskMonitoring = New frmDevXReport
            oFrmRiskMonitoring.MdiParent = Me
            oFrmRiskMonitoring.ReportView = eReportViewType.RiskMonitoring
            mnuMyReports_RiskMonitoring.Enabled = False
            oFrmRiskMonitoring.Title = mnuMyReports_RiskMonitoring.Text
            Add2HT(oFrmRiskMonitoring, sender)
            oFrmRiskMonitoring.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RiskMonitoringSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RiskMonitoringSummary.Click
        Try
            If oFrmRiskMonitoringSummary Is Nothing OrElse oFrmRiskMonitoringSummary.IsDisposed Then oFrmRiskMonitoringSummary = New frmDevXReport
            oFrmRiskMonitoringSummary.MdiParent = Me
            oFrmRiskMonitoringSummary.ReportView = eReportViewType.RiskMonitoringSummary
            mnuMyReports_RiskMonitoringSummary.Enabled = False
            oFrmRiskMonitoringSummary.Title = mnuMyReports_RiskMonitoringSummary.Text
            Add2HT(oFrmRiskMonitoringSummary, sender)
            oFrmRiskMonitoringSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ScripConcentration_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ScripConcentration.Click
        Try
            If ofrmScripConcentration Is Nothing OrElse ofrmScripConcentration.IsDisposed Then ofrmScripConcentration = New frmDevXReport
            ofrmScripConcentration.MdiParent = Me
            ofrmScripConcentration.ReportView = eReportViewType.ScripConcentration
            mnuMyReports_ScripConcentration.Enabled = False
            ofrmScripConcentration.Title = mnuMyReports_ScripConcentration.Text
            Add2HT(ofrmScripConcentration, sender)
            ofrmScripConcentration.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_SmsEmailReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_SmsEmailReport.Click
        Try
            If oFrmDisplayDataSms Is Nothing OrElse oFrmDisplayDataSms.IsDisposed Then oFrmDisplayDataSms = New frmDisplayDataNew
            oFrmDisplayDataSms.MdiParent = Me
            oFrmDisplayDataSms.ReportView = eReportViewType.DisplayDataSms
            mnuMyReports_SmsEmailReport.Enabled = False
            oFrmDisplayDataSms.Title = mnuMyReports_SmsEmailReport.Text
            Add2HT(oFrmDisplayDataSms, sender)
            oFrmDisplayDataSms.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_SurveillanceData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_SurveillanceData.Click
        Try
            If oFrmSurveillanceData Is Nothing OrElse oFrmSurveillanceData.IsDisposed Then oFrmSurveillanceData = New frmDevXReport
            oFrmSurveillanceData.MdiParent = Me
            oFrmSurveillanceData.ReportView = eReportViewType.SurveillanceData
            mnuMyReports_SurveillanceData.Enabled = False
            oFrmSurveillanceData.Title = mnuMyReports_SurveillanceData.Text
            Add2HT(oFrmSurveillanceData, sender)
            oFrmSurveillanceData.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_VEN_CombinedReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_VEN_CombinedReport.Click
        Try
            If oFrmVENCombinedReport Is Nothing OrElse oFrmVENCombinedReport.IsDisposed Then oFrmVENCombinedReport = New frmRMSReports(eReportViewType.CombinedReport)
            oFrmVENCombinedReport.MdiParent = Me
            mnuMyReports_VEN_CombinedReport.Enabled = False
            oFrmVENCombinedReport.Title = mnuMyReports_VEN_CombinedReport.Text
            Add2HT(oFrmVENCombinedReport, sender)
            oFrmVENCombinedReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_VEN_FNOM2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_VEN_FNOM2MSummary.Click
        Try
            If oFrmDorlalixFNOM2MSummary Is Nothing OrElse oFrmDorlalixFNOM2MSummary.IsDisposed Then oFrmDorlalixFNOM2MSummary = New frmClientRealTime
            oFrmDorlalixFNOM2MSummary.MdiParent = Me
            oFrmDorlalixFNOM2MSummary.ReportView = eReportViewType.DorlalixFNOM2MSummary
            mnuMyReports_VEN_FNOM2MSummary.Enabled = False
            oFrmDorlalixFNOM2MSummary.Title = mnuMyReports_VEN_FNOM2MSummary.Text
            Add2HT(oFrmDorlalixFNOM2MSummary, sender)
            oFrmDorlalixFNOM2MSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_VenScripConc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_VenScripConc.Click
        Try
            If oFrmVenScripConcReport Is Nothing OrElse oFrmVenScripConcReport.IsDisposed Then oFrmVenScripConcReport = New frmDevXReport
            oFrmVenScripConcReport.MdiParent = Me
            oFrmVenScripConcReport.ReportView = eReportViewType.VenScripConc
            mnuMyReports_VenScripConc.Enabled = False
            oFrmVenScripConcReport.Title = mnuMyReports_VenScripConc.Text
            Add2HT(oFrmVenScripConcReport, sender)
            oFrmVenScripConcReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Ven_Marginshortfall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Ven_Marginshortfall.Click
        Try
            If oFrmVenMarginshortfall Is Nothing OrElse oFrmVenMarginshortfall.IsDisposed Then oFrmVenMarginshortfall = New frmDevXReport
            oFrmVenMarginshortfall.MdiParent = Me
            oFrmVenMarginshortfall.ReportView = eReportViewType.VenMarginShortfall
            mnuMyReports_Ven_Marginshortfall.Enabled = False
            oFrmVenMarginshortfall.Title = mnuMyReports_Ven_Marginshortfall.Text
            Add2HT(oFrmVenMarginshortfall, sender)
            oFrmVenMarginshortfall.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ven_BillDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ven_BillDetails.Click
        Try
            If ofrmVenBillDetails Is Nothing OrElse ofrmVenBillDetails.IsDisposed Then ofrmVenBillDetails = New frmDevXReport
            ofrmVenBillDetails.MdiParent = Me
            ofrmVenBillDetails.ReportView = eReportViewType.BillDetails
            mnuMyReports_ven_BillDetails.Enabled = False
            ofrmVenBillDetails.Title = mnuMyReports_ven_BillDetails.Text
            Add2HT(ofrmVenBillDetails, sender)
            ofrmVenBillDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ven_SecurityObli_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ven_SecurityObli.Click
        Try
            If oFrmSecurityObli Is Nothing OrElse oFrmSecurityObli.IsDisposed Then oFrmSecurityObli = New frmDevXReport
            oFrmSecurityObli.MdiParent = Me
            oFrmSecurityObli.ReportView = eReportViewType.SecurityObligation
            mnuMyReports_ven_SecurityObli.Enabled = False
            oFrmSecurityObli.Title = mnuMyReports_ven_SecurityObli.Text
            Add2HT(oFrmSecurityObli, sender)
            oFrmSecurityObli.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Report7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Report7.Click
        Try
            If oFrmReport7 Is Nothing OrElse oFrmReport7.IsDisposed Then oFrmReport7 = New frmDevXReport
            oFrmReport7.MdiParent = Me
            oFrmReport7.ReportView = eReportViewType.Report7
            mnuMyReports_Report7.Enabled = False
            oFrmReport7.Title = mnuMyReports_Report7.Text
            Add2HT(oFrmReport7, sender)
            oFrmReport7.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_DayEndSMSSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_DayEndSMSSummary.Click
        Try
            If oFrmDayEndSMSSummary Is Nothing OrElse oFrmDayEndSMSSummary.IsDisposed Then oFrmDayEndSMSSummary = New frmRMSReports(eReportViewType.DayEndSMSSummary)
            oFrmDayEndSMSSummary.MdiParent = Me
            mnuMyReports_DayEndSMSSummary.Enabled = False
            oFrmDayEndSMSSummary.Title = mnuMyReports_DayEndSMSSummary.Text
            Add2HT(oFrmDayEndSMSSummary, sender)
            oFrmDayEndSMSSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_M2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_M2MReport.Click
        Try
            If oFrmGlobeM2MReport Is Nothing OrElse oFrmGlobeM2MReport.IsDisposed Then oFrmGlobeM2MReport = New frmClientRealTime
            oFrmGlobeM2MReport.MdiParent = Me
            oFrmGlobeM2MReport.ReportView = eReportViewType.GlobeM2MReport
            mnuMyReports_Globe_M2MReport.Enabled = False
            oFrmGlobeM2MReport.Title = mnuMyReports_Globe_M2MReport.Text
            Add2HT(oFrmGlobeM2MReport, sender)
            oFrmGlobeM2MReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ClLedgerSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ClLedgerSummary.Click
        Try
            If oFrmGlobeClLedgerSummary Is Nothing OrElse oFrmGlobeClLedgerSummary.IsDisposed Then oFrmGlobeClLedgerSummary = New frmClientRealTime
            oFrmGlobeClLedgerSummary.MdiParent = Me
            oFrmGlobeClLedgerSummary.ReportView = eReportViewType.GlobeClLedgerSummary
            mnuMyReports_Globe_ClLedgerSummary.Enabled = False
            oFrmGlobeClLedgerSummary.Title = mnuMyReports_Globe_ClLedgerSummary.Text
            Add2HT(oFrmGlobeClLedgerSummary, sender)
            oFrmGlobeClLedgerSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ClWiseScripWisePortFolio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ClWiseScripWisePortFolio.Click
        Try
            If oFrmGlobeClWiseScripWisePortfolio Is Nothing OrElse oFrmGlobeClWiseScripWisePortfolio.IsDisposed Then oFrmGlobeClWiseScripWisePortfolio = New frmDevXReport
            oFrmGlobeClWiseScripWisePortfolio.MdiParent = Me
            oFrmGlobeClWiseScripWisePortfolio.ReportView = eReportViewType.GlobeClWiseScripWisePortFolio
            mnuMyReports_Globe_ClWiseScripWisePortFolio.Enabled = False
            oFrmGlobeClWiseScripWisePortfolio.Title = mnuMyReports_Globe_ClWiseScripWisePortFolio.Text
            Add2HT(oFrmGlobeClWiseScripWisePortfolio, sender)
            oFrmGlobeClWiseScripWisePortfolio.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ElmeVexCashFNOMarginCoverReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ElmeVexCashFNOMarginCoverReport.Click
        Try
            If oFrmElmeVexCashFNOMarginCoverReport Is Nothing OrElse oFrmElmeVexCashFNOMarginCoverReport.IsDisposed Then oFrmElmeVexCashFNOMarginCoverReport = New frmDevXReport
            oFrmElmeVexCashFNOMarginCoverReport.MdiParent = Me
            oFrmElmeVexCashFNOMarginCoverReport.ReportView = eReportViewType.RiskManagementNew10
            mnuMyReports_ElmeVexCashFNOMarginCoverReport.Enabled = False
            oFrmElmeVexCashFNOMarginCoverReport.Title = mnuMyReports_ElmeVexCashFNOMarginCoverReport.Text
            Add2HT(oFrmElmeVexCashFNOMarginCoverReport, sender)
            oFrmElmeVexCashFNOMarginCoverReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EnrichM2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EnrichM2MReport.Click
        Try
            If oFrmEnrichM2MReport Is Nothing OrElse oFrmEnrichM2MReport.IsDisposed Then oFrmEnrichM2MReport = New frmDevXReport
            oFrmEnrichM2MReport.MdiParent = Me
            oFrmEnrichM2MReport.ReportView = eReportViewType.RiskManagementNew6
            mnuMyReports_EnrichM2MReport.Enabled = False
            oFrmEnrichM2MReport.Title = mnuMyReports_EnrichM2MReport.Text
            Add2HT(oFrmEnrichM2MReport, sender)
            oFrmEnrichM2MReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Raldavel_OptionFNOM2M_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Raldavel_OptionFNOM2M.Click
        Try
            If oFrmRaldavelOptionFNOM2M Is Nothing OrElse oFrmRaldavelOptionFNOM2M.IsDisposed Then oFrmRaldavelOptionFNOM2M = New frmDevXReport
            oFrmRaldavelOptionFNOM2M.MdiParent = Me
            oFrmRaldavelOptionFNOM2M.ReportView = eReportViewType.RMSRaldavelOptionFNOM2M
            mnuMyReports_Raldavel_OptionFNOM2M.Enabled = False
            oFrmRaldavelOptionFNOM2M.Title = mnuMyReports_Raldavel_OptionFNOM2M.Text
            Add2HT(oFrmRaldavelOptionFNOM2M, sender)
            oFrmRaldavelOptionFNOM2M.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Alvomex_CombinedM2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Alvomex_CombinedM2MReport.Click
        Try
            If oFrmAlvomexCombinedM2MReport Is Nothing OrElse oFrmAlvomexCombinedM2MReport.IsDisposed Then oFrmAlvomexCombinedM2MReport = New frmDevXReport
            oFrmAlvomexCombinedM2MReport.MdiParent = Me
            oFrmAlvomexCombinedM2MReport.ReportView = eReportViewType.AlvomexCombinedM2MReport
            mnuMyReports_Alvomex_CombinedM2MReport.Enabled = False
            oFrmAlvomexCombinedM2MReport.Title = mnuMyReports_Alvomex_CombinedM2MReport.Text
            Add2HT(oFrmAlvomexCombinedM2MReport, sender)
            oFrmAlvomexCombinedM2MReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Alvomex_CombinedM2MReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Alvomex_CombinedM2MReportNew.Click
        Try
            If oFrmAlvomexCombinedM2MReportNew Is Nothing OrElse oFrmAlvomexCombinedM2MReportNew.IsDisposed Then oFrmAlvomexCombinedM2MReportNew = New frmDevXReport
            oFrmAlvomexCombinedM2MReportNew.MdiParent = Me
            oFrmAlvomexCombinedM2MReportNew.ReportView = eReportViewType.AlvomexCombinedM2MReportNew
            mnuMyReports_Alvomex_CombinedM2MReportNew.Enabled = False
            oFrmAlvomexCombinedM2MReportNew.Title = mnuMyReports_Alvomex_CombinedM2MReportNew.Text
            Add2HT(oFrmAlvomexCombinedM2MReportNew, sender)
            oFrmAlvomexCombinedM2MReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Alvomex_M2MreportIII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Alvomex_M2MreportIII.Click
        Try
            If oFrmAlvomexM2MReportIII Is Nothing OrElse oFrmAlvomexM2MReportIII.IsDisposed Then oFrmAlvomexM2MReportIII = New frmDevXReport
            oFrmAlvomexM2MReportIII.MdiParent = Me
            oFrmAlvomexM2MReportIII.ReportView = eReportViewType.AlvomexM2MReportIII
            mnuMyReports_Alvomex_M2MreportIII.Enabled = False
            oFrmAlvomexM2MReportIII.Title = mnuMyReports_Alvomex_M2MreportIII.Text
            Add2HT(oFrmAlvomexM2MReportIII, sender)
            oFrmAlvomexM2MReportIII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Alvomex_M2MreportIIINew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Alvomex_M2MreportIIINew.Click
        Try
            If oFrmAlvomexM2MReportIIINew Is Nothing OrElse oFrmAlvomexM2MReportIIINew.IsDisposed Then oFrmAlvomexM2MReportIIINew = New frmDevXReport
            oFrmAlvomexM2MReportIIINew.MdiParent = Me
            oFrmAlvomexM2MReportIIINew.ReportView = eReportViewType.AlvomexM2MReportIIINew
            mnuMyReports_Alvomex_M2MreportIIINew.Enabled = False
            oFrmAlvomexM2MReportIIINew.Title = mnuMyReports_Alvomex_M2MreportIIINew.Text
            Add2HT(oFrmAlvomexM2MReportIIINew, sender)
            oFrmAlvomexM2MReportIIINew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_DayEndMgnRep_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_DayEndMgnRep.Click
        Try
            If ofrmDayEndMgnRep Is Nothing OrElse ofrmDayEndMgnRep.IsDisposed Then ofrmDayEndMgnRep = New frmDevXReport
            ofrmDayEndMgnRep.MdiParent = Me
            ofrmDayEndMgnRep.ReportView = eReportViewType.EndRiskReport
            mnuMyReports_DayEndMgnRep.Enabled = False
            ofrmDayEndMgnRep.Title = mnuMyReports_DayEndMgnRep.Text
            Add2HT(ofrmDayEndMgnRep, sender)
            ofrmDayEndMgnRep.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Galvetro_Report_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Galvetro_Report.Click
        Try
            If oFrmGalvetroReport Is Nothing OrElse oFrmGalvetroReport.IsDisposed Then oFrmGalvetroReport = New frmDevXReport
            oFrmGalvetroReport.MdiParent = Me
            oFrmGalvetroReport.ReportView = eReportViewType.EVNOBEXGalvetro
            mnuMyReports_Galvetro_Report.Enabled = False
            oFrmGalvetroReport.Title = mnuMyReports_Galvetro_Report.Text
            Add2HT(oFrmGalvetroReport, sender)
            oFrmGalvetroReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EVNOBEX_TradedClientDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EVNOBEX_TradedClientDetails.Click
        Try
            If oFrmEVNOBEXTradedClientDetails Is Nothing OrElse oFrmEVNOBEXTradedClientDetails.IsDisposed Then oFrmEVNOBEXTradedClientDetails = New frmDevXReport
            oFrmEVNOBEXTradedClientDetails.MdiParent = Me
            oFrmEVNOBEXTradedClientDetails.ReportView = eReportViewType.EVNOBEXTradedClientVENDETAILS
            mnuMyReports_EVNOBEX_TradedClientDetails.Enabled = False
            oFrmEVNOBEXTradedClientDetails.Title = mnuMyReports_EVNOBEX_TradedClientDetails.Text
            Add2HT(oFrmEVNOBEXTradedClientDetails, sender)
            oFrmEVNOBEXTradedClientDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_UserIdwiseTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_UserIdwiseTO.Click
        Try
            If oFrmGlobeUserIdwiseTO Is Nothing OrElse oFrmGlobeUserIdwiseTO.IsDisposed Then oFrmGlobeUserIdwiseTO = New frmDevXReport
            oFrmGlobeUserIdwiseTO.MdiParent = Me
            oFrmGlobeUserIdwiseTO.ReportView = eReportViewType.Globe_UserID_WiseTO
            mnuMyReports_Globe_UserIdwiseTO.Enabled = False
            oFrmGlobeUserIdwiseTO.Title = mnuMyReports_Globe_UserIdwiseTO.Text
            Add2HT(oFrmGlobeUserIdwiseTO, sender)
            oFrmGlobeUserIdwiseTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_MaxMgnUtilization_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_MaxMgnUtilization.Click
        Try
            If oFrmGlobeMaxMgnUtilization Is Nothing OrElse oFrmGlobeMaxMgnUtilization.IsDisposed Then oFrmGlobeMaxMgnUtilization = New frmDevXReport
            oFrmGlobeMaxMgnUtilization.MdiParent = Me
            oFrmGlobeMaxMgnUtilization.ReportView = eReportViewType.Globe_Max_MgnUtilization
            mnuMyReports_Globe_MaxMgnUtilization.Enabled = False
            oFrmGlobeMaxMgnUtilization.Title = mnuMyReports_Globe_MaxMgnUtilization.Text
            Add2HT(oFrmGlobeMaxMgnUtilization, sender)
            oFrmGlobeMaxMgnUtilization.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RaldavelNBFCReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RaldavelNBFCReport.Click
        Try
            If oFrmRaldavelNBFCReport Is Nothing OrElse oFrmRaldavelNBFCReport.IsDisposed Then oFrmRaldavelNBFCReport = New frmDevXReport
            oFrmRaldavelNBFCReport.MdiParent = Me
            oFrmRaldavelNBFCReport.ReportView = eReportViewType.RaldavelNBFCReport
            mnuMyReports_RaldavelNBFCReport.Enabled = False
            oFrmRaldavelNBFCReport.Title = mnuMyReports_RaldavelNBFCReport.Text
            Add2HT(oFrmRaldavelNBFCReport, sender)
            oFrmRaldavelNBFCReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Report1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Report1.Click
        Try
            If oFrmReport1 Is Nothing OrElse oFrmReport1.IsDisposed Then oFrmReport1 = New frmDevXReport
            oFrmReport1.MdiParent = Me
            oFrmReport1.ReportView = eReportViewType.Report1
            mnuMyReports_Report1.Enabled = False
            oFrmReport1.Title = mnuMyReports_Report1.Text
            Add2HT(oFrmReport1, sender)
            oFrmReport1.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Report2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Report2.Click
        Try
            If oFrmReport2 Is Nothing OrElse oFrmReport2.IsDisposed Then oFrmReport2 = New frmDevXReport
            oFrmReport2.MdiParent = Me
            oFrmReport2.ReportView = eReportViewType.Report2
            mnuMyReports_Report2.Enabled = False
            oFrmReport2.Title = mnuMyReports_Report2.Text
            Add2HT(oFrmReport2, sender)
            oFrmReport2.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Report3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Report3.Click
        Try
            If g_oFrmReport3 Is Nothing OrElse g_oFrmReport3.IsDisposed Then g_oFrmReport3 = New frmDevXReport
            g_oFrmReport3.MdiParent = Me
            g_oFrmReport3.ReportView = eReportViewType.Report3
            mnuMyReports_Report3.Enabled = False
            g_oFrmReport3.Title = mnuMyReports_Report3.Text
            Add2HT(g_oFrmReport3, sender)
            g_oFrmReport3.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_report4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_report4.Click
        Try
            If ofrmReport4 Is Nothing OrElse ofrmReport4.IsDisposed Then ofrmReport4 = New frmDevXReport
            ofrmReport4.MdiParent = Me
            ofrmReport4.ReportView = eReportViewType.Report4
            mnuMyReports_report4.Enabled = False
            ofrmReport4.Title = mnuMyReports_report4.Text
            Add2HT(ofrmReport4, sender)
            ofrmReport4.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Report5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Report5.Click
        Try
            If oFrmReport5 Is Nothing OrElse oFrmReport5.IsDisposed Then oFrmReport5 = New frmDevXReport
            oFrmReport5.MdiParent = Me
            oFrmReport5.ReportView = eReportViewType.Report5
            mnuMyReports_Report5.Enabled = False
            oFrmReport5.Title = mnuMyReports_Report5.Text
            Add2HT(oFrmReport5, sender)
            oFrmReport5.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Combinedreport_Escorts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Combinedreport_Escorts.Click
        Try
            If oFrmCombinedReport_Escorts Is Nothing OrElse oFrmCombinedReport_Escorts.IsDisposed Then oFrmCombinedReport_Escorts = New frmDevXReport
            oFrmCombinedReport_Escorts.MdiParent = Me
            oFrmCombinedReport_Escorts.ReportView = eReportViewType.CombinedReport_Escorts
            mnuMyReports_Combinedreport_Escorts.Enabled = False
            oFrmCombinedReport_Escorts.Title = mnuMyReports_Combinedreport_Escorts.Text
            Add2HT(oFrmCombinedReport_Escorts, sender)
            oFrmCombinedReport_Escorts.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_LongShortReport_Util_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_LongShortReport_Util.Click
        Try
            If ofrmLongShortReport_Util Is Nothing OrElse ofrmLongShortReport_Util.IsDisposed Then ofrmLongShortReport_Util = New frmDevXReport
            ofrmLongShortReport_Util.MdiParent = Me
            ofrmLongShortReport_Util.ReportView = eReportViewType.LongShortReport_Util
            mnuMyReports_LongShortReport_Util.Enabled = False
            ofrmLongShortReport_Util.Title = mnuMyReports_LongShortReport_Util.Text
            Add2HT(ofrmLongShortReport_Util, sender)
            ofrmLongShortReport_Util.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
