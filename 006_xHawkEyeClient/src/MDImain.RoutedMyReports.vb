Imports System.Reflection
Imports UTIL.mdlLog

Namespace xHawkEyeClient
''' <summary>
''' My Reports items whose window field and error route the code holds: each opens its field's
''' window with the view named like the code its error route names (the window asks under it as it
''' opens), captioned as the item, and keeps the item disabled while the window is open.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuMyReports_ALM_BODMarginReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ALM_BODMarginReport.Click
        Try
            If oFrmALMBODMarginReport Is Nothing OrElse oFrmALMBODMarginReport.IsDisposed Then oFrmALMBODMarginReport = New frmDevXReport
            oFrmALMBODMarginReport.MdiParent = Me
            oFrmALMBODMarginReport.ReportView = eReportViewType.ALMBODMARGINREPORT
            mnuMyReports_ALM_BODMarginReport.Enabled = False
            oFrmALMBODMarginReport.Title = mnuMyReports_ALM_BODMarginReport.Text
            Add2HT(oFrmALMBODMarginReport, sender)
            oFrmALMBODMarginReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ALM_CashFNOReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ALM_CashFNOReport.Click
        Try
            If oFrmALMCashFNOReport Is Nothing OrElse oFrmALMCashFNOReport.IsDisposed Then oFrmALMCashFNOReport = New frmDevXReport
            oFrmALMCashFNOReport.MdiParent = Me
            oFrmALMCashFNOReport.ReportView = eReportViewType.ALMCASHFNOREPORT
            mnuMyReports_ALM_CashFNOReport.Enabled = False
            oFrmALMCashFNOReport.Title = mnuMyReports_ALM_CashFNOReport.Text
            Add2HT(oFrmALMCashFNOReport, sender)
            oFrmALMCashFNOReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ALM_FNOShortage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ALM_FNOShortage.Click
        Try
            If oFrmALMFNOShortage Is Nothing OrElse oFrmALMFNOShortage.IsDisposed Then oFrmALMFNOShortage = New frmDevXReport
            oFrmALMFNOShortage.MdiParent = Me
            oFrmALMFNOShortage.ReportView = eReportViewType.ALMFNOSHORTAGE
            mnuMyReports_ALM_FNOShortage.Enabled = False
            oFrmALMFNOShortage.Title = mnuMyReports_ALM_FNOShortage.Text
            Add2HT(oFrmALMFNOShortage, sender)
            oFrmALMFNOShortage.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Consortium_DetailReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Consortium_DetailReport.Click
        Try
            If oFrmConsortiumDetailReport Is Nothing OrElse oFrmConsortiumDetailReport.IsDisposed Then oFrmConsortiumDetailReport = New frmDevXReport
            oFrmConsortiumDetailReport.MdiParent = Me
            oFrmConsortiumDetailReport.ReportView = eReportViewType.ConsortiumDetailReport
            mnuMyReports_Consortium_DetailReport.Enabled = False
            oFrmConsortiumDetailReport.Title = mnuMyReports_Consortium_DetailReport.Text
            Add2HT(oFrmConsortiumDetailReport, sender)
            oFrmConsortiumDetailReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_JM_MarginReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_JM_MarginReportNew.Click
        Try
            If oFrmJMMarginReportNEW Is Nothing OrElse oFrmJMMarginReportNEW.IsDisposed Then oFrmJMMarginReportNEW = New frmDevXReport
            oFrmJMMarginReportNEW.MdiParent = Me
            oFrmJMMarginReportNEW.ReportView = eReportViewType.JMCashNewCode
            mnuMyReports_JM_MarginReportNew.Enabled = False
            oFrmJMMarginReportNEW.Title = mnuMyReports_JM_MarginReportNew.Text
            Add2HT(oFrmJMMarginReportNEW, sender)
            oFrmJMMarginReportNEW.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_SHI_SummaryReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_SHI_SummaryReport.Click
        Try
            If oFrmSHISummaryReport Is Nothing OrElse oFrmSHISummaryReport.IsDisposed Then oFrmSHISummaryReport = New frmClientRealTime
            oFrmSHISummaryReport.MdiParent = Me
            oFrmSHISummaryReport.ReportView = eReportViewType.SHI_TURNOVER_REPORT
            mnuMyReports_SHI_SummaryReport.Enabled = False
            oFrmSHISummaryReport.Title = mnuMyReports_SHI_SummaryReport.Text
            Add2HT(oFrmSHISummaryReport, sender)
            oFrmSHISummaryReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_BPTNCashReport_NEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_BPTNCashReport_NEW.Click
        Try
            If oFrmEVNOBEXCashReportNew Is Nothing OrElse oFrmEVNOBEXCashReportNew.IsDisposed Then oFrmEVNOBEXCashReportNew = New frmDevXReport
            oFrmEVNOBEXCashReportNew.MdiParent = Me
            oFrmEVNOBEXCashReportNew.ReportView = eReportViewType.EVNOBEXCashREPORT_NEW
            mnuMyReports_BPTNCashReport_NEW.Enabled = False
            oFrmEVNOBEXCashReportNew.Title = mnuMyReports_BPTNCashReport_NEW.Text
            Add2HT(oFrmEVNOBEXCashReportNew, sender)
            oFrmEVNOBEXCashReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EVNOBEXCombinedReport_NEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EVNOBEXCombinedReport_NEW.Click
        Try
            If oFrmEVNOBEXCombinedReportNew Is Nothing OrElse oFrmEVNOBEXCombinedReportNew.IsDisposed Then oFrmEVNOBEXCombinedReportNew = New frmDevXReport
            oFrmEVNOBEXCombinedReportNew.MdiParent = Me
            oFrmEVNOBEXCombinedReportNew.ReportView = eReportViewType.EVNOBEXCombinedReportNew
            mnuMyReports_EVNOBEXCombinedReport_NEW.Enabled = False
            oFrmEVNOBEXCombinedReportNew.Title = mnuMyReports_EVNOBEXCombinedReport_NEW.Text
            Add2HT(oFrmEVNOBEXCombinedReportNew, sender)
            oFrmEVNOBEXCombinedReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Both FNO M2M Summary New items open ofrmFNOM2MSummaryNew: the item clicked is the one
    ''' disabled and given back on close (Add2HT gives the other one back).
    ''' </summary>
    Private Sub mnuMyReports_FNOM2MSummaryNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_FNOM2MSummaryNew.Click, mnuMyReports_VEN_FNOM2MSummaryNew.Click
        Try
            If ofrmFNOM2MSummaryNew Is Nothing OrElse ofrmFNOM2MSummaryNew.IsDisposed Then ofrmFNOM2MSummaryNew = New frmDevXReport
            ofrmFNOM2MSummaryNew.MdiParent = Me
            ofrmFNOM2MSummaryNew.ReportView = eReportViewType.CombinedM2MReportFinal
            CType(sender, ToolStripMenuItem).Enabled = False
            ofrmFNOM2MSummaryNew.Title = CType(sender, ToolStripMenuItem).Text
            Add2HT(ofrmFNOM2MSummaryNew, sender)
            ofrmFNOM2MSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RiskReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RiskReport.Click
        Try
            If ofrmRiskReport Is Nothing OrElse ofrmRiskReport.IsDisposed Then ofrmRiskReport = New frmDevXReport
            ofrmRiskReport.MdiParent = Me
            ofrmRiskReport.ReportView = eReportViewType.RiskReport
            mnuMyReports_RiskReport.Enabled = False
            ofrmRiskReport.Title = mnuMyReports_RiskReport.Text
            Add2HT(ofrmRiskReport, sender)
            ofrmRiskReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Raldavel_OptionFNOM2MNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Raldavel_OptionFNOM2MNew.Click
        Try
            If oFrmRaldavelOptionFNOM2MNew Is Nothing OrElse oFrmRaldavelOptionFNOM2MNew.IsDisposed Then oFrmRaldavelOptionFNOM2MNew = New frmDevXReport
            oFrmRaldavelOptionFNOM2MNew.MdiParent = Me
            oFrmRaldavelOptionFNOM2MNew.ReportView = eReportViewType.RMSRiskManagementNew11
            mnuMyReports_Raldavel_OptionFNOM2MNew.Enabled = False
            oFrmRaldavelOptionFNOM2MNew.Title = mnuMyReports_Raldavel_OptionFNOM2MNew.Text
            Add2HT(oFrmRaldavelOptionFNOM2MNew, sender)
            oFrmRaldavelOptionFNOM2MNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RiskMonitoringComparison_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RiskMonitoringComparison.Click
        Try
            If oFrmRiskMonitoringComparison Is Nothing OrElse oFrmRiskMonitoringComparison.IsDisposed Then oFrmRiskMonitoringComparison = New frmDevXReport
            oFrmRiskMonitoringComparison.MdiParent = Me
            oFrmRiskMonitoringComparison.ReportView = eReportViewType.MARGIN__SHORTFALL_CURRFO
            mnuMyReports_RiskMonitoringComparison.Enabled = False
            oFrmRiskMonitoringComparison.Title = mnuMyReports_RiskMonitoringComparison.Text
            Add2HT(oFrmRiskMonitoringComparison, sender)
            oFrmRiskMonitoringComparison.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RiskMonitoringCommodity_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RiskMonitoringCommodity.Click
        Try
            If oFrmRiskMonitoringCommodity Is Nothing OrElse oFrmRiskMonitoringCommodity.IsDisposed Then oFrmRiskMonitoringCommodity = New frmDevXReport
            oFrmRiskMonitoringCommodity.MdiParent = Me
            oFrmRiskMonitoringCommodity.ReportView = eReportViewType.RISKMONITORING_COMMODITY
            mnuMyReports_RiskMonitoringCommodity.Enabled = False
            oFrmRiskMonitoringCommodity.Title = mnuMyReports_RiskMonitoringCommodity.Text
            Add2HT(oFrmRiskMonitoringCommodity, sender)
            oFrmRiskMonitoringCommodity.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_TMReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_TMReport.Click
        Try
            If oFrmTMReport Is Nothing OrElse oFrmTMReport.IsDisposed Then oFrmTMReport = New frmClientRealTime
            oFrmTMReport.MdiParent = Me
            oFrmTMReport.ReportView = eReportViewType.TMReport
            mnuMyReports_TMReport.Enabled = False
            oFrmTMReport.Title = mnuMyReports_TMReport.Text
            Add2HT(oFrmTMReport, sender)
            oFrmTMReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ClWiseScripWisePortFolioNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ClWiseScripWisePortFolioNew.Click
        Try
            If oFrmClWiseScripWisePortfolioNew Is Nothing OrElse oFrmClWiseScripWisePortfolioNew.IsDisposed Then oFrmClWiseScripWisePortfolioNew = New frmDevXReport
            oFrmClWiseScripWisePortfolioNew.MdiParent = Me
            oFrmClWiseScripWisePortfolioNew.ReportView = eReportViewType.ClWiseScripWisePF_NEW
            mnuMyReports_ClWiseScripWisePortFolioNew.Enabled = False
            oFrmClWiseScripWisePortfolioNew.Title = mnuMyReports_ClWiseScripWisePortFolioNew.Text
            Add2HT(oFrmClWiseScripWisePortfolioNew, sender)
            oFrmClWiseScripWisePortfolioNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_RelianceReport_PriviNexNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_RelianceReport_PriviNexNew.Click
        Try
            If ofrmPriviNexNew Is Nothing OrElse ofrmPriviNexNew.IsDisposed Then ofrmPriviNexNew = New frmNewPriviNex
            ofrmPriviNexNew.MdiParent = Me
            ofrmPriviNexNew.ReportView = eReportViewType.NewPriviNex
            mnuMyReports_RelianceReport_PriviNexNew.Enabled = False
            ofrmPriviNexNew.Title = mnuMyReports_RelianceReport_PriviNexNew.Text
            Add2HT(ofrmPriviNexNew, sender)
            ofrmPriviNexNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_VEN_CombinedReportII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_VEN_CombinedReportII.Click
        Try
            If oFrmVENCombinedReportII Is Nothing OrElse oFrmVENCombinedReportII.IsDisposed Then oFrmVENCombinedReportII = New frmRMSReports(eReportViewType.DORLALIXCOMBMTMII)
            oFrmVENCombinedReportII.MdiParent = Me
            mnuMyReports_VEN_CombinedReportII.Enabled = False
            oFrmVENCombinedReportII.Title = mnuMyReports_VEN_CombinedReportII.Text
            Add2HT(oFrmVENCombinedReportII, sender)
            oFrmVENCombinedReportII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MINEZO_ShortMarginReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MINEZO_ShortMarginReport.Click
        Try
            If oFrmShortMarginReport Is Nothing OrElse oFrmShortMarginReport.IsDisposed Then oFrmShortMarginReport = New frmDevXReport
            oFrmShortMarginReport.MdiParent = Me
            oFrmShortMarginReport.ReportView = eReportViewType.SHORTMARGINREPORT
            mnuMyReports_MINEZO_ShortMarginReport.Enabled = False
            oFrmShortMarginReport.Title = mnuMyReports_MINEZO_ShortMarginReport.Text
            Add2HT(oFrmShortMarginReport, sender)
            oFrmShortMarginReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_VEN_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_VEN_Summary.Click
        Try
            If oFrmDorlalixSummary Is Nothing OrElse oFrmDorlalixSummary.IsDisposed Then oFrmDorlalixSummary = New frmClientRealTime
            oFrmDorlalixSummary.MdiParent = Me
            oFrmDorlalixSummary.ReportView = eReportViewType.OUT_OF_DUE_REPORT_AMICOMMODITY
            mnuMyReports_VEN_Summary.Enabled = False
            oFrmDorlalixSummary.Title = mnuMyReports_VEN_Summary.Text
            Add2HT(oFrmDorlalixSummary, sender)
            oFrmDorlalixSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_VEN_SummaryNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_VEN_SummaryNew.Click
        Try
            If oFrmDorlalixSummaryNew Is Nothing OrElse oFrmDorlalixSummaryNew.IsDisposed Then oFrmDorlalixSummaryNew = New frmDevXReport
            oFrmDorlalixSummaryNew.MdiParent = Me
            oFrmDorlalixSummaryNew.ReportView = eReportViewType.OUT_OF_DUE_REPORT_AMICOMMODITY_NEW
            mnuMyReports_VEN_SummaryNew.Enabled = False
            oFrmDorlalixSummaryNew.Title = mnuMyReports_VEN_SummaryNew.Text
            Add2HT(oFrmDorlalixSummaryNew, sender)
            oFrmDorlalixSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_OpeningBellSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_OpeningBellSummary.Click
        Try
            If oFrmOpeningBellSummary Is Nothing OrElse oFrmOpeningBellSummary.IsDisposed Then oFrmOpeningBellSummary = New frmRMSReports(eReportViewType.OPENINGBELLSUMMARY)
            oFrmOpeningBellSummary.MdiParent = Me
            mnuMyReports_OpeningBellSummary.Enabled = False
            oFrmOpeningBellSummary.Title = mnuMyReports_OpeningBellSummary.Text
            Add2HT(oFrmOpeningBellSummary, sender)
            oFrmOpeningBellSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_OpeningBellSummaryNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_OpeningBellSummaryNew.Click
        Try
            If oFrmOpeningBellSummaryNew Is Nothing OrElse oFrmOpeningBellSummaryNew.IsDisposed Then oFrmOpeningBellSummaryNew = New frmDevXReport
            oFrmOpeningBellSummaryNew.MdiParent = Me
            oFrmOpeningBellSummaryNew.ReportView = eReportViewType.OpeningBellSummary_new
            mnuMyReports_OpeningBellSummaryNew.Enabled = False
            oFrmOpeningBellSummaryNew.Title = mnuMyReports_OpeningBellSummaryNew.Text
            Add2HT(oFrmOpeningBellSummaryNew, sender)
            oFrmOpeningBellSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
