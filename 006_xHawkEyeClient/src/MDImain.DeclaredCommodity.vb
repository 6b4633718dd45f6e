Imports System.Reflection
Imports UTIL.mdlLog
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Commodity items whose report window field the code declares and routes to: each opens
''' its field's window with the view (report type for frmCombinedClPosition) named like its request
''' code, so the window asks under that code; the reply reaches the field through its arm or comes
''' back to the window that asked. Closing the window gives the item back.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCommodity_CombineReport_CommBrWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommBrWiseSummary.Click
        Try
            If ofrmCommBrWiseSummary Is Nothing OrElse ofrmCommBrWiseSummary.IsDisposed Then ofrmCommBrWiseSummary = New frmCombinedClPosition
            ofrmCommBrWiseSummary.MdiParent = Me
            ofrmCommBrWiseSummary.ReportType = eReportType.CommBrWiseSummary
            mnuCommodity_CombineReport_CommBrWiseSummary.Enabled = False
            ofrmCommBrWiseSummary.Title = mnuCommodity_CombineReport_CommBrWiseSummary.Text
            Add2HT(ofrmCommBrWiseSummary, sender)
            ofrmCommBrWiseSummary.Show()
            ofrmCommBrWiseSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Margin Comm (My Reports) shares ofrmCommMgnShortFall: one open for it is closed first (giving that item back).</summary>
    Private Sub mnuCommodity_CombineReport_CommMgnShortFall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommMgnShortFall.Click
        Try
            If ofrmCommMgnShortFall IsNot Nothing AndAlso Not ofrmCommMgnShortFall.IsDisposed Then ofrmCommMgnShortFall.Close()
            If ofrmCommMgnShortFall Is Nothing OrElse ofrmCommMgnShortFall.IsDisposed Then ofrmCommMgnShortFall = New frmDevXReport
            ofrmCommMgnShortFall.MdiParent = Me
            ofrmCommMgnShortFall.ReportView = eReportViewType.CommMgnShortFall
            mnuCommodity_CombineReport_CommMgnShortFall.Enabled = False
            ofrmCommMgnShortFall.Title = mnuCommodity_CombineReport_CommMgnShortFall.Text
            Add2HT(ofrmCommMgnShortFall, sender)
            ofrmCommMgnShortFall.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommTurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommTurnOver.Click
        Try
            If ofrmCommTurnOver Is Nothing OrElse ofrmCommTurnOver.IsDisposed Then ofrmCommTurnOver = New frmClientRealTime
            ofrmCommTurnOver.MdiParent = Me
            ofrmCommTurnOver.ReportView = eReportViewType.CommTurnOver
            mnuCommodity_CombineReport_CommTurnOver.Enabled = False
            ofrmCommTurnOver.Title = mnuCommodity_CombineReport_CommTurnOver.Text
            Add2HT(ofrmCommTurnOver, sender)
            ofrmCommTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_MCXCommodityTurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_MCXCommodityTurnOver.Click
        Try
            If oFrmBranchWiseMCXCommodityTurnOver Is Nothing OrElse oFrmBranchWiseMCXCommodityTurnOver.IsDisposed Then oFrmBranchWiseMCXCommodityTurnOver = New frmClientRealTime
            oFrmBranchWiseMCXCommodityTurnOver.MdiParent = Me
            oFrmBranchWiseMCXCommodityTurnOver.ReportView = eReportViewType.BranchWiseMCXCommodityTurnOver
            mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_MCXCommodityTurnOver.Enabled = False
            oFrmBranchWiseMCXCommodityTurnOver.Title = mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_MCXCommodityTurnOver.Text
            Add2HT(oFrmBranchWiseMCXCommodityTurnOver, sender)
            oFrmBranchWiseMCXCommodityTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_NCDEXCommodityTurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_NCDEXCommodityTurnOver.Click
        Try
            If oFrmBranchWiseNCDEXCommodityTurnOver Is Nothing OrElse oFrmBranchWiseNCDEXCommodityTurnOver.IsDisposed Then oFrmBranchWiseNCDEXCommodityTurnOver = New frmClientRealTime
            oFrmBranchWiseNCDEXCommodityTurnOver.MdiParent = Me
            oFrmBranchWiseNCDEXCommodityTurnOver.ReportView = eReportViewType.BranchWiseNCDEXCommodityTurnOver
            mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_NCDEXCommodityTurnOver.Enabled = False
            oFrmBranchWiseNCDEXCommodityTurnOver.Title = mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_NCDEXCommodityTurnOver.Text
            Add2HT(oFrmBranchWiseNCDEXCommodityTurnOver, sender)
            oFrmBranchWiseNCDEXCommodityTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_CombinedMCXNCDEXTurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_CombinedMCXNCDEXTurnOver.Click
        Try
            If oFrmBranchWiseMCXNCDEXCommodityTurnOver Is Nothing OrElse oFrmBranchWiseMCXNCDEXCommodityTurnOver.IsDisposed Then oFrmBranchWiseMCXNCDEXCommodityTurnOver = New frmClientRealTime
            oFrmBranchWiseMCXNCDEXCommodityTurnOver.MdiParent = Me
            oFrmBranchWiseMCXNCDEXCommodityTurnOver.ReportView = eReportViewType.BranchWiseMCXNCDEXCommodityTurnOver
            mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_CombinedMCXNCDEXTurnOver.Enabled = False
            oFrmBranchWiseMCXNCDEXCommodityTurnOver.Title = mnuCommodity_CombineReport_CommodityBranchWiseTurnOver_CombinedMCXNCDEXTurnOver.Text
            Add2HT(oFrmBranchWiseMCXNCDEXCommodityTurnOver, sender)
            oFrmBranchWiseMCXNCDEXCommodityTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommodityClientBackOfficeDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityClientBackOfficeDetails.Click
        Try
            If ofrmCommodityClientBackOffDetails Is Nothing OrElse ofrmCommodityClientBackOffDetails.IsDisposed Then ofrmCommodityClientBackOffDetails = New frmRMSReports(eReportViewType.CommodityClientBackOffDetails)
            ofrmCommodityClientBackOffDetails.MdiParent = Me
            mnuCommodity_CombineReport_CommodityClientBackOfficeDetails.Enabled = False
            ofrmCommodityClientBackOffDetails.Title = mnuCommodity_CombineReport_CommodityClientBackOfficeDetails.Text
            Add2HT(ofrmCommodityClientBackOffDetails, sender)
            ofrmCommodityClientBackOffDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Risk Cover Report(Comm) shares ofrmCommodityRiskReport: one open for it is closed first (giving that item back).</summary>
    Private Sub mnuCommodity_CombineReport_CommodityRiskReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityRiskReport.Click
        Try
            If ofrmCommodityRiskReport IsNot Nothing AndAlso Not ofrmCommodityRiskReport.IsDisposed Then ofrmCommodityRiskReport.Close()
            If ofrmCommodityRiskReport Is Nothing OrElse ofrmCommodityRiskReport.IsDisposed Then ofrmCommodityRiskReport = New frmDevXReport
            ofrmCommodityRiskReport.MdiParent = Me
            ofrmCommodityRiskReport.ReportView = eReportViewType.CommodityRiskReport
            mnuCommodity_CombineReport_CommodityRiskReport.Enabled = False
            ofrmCommodityRiskReport.Title = mnuCommodity_CombineReport_CommodityRiskReport.Text
            Add2HT(ofrmCommodityRiskReport, sender)
            ofrmCommodityRiskReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Commodity_PositionLimits_CommContractWisePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Commodity_PositionLimits_CommContractWisePosnLimit.Click
        Try
            If ofrmContractWisePosnLimit Is Nothing OrElse ofrmContractWisePosnLimit.IsDisposed Then ofrmContractWisePosnLimit = New frmRMSReports(eReportViewType.CommContractWisePosnLimit)
            ofrmContractWisePosnLimit.MdiParent = Me
            mnuCommodity_CombineReport_Commodity_PositionLimits_CommContractWisePosnLimit.Enabled = False
            ofrmContractWisePosnLimit.Title = mnuCommodity_CombineReport_Commodity_PositionLimits_CommContractWisePosnLimit.Text
            Add2HT(ofrmContractWisePosnLimit, sender)
            ofrmContractWisePosnLimit.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Commodity_PositionLimits_CommTMemberWisePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Commodity_PositionLimits_CommTMemberWisePosnLimit.Click
        Try
            If ofrmMemberWisePosnLimit Is Nothing OrElse ofrmMemberWisePosnLimit.IsDisposed Then ofrmMemberWisePosnLimit = New frmRMSReports(eReportViewType.CommTMemberWisePosnLimit)
            ofrmMemberWisePosnLimit.MdiParent = Me
            mnuCommodity_CombineReport_Commodity_PositionLimits_CommTMemberWisePosnLimit.Enabled = False
            ofrmMemberWisePosnLimit.Title = mnuCommodity_CombineReport_Commodity_PositionLimits_CommTMemberWisePosnLimit.Text
            Add2HT(ofrmMemberWisePosnLimit, sender)
            ofrmMemberWisePosnLimit.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Commodity_RCMData_ModifiedNCDEXTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Commodity_RCMData_ModifiedNCDEXTrades.Click
        Try
            If ofrmCommModifiedNCDEXTrades Is Nothing OrElse ofrmCommModifiedNCDEXTrades.IsDisposed Then ofrmCommModifiedNCDEXTrades = New frmDevXReport
            ofrmCommModifiedNCDEXTrades.MdiParent = Me
            ofrmCommModifiedNCDEXTrades.ReportView = eReportViewType.CommModifiedNCDEXTrades
            mnuCommodity_CombineReport_Commodity_RCMData_ModifiedNCDEXTrades.Enabled = False
            ofrmCommModifiedNCDEXTrades.Title = mnuCommodity_CombineReport_Commodity_RCMData_ModifiedNCDEXTrades.Text
            Add2HT(ofrmCommModifiedNCDEXTrades, sender)
            ofrmCommModifiedNCDEXTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummary.Click
        Try
            If ofrmElmeVexCommoditySummary Is Nothing OrElse ofrmElmeVexCommoditySummary.IsDisposed Then ofrmElmeVexCommoditySummary = New frmClientRealTime
            ofrmElmeVexCommoditySummary.MdiParent = Me
            ofrmElmeVexCommoditySummary.ReportView = eReportViewType.CombinedCommoditySummary
            mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummary.Enabled = False
            ofrmElmeVexCommoditySummary.Title = mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummary.Text
            Add2HT(ofrmElmeVexCommoditySummary, sender)
            ofrmElmeVexCommoditySummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummaryII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummaryII.Click
        Try
            If ofrmElmeVexCommoditySummaryII Is Nothing OrElse ofrmElmeVexCommoditySummaryII.IsDisposed Then ofrmElmeVexCommoditySummaryII = New frmClientRealTime
            ofrmElmeVexCommoditySummaryII.MdiParent = Me
            ofrmElmeVexCommoditySummaryII.ReportView = eReportViewType.ElmeVexCommoditySummaryII
            mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummaryII.Enabled = False
            ofrmElmeVexCommoditySummaryII.Title = mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummaryII.Text
            Add2HT(ofrmElmeVexCommoditySummaryII, sender)
            ofrmElmeVexCommoditySummaryII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_MINEZO_MCXSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_MINEZO_MCXSummary.Click
        Try
            If ofrmKNAMCXSummary Is Nothing OrElse ofrmKNAMCXSummary.IsDisposed Then ofrmKNAMCXSummary = New frmClientRealTime
            ofrmKNAMCXSummary.MdiParent = Me
            ofrmKNAMCXSummary.ReportView = eReportViewType.KNAMCXSummary
            mnuCommodity_CombineReport_MINEZO_MCXSummary.Enabled = False
            ofrmKNAMCXSummary.Title = mnuCommodity_CombineReport_MINEZO_MCXSummary.Text
            Add2HT(ofrmKNAMCXSummary, sender)
            ofrmKNAMCXSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_SRE_CommodityMarginSummaryII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_SRE_CommodityMarginSummaryII.Click
        Try
            If ofrmSRECommodityMarginSummaryII Is Nothing OrElse ofrmSRECommodityMarginSummaryII.IsDisposed Then ofrmSRECommodityMarginSummaryII = New frmCombinedClPosition
            ofrmSRECommodityMarginSummaryII.MdiParent = Me
            ofrmSRECommodityMarginSummaryII.ReportType = eReportType.SRECommodityMarginSummaryII
            mnuCommodity_CombineReport_SRE_CommodityMarginSummaryII.Enabled = False
            ofrmSRECommodityMarginSummaryII.Title = mnuCommodity_CombineReport_SRE_CommodityMarginSummaryII.Text
            Add2HT(ofrmSRECommodityMarginSummaryII, sender)
            ofrmSRECommodityMarginSummaryII.Show()
            ofrmSRECommodityMarginSummaryII.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_AllClPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_AllClPositionBOD.Click
        Try
            If ofrmICEXAllCLPosnwithBOD Is Nothing OrElse ofrmICEXAllCLPosnwithBOD.IsDisposed Then ofrmICEXAllCLPosnwithBOD = New frmRMSReports(eReportViewType.ICEXAllClientBODPosn)
            ofrmICEXAllCLPosnwithBOD.MdiParent = Me
            mnuCommodity_ICEX_AllClPositionBOD.Enabled = False
            ofrmICEXAllCLPosnwithBOD.Title = mnuCommodity_ICEX_AllClPositionBOD.Text
            Add2HT(ofrmICEXAllCLPosnwithBOD, sender)
            ofrmICEXAllCLPosnwithBOD.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_CLPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_CLPositionBOD.Click
        Try
            If ofrmICEXCLPosnwithBOD Is Nothing OrElse ofrmICEXCLPosnwithBOD.IsDisposed Then ofrmICEXCLPosnwithBOD = New frmRMSReports(eReportViewType.ICEXClientPositionwithBOD)
            ofrmICEXCLPosnwithBOD.MdiParent = Me
            mnuCommodity_ICEX_CLPositionBOD.Enabled = False
            ofrmICEXCLPosnwithBOD.Title = mnuCommodity_ICEX_CLPositionBOD.Text
            Add2HT(ofrmICEXCLPosnwithBOD, sender)
            ofrmICEXCLPosnwithBOD.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_TerminalWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_TerminalWiseSummary.Click
        Try
            If ofrmICEXTerminalSummary Is Nothing OrElse ofrmICEXTerminalSummary.IsDisposed Then ofrmICEXTerminalSummary = New frmRMSReports(eReportViewType.ICEXTerminalSummary)
            ofrmICEXTerminalSummary.MdiParent = Me
            mnuCommodity_ICEX_TerminalWiseSummary.Enabled = False
            ofrmICEXTerminalSummary.Title = mnuCommodity_ICEX_TerminalWiseSummary.Text
            Add2HT(ofrmICEXTerminalSummary, sender)
            ofrmICEXTerminalSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_OurMktPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_OurMktPosn.Click
        Try
            If oFrmOurMktPosnMCX Is Nothing OrElse oFrmOurMktPosnMCX.IsDisposed Then oFrmOurMktPosnMCX = New frmClientRealTime
            oFrmOurMktPosnMCX.MdiParent = Me
            oFrmOurMktPosnMCX.ReportView = eReportViewType.OurMktPositionMCX
            mnuCommodity_MCX_OurMktPosn.Enabled = False
            oFrmOurMktPosnMCX.Title = mnuCommodity_MCX_OurMktPosn.Text
            Add2HT(oFrmOurMktPosnMCX, sender)
            oFrmOurMktPosnMCX.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_DeliveryIntentionList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_DeliveryIntentionList.Click
        Try
            If ofrmDeliveryIntentionList Is Nothing OrElse ofrmDeliveryIntentionList.IsDisposed Then ofrmDeliveryIntentionList = New frmRMSReports(eReportViewType.NCDEXDeliveryIntentionList)
            ofrmDeliveryIntentionList.MdiParent = Me
            mnuCommodity_NCDEX_DeliveryIntentionList.Enabled = False
            ofrmDeliveryIntentionList.Title = mnuCommodity_NCDEX_DeliveryIntentionList.Text
            Add2HT(ofrmDeliveryIntentionList, sender)
            ofrmDeliveryIntentionList.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_OurMktPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_OurMktPosn.Click
        Try
            If oFrmOurMktPosnNCDEX Is Nothing OrElse oFrmOurMktPosnNCDEX.IsDisposed Then oFrmOurMktPosnNCDEX = New frmClientRealTime
            oFrmOurMktPosnNCDEX.MdiParent = Me
            oFrmOurMktPosnNCDEX.ReportView = eReportViewType.OurMktPositionNCDEX
            mnuCommodity_NCDEX_OurMktPosn.Enabled = False
            oFrmOurMktPosnNCDEX.Title = mnuCommodity_NCDEX_OurMktPosn.Text
            Add2HT(oFrmOurMktPosnNCDEX, sender)
            oFrmOurMktPosnNCDEX.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_AllPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_AllPosn.Click
        Try
            If ofrmUCXAllClientPosnBOD Is Nothing OrElse ofrmUCXAllClientPosnBOD.IsDisposed Then ofrmUCXAllClientPosnBOD = New frmDevXReport
            ofrmUCXAllClientPosnBOD.MdiParent = Me
            ofrmUCXAllClientPosnBOD.ReportView = eReportViewType.UCXAllClientPosnBOD
            mnuCommodity_UCX_AllPosn.Enabled = False
            ofrmUCXAllClientPosnBOD.Title = mnuCommodity_UCX_AllPosn.Text
            Add2HT(ofrmUCXAllClientPosnBOD, sender)
            ofrmUCXAllClientPosnBOD.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_MrktPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_MrktPosn.Click
        Try
            If ofrmMrktPosnUCX Is Nothing OrElse ofrmMrktPosnUCX.IsDisposed Then ofrmMrktPosnUCX = New frmDevXReport
            ofrmMrktPosnUCX.MdiParent = Me
            ofrmMrktPosnUCX.ReportView = eReportViewType.MrktPosnUCX
            mnuCommodity_UCX_MrktPosn.Enabled = False
            ofrmMrktPosnUCX.Title = mnuCommodity_UCX_MrktPosn.Text
            Add2HT(ofrmMrktPosnUCX, sender)
            ofrmMrktPosnUCX.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_DGCX_MeltelorRMSReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_DGCX_MeltelorRMSReport.Click
        Try
            If ofrmMeltelorRMS Is Nothing OrElse ofrmMeltelorRMS.IsDisposed Then ofrmMeltelorRMS = New frmNewDevx2
            ofrmMeltelorRMS.MdiParent = Me
            ofrmMeltelorRMS.ReportView = eReportViewType.MeltelorRMS
            mnuCommodity_DGCX_MeltelorRMSReport.Enabled = False
            ofrmMeltelorRMS.Title = mnuCommodity_DGCX_MeltelorRMSReport.Text
            Add2HT(ofrmMeltelorRMS, sender)
            ofrmMeltelorRMS.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
