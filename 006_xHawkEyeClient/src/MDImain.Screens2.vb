Namespace xHawkEyeClient
''' <summary>
''' The other screens the menu opens: the client snapshot, the Greek calculator of the Option
''' ITM/OTM items, the utility entries, and the windows of the Main, Tools and Help items.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>The utility window of each utility entry item.</summary>
    Private ReadOnly m_dictUtility As New Dictionary(Of clsUtilityStructures.eUtilityType, frmUtility)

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

    ''' <summary>An entry item of Utilities: the utility window of its kind (the items in eUtilityType order).</summary>
    Private Sub mnuUtilities_Entry_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUtilities_Circular.Click, mnuUtilities_Payment_ReqEntry.Click, mnuUtilities_JV_Entry.Click, mnuUtilities_Journal_JournalEntry.Click, mnuUtilities_AssetReg_AssetRegEntry.Click, mnuUtilities_CMS_CMSEntry.Click, mnuUtilities_Voucher_VoucherEntry.Click
        Dim eType As clsUtilityStructures.eUtilityType = CType(Array.IndexOf(New ToolStripMenuItem() {mnuUtilities_Circular, mnuUtilities_Payment_ReqEntry, mnuUtilities_JV_Entry, mnuUtilities_Journal_JournalEntry, mnuUtilities_AssetReg_AssetRegEntry, mnuUtilities_CMS_CMSEntry, mnuUtilities_Voucher_VoucherEntry}, sender), clsUtilityStructures.eUtilityType)
        Dim oForm As frmUtility = Nothing
        m_dictUtility.TryGetValue(eType, oForm)
        OpenScreen(oForm, CType(sender, ToolStripMenuItem))
        m_dictUtility(eType) = oForm
        oForm.FormType = eType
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

    Private Sub mnuHelp_ShortCutKeys_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp_ShortCutKeys.Click
        OpenScreen(ofrmShortCutKeys, mnuHelp_ShortCutKeys)
    End Sub

End Class
End Namespace
