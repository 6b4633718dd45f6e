Namespace xHawkEyeClient
''' <summary>
''' The other screens the menu opens: the client snapshot, the Greek calculator of the Option
''' ITM/OTM items, the utility windows, and the windows of the Main, Tools and Help items.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>The utility window of each utility item.</summary>
    Private ReadOnly m_dictUtility As New Dictionary(Of ToolStripMenuItem, frmUtility)

    Private Sub mnuCLPosition_ClientSnapShot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ClientSnapShot.Click
        OpenScreen(ofrmClSnapShot, mnuCLPosition_ClientSnapShot)
    End Sub

    Private Sub mnuCLPosition_DashBoard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_DashBoard.Click
        OpenScreen(ofrmDashBoard, mnuCLPosition_DashBoard)
    End Sub

    Private Sub mnuMarginReports_OptionITMOTM_OptionGreek_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_OptionITMOTM_OptionGreek.Click
        OpenScreen(oFrmGreekCalculator, mnuMarginReports_OptionITMOTM_OptionGreek)
    End Sub

    Private Sub mnuMarginReports_OptionITMOTM_RiskManager_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_OptionITMOTM_RiskManager.Click
        OpenScreen(oFrmRiskManager, mnuMarginReports_OptionITMOTM_RiskManager)
    End Sub

    Private Sub mnuMarginReports_OptionITMOTM_RiskViewer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_OptionITMOTM_RiskViewer.Click
        OpenScreen(oFrmRiskViewer, mnuMarginReports_OptionITMOTM_RiskViewer)
    End Sub

    ''' <summary>
    ''' An item of Utilities: the utility window of its kind (the rows in eUtilityType order) for
    ''' entry, verification or report (the columns in eUtilityMode order).
    ''' </summary>
    Private Sub mnuUtilities_Item_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUtilities_Circular.Click, mnuUtilities_Payment_ReqEntry.Click, mnuUtilities_JV_Entry.Click, mnuUtilities_Journal_JournalEntry.Click, mnuUtilities_AssetReg_AssetRegEntry.Click, mnuUtilities_CMS_CMSEntry.Click, mnuUtilities_Voucher_VoucherEntry.Click,
            mnuUtilities_Payment_ReqVerificatn.Click, mnuUtilities_JV_Verifn.Click, mnuUtilities_Journal_JournalVerifn.Click, mnuUtilities_AssetReg_AssetRegVerifn.Click, mnuUtilities_CMS_CMSVerifn.Click, mnuUtilities_Voucher_VoucherCheck.Click,
            mnuUtilities_Payment_RptPayment.Click, mnuUtilities_JV_RptJV.Click, mnuUtilities_Journal_RptJournal.Click, mnuUtilities_AssetReg_RptAssetReg.Click, mnuUtilities_CMS_RptCMS.Click, mnuUtilities_Voucher_RptVchr.Click
        Dim aoItems As ToolStripMenuItem()() = {
            New ToolStripMenuItem() {mnuUtilities_Circular},
            New ToolStripMenuItem() {mnuUtilities_Payment_ReqEntry, mnuUtilities_Payment_ReqVerificatn, mnuUtilities_Payment_RptPayment},
            New ToolStripMenuItem() {mnuUtilities_JV_Entry, mnuUtilities_JV_Verifn, mnuUtilities_JV_RptJV},
            New ToolStripMenuItem() {mnuUtilities_Journal_JournalEntry, mnuUtilities_Journal_JournalVerifn, mnuUtilities_Journal_RptJournal},
            New ToolStripMenuItem() {mnuUtilities_AssetReg_AssetRegEntry, mnuUtilities_AssetReg_AssetRegVerifn, mnuUtilities_AssetReg_RptAssetReg},
            New ToolStripMenuItem() {mnuUtilities_CMS_CMSEntry, mnuUtilities_CMS_CMSVerifn, mnuUtilities_CMS_RptCMS},
            New ToolStripMenuItem() {mnuUtilities_Voucher_VoucherEntry, mnuUtilities_Voucher_VoucherCheck, mnuUtilities_Voucher_RptVchr}}
        Dim iType As Integer = Array.FindIndex(aoItems, Function(a) Array.IndexOf(a, sender) >= 0)
        Dim oItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim oForm As frmUtility = Nothing
        m_dictUtility.TryGetValue(oItem, oForm)
        OpenScreen(oForm, oItem)
        m_dictUtility(oItem) = oForm
        oForm.Mode = CType(Array.IndexOf(aoItems(iType), sender), clsUtilityStructures.eUtilityMode)
        oForm.FormType = CType(iType, clsUtilityStructures.eUtilityType)
    End Sub

    Private Sub mnuMain_ColorPreferences_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMain_ColorPreferences.Click
        OpenScreen(g_ofrmColorPreferences, mnuMain_ColorPreferences)
    End Sub

    Private Sub mnuMain_QuerySoln_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMain_QuerySoln.Click
        OpenScreen(g_ofrmQuerySoln, mnuMain_QuerySoln)
    End Sub

    Private Sub mnuTools_Pref_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTools_Pref.Click
        OpenScreen(g_ofrmPref, mnuTools_Pref)
    End Sub

    Private Sub mnuTools_PktsRecd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTools_PktsRecd.Click
        OpenScreen(g_FrmPkts, mnuTools_PktsRecd)
    End Sub

    Private Sub mnuHelp_AboutUs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp_AboutUs.Click
        OpenScreen(ofrmAboutUS, mnuHelp_AboutUs)
    End Sub

    Private Sub mnuHelp_ServerDetail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp_ServerDetail.Click
        OpenScreen(ofrmServerDetail, mnuHelp_ServerDetail)
    End Sub

    ''' <summary>The log window on today's error log.</summary>
    Private Sub mnuHelp_ViewLog_ErrorLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp_ViewLog_ErrorLog.Click
        If ofrmErrorLog.IsDisposed Then ofrmErrorLog = New frmLog
        ofrmErrorLog.LogFile = g_sErrLogfileName
        OpenScreen(ofrmErrorLog, mnuHelp_ViewLog_ErrorLog)
    End Sub

    ''' <summary>The log window on today's activity log (the requests and the server's notices and connection).</summary>
    Private Sub mnuHelp_ViewLog_ServerLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp_ViewLog_ServerLog.Click
        If ofrmServerLog.IsDisposed Then ofrmServerLog = New frmLog
        ofrmServerLog.LogFile = IO.Path.Combine(g_sLogdirectory, "Activity" & Now.ToString("yyyyMMdd") & ".txt")
        OpenScreen(ofrmServerLog, mnuHelp_ViewLog_ServerLog)
    End Sub

    Private Sub mnuHelp_ShortCutKeys_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp_ShortCutKeys.Click
        OpenScreen(ofrmShortCutKeys, mnuHelp_ShortCutKeys)
    End Sub

End Class
End Namespace
