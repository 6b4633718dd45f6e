Imports System.Reflection
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Commodity items (MCX and NCDEX margin shortfall, the combined reports, ICEX, UCX) and CM/TM Utils'
''' Give Approval: each opens the report window of its mdlRes_ClientCommon field with the view named
''' like the code its server messages name (mdlRes_ClientCommon.ErrorMessageActions/.GeneralErrorActions), which the window asks under.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCommodity_MCX_CommMarginShortfall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_CommMarginShortfall.Click
        Try
            If ofrmMCXMarginShortfall Is Nothing OrElse ofrmMCXMarginShortfall.IsDisposed Then ofrmMCXMarginShortfall = New frmRMSReports(eReportViewType.MCXMarginShortfall)
            ofrmMCXMarginShortfall.Title = "MCX Margin ShortFall"
            ShowCommCurrReport(ofrmMCXMarginShortfall, mnuCommodity_MCX_CommMarginShortfall)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_BRwiseCLPosnBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_BRwiseCLPosnBOD.Click
        Try
            If ofrmMCXBRwiseCLPosnBOD Is Nothing OrElse ofrmMCXBRwiseCLPosnBOD.IsDisposed Then ofrmMCXBRwiseCLPosnBOD = New frmDevXReport(eReportViewType.ClientWiseNetPositionNewMCXSXCurr)
            ofrmMCXBRwiseCLPosnBOD.Title = "Branch wise Client Position with BOD"
            ShowCommCurrReport(ofrmMCXBRwiseCLPosnBOD, mnuCommodity_MCX_BRwiseCLPosnBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_MarginShortfall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_MarginShortfall.Click
        Try
            If ofrmNCDEXMarginShortfall Is Nothing OrElse ofrmNCDEXMarginShortfall.IsDisposed Then ofrmNCDEXMarginShortfall = New frmRMSReports(eReportViewType.NCDEXMarginShortfall)
            ofrmNCDEXMarginShortfall.Title = "NCDEX Margin ShortFall"
            ShowCommCurrReport(ofrmNCDEXMarginShortfall, mnuCommodity_NCDEX_MarginShortfall)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Globe_CommodityM2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Globe_CommodityM2MReport.Click
        Try
            If ofrmGlobeCommodityM2MReport Is Nothing OrElse ofrmGlobeCommodityM2MReport.IsDisposed Then ofrmGlobeCommodityM2MReport = New frmRMSReports(eReportViewType.GlobeCommodityM2MReport)
            ofrmGlobeCommodityM2MReport.Title = "Commodity M2M Report"
            ShowCommCurrReport(ofrmGlobeCommodityM2MReport, mnuCommodity_CombineReport_Globe_CommodityM2MReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommodityM2MReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityM2MReportNew.Click
        Try
            If ofrmCommodityM2MReportNew Is Nothing OrElse ofrmCommodityM2MReportNew.IsDisposed Then ofrmCommodityM2MReportNew = New frmDevXReport(eReportViewType.COMMODITYM2MNEW)
            ofrmCommodityM2MReportNew.Title = "Commodity M2M Report New"
            ShowCommCurrReport(ofrmCommodityM2MReportNew, mnuCommodity_CombineReport_CommodityM2MReportNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_MINEZO_CommodityMarginReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_MINEZO_CommodityMarginReport.Click
        Try
            If ofrmMINEZOCommodityMarginReport Is Nothing OrElse ofrmMINEZOCommodityMarginReport.IsDisposed Then ofrmMINEZOCommodityMarginReport = New frmRMSReports(eReportViewType.MINEZOCommodityMarginReport)
            ofrmMINEZOCommodityMarginReport.Title = "Commodity Margin Report"
            ShowCommCurrReport(ofrmMINEZOCommodityMarginReport, mnuCommodity_CombineReport_MINEZO_CommodityMarginReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CON_CommodityMarginSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CON_CommodityMarginSummary.Click
        Try
            If ofrmCONCommodityMarginSummary Is Nothing OrElse ofrmCONCommodityMarginSummary.IsDisposed Then ofrmCONCommodityMarginSummary = New frmRMSReports(eReportViewType.CONCommodityMarginSummary)
            ofrmCONCommodityMarginSummary.Title = "Commodity Margin Summary"
            ShowCommCurrReport(ofrmCONCommodityMarginSummary, mnuCommodity_CombineReport_CON_CommodityMarginSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Commodity_PositionLimits_CommClientWisePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Commodity_PositionLimits_CommClientWisePosnLimit.Click
        Try
            If ofrmCommClientWisePosnLimit Is Nothing OrElse ofrmCommClientWisePosnLimit.IsDisposed Then ofrmCommClientWisePosnLimit = New frmRMSReports(eReportViewType.CommClientWisePosnLimit)
            ofrmCommClientWisePosnLimit.Title = "Client Wise Position Limit"
            ShowCommCurrReport(ofrmCommClientWisePosnLimit, mnuCommodity_CombineReport_Commodity_PositionLimits_CommClientWisePosnLimit)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Commodity_RCMData_Comm_ModifiedMCXTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Commodity_RCMData_Comm_ModifiedMCXTrades.Click
        Try
            If ofrmCommModifiedMCXTrades Is Nothing OrElse ofrmCommModifiedMCXTrades.IsDisposed Then ofrmCommModifiedMCXTrades = New frmDevXReport(eReportViewType.CommModifiedMCXTrades)
            ofrmCommModifiedMCXTrades.Title = "Modified MCX Trades"
            ShowCommCurrReport(ofrmCommModifiedMCXTrades, mnuCommodity_CombineReport_Commodity_RCMData_Comm_ModifiedMCXTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Dorlalix_CommodityCombinedM2M_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Dorlalix_CommodityCombinedM2M.Click
        Try
            If oFrmCommodityCombinedM2M Is Nothing OrElse oFrmCommodityCombinedM2M.IsDisposed Then oFrmCommodityCombinedM2M = New frmDevXReport(eReportViewType.DORLALIX_COMMODITY_COMB_M2M)
            oFrmCommodityCombinedM2M.Title = "Commodity Combined M2M"
            ShowCommCurrReport(oFrmCommodityCombinedM2M, mnuCommodity_CombineReport_Dorlalix_CommodityCombinedM2M)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_EVNOBEX_CombinedCommodity_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_EVNOBEX_CombinedCommodity.Click
        Try
            If oFrmEVNOBEXCombinedCommodity Is Nothing OrElse oFrmEVNOBEXCombinedCommodity.IsDisposed Then oFrmEVNOBEXCombinedCommodity = New frmDevXReport(eReportViewType.EVNOBEXCombinedCommodity)
            oFrmEVNOBEXCombinedCommodity.Title = "Evnobex Combined Commodity"
            ShowCommCurrReport(oFrmEVNOBEXCombinedCommodity, mnuCommodity_CombineReport_EVNOBEX_CombinedCommodity)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommodityTMReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityTMReport.Click
        Try
            If ofrmCommodityTMReport Is Nothing OrElse ofrmCommodityTMReport.IsDisposed Then ofrmCommodityTMReport = New frmRMSReports(eReportViewType.ShowTurnOverReport)
            ofrmCommodityTMReport.Title = "Commodity TM Report"
            ShowCommCurrReport(ofrmCommodityTMReport, mnuCommodity_CombineReport_CommodityTMReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Commodity RMS Report and Galroria CommRMSReport share oFrmCommRMSReport: one open for the other
    ''' item is closed first (giving that item back), then the window opens for the item clicked.
    ''' </summary>
    Private Sub ShowCommRMSReport(ByVal oItem As ToolStripMenuItem)
        If oFrmCommRMSReport IsNot Nothing AndAlso Not oFrmCommRMSReport.IsDisposed Then oFrmCommRMSReport.Close()
        oFrmCommRMSReport = New frmDevXReport(eReportViewType.OTSTradeDetails_Commodity_II)
        oFrmCommRMSReport.Title = oItem.Text
        ShowCommCurrReport(oFrmCommRMSReport, oItem)
    End Sub

    Private Sub mnuCommodity_CombineReport_Shilpa_CommRMSReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Shilpa_CommRMSReport.Click
        Try
            ShowCommRMSReport(mnuCommodity_CombineReport_Shilpa_CommRMSReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Galroria_CommRMSReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Galroria_CommRMSReport.Click
        Try
            ShowCommRMSReport(mnuCommodity_CombineReport_Galroria_CommRMSReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommPosnDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommPosnDetails.Click
        Try
            If oFrmCommPosnDetails Is Nothing OrElse oFrmCommPosnDetails.IsDisposed Then oFrmCommPosnDetails = New frmDevXReport(eReportViewType.CommodityPosnDetails)
            oFrmCommPosnDetails.Title = "Commodity Position Details"
            ShowCommCurrReport(oFrmCommPosnDetails, mnuCommodity_CombineReport_CommPosnDetails)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_ClWiseTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_ClWiseTrades.Click
        Try
            If ofrmICEXClWiseTrades Is Nothing OrElse ofrmICEXClWiseTrades.IsDisposed Then ofrmICEXClWiseTrades = New frmRMSReports(eReportViewType.ICEXClWiseTrades)
            ofrmICEXClWiseTrades.Title = "ICEX Client Wise Trades"
            ShowCommCurrReport(ofrmICEXClWiseTrades, mnuCommodity_ICEX_ClWiseTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_AllTrades.Click
        Try
            If ofrmICEXAllTrades Is Nothing OrElse ofrmICEXAllTrades.IsDisposed Then ofrmICEXAllTrades = New frmRMSReports(eReportViewType.ICEXAllTrades)
            ofrmICEXAllTrades.Title = "ICEX All Trades"
            ShowCommCurrReport(ofrmICEXAllTrades, mnuCommodity_ICEX_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_ClWiseTerminalSummary.Click
        Try
            If ofrmICEXClWiseTerminalSummary Is Nothing OrElse ofrmICEXClWiseTerminalSummary.IsDisposed Then ofrmICEXClWiseTerminalSummary = New frmRMSReports(eReportViewType.ICEXClWiseTerminalSummary)
            ofrmICEXClWiseTerminalSummary.Title = "ICEX Client Wise Terminal Summary"
            ShowCommCurrReport(ofrmICEXClWiseTerminalSummary, mnuCommodity_ICEX_ClWiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_Summary.Click
        Try
            If ofrmICEXSummary Is Nothing OrElse ofrmICEXSummary.IsDisposed Then ofrmICEXSummary = New frmRMSReports(eReportViewType.ICEXSummary)
            ofrmICEXSummary.Title = "ICEX Summary"
            ShowCommCurrReport(ofrmICEXSummary, mnuCommodity_ICEX_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ICEX_LatestSpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ICEX_LatestSpan.Click
        Try
            If ofrmICEXLatestSPAN Is Nothing OrElse ofrmICEXLatestSPAN.IsDisposed Then ofrmICEXLatestSPAN = New frmRMSReports(eReportViewType.ICEXLatestSPAN)
            ofrmICEXLatestSPAN.Title = "ICEX Latest SPAN"
            ShowCommCurrReport(ofrmICEXLatestSPAN, mnuCommodity_ICEX_LatestSpan)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_ClPosnwithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_ClPosnwithBOD.Click
        Try
            If ofrmUCXClPosnwithBOD Is Nothing OrElse ofrmUCXClPosnwithBOD.IsDisposed Then ofrmUCXClPosnwithBOD = New frmDevXReport(eReportViewType.ClientWiseNetPositionNewBodWise_UCX)
            ofrmUCXClPosnwithBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmUCXClPosnwithBOD, mnuCommodity_UCX_ClPosnwithBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_ClwiseTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_ClwiseTrades.Click
        Try
            If ofrmUCXClwiseTrades Is Nothing OrElse ofrmUCXClwiseTrades.IsDisposed Then ofrmUCXClwiseTrades = New frmDevXReport(eReportViewType.UCXClwiseTrades)
            ofrmUCXClwiseTrades.Title = "UCX Client Wise Trades"
            ShowCommCurrReport(ofrmUCXClwiseTrades, mnuCommodity_UCX_ClwiseTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_AllTrades.Click
        Try
            If ofrmUCXAllTrades Is Nothing OrElse ofrmUCXAllTrades.IsDisposed Then ofrmUCXAllTrades = New frmDevXReport(eReportViewType.UCXAllTrades)
            ofrmUCXAllTrades.Title = "UCX All Trades"
            ShowCommCurrReport(ofrmUCXAllTrades, mnuCommodity_UCX_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_ClwiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_ClwiseTerminalSummary.Click
        Try
            If ofrmUCXClwiseTerminalSummary Is Nothing OrElse ofrmUCXClwiseTerminalSummary.IsDisposed Then ofrmUCXClwiseTerminalSummary = New frmDevXReport(eReportViewType.UCXClwiseTerminalSummary)
            ofrmUCXClwiseTerminalSummary.Title = "UCX Client wise Terminal Summary"
            ShowCommCurrReport(ofrmUCXClwiseTerminalSummary, mnuCommodity_UCX_ClwiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_TerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_TerminalSummary.Click
        Try
            If ofrmUCXTerminalSummary Is Nothing OrElse ofrmUCXTerminalSummary.IsDisposed Then ofrmUCXTerminalSummary = New frmDevXReport(eReportViewType.UCXTerminalSummary)
            ofrmUCXTerminalSummary.Title = "UCX Terminal wise Summary"
            ShowCommCurrReport(ofrmUCXTerminalSummary, mnuCommodity_UCX_TerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_Summary.Click
        Try
            If ofrmUCXSummary Is Nothing OrElse ofrmUCXSummary.IsDisposed Then ofrmUCXSummary = New frmDevXReport(eReportViewType.UCXSummary)
            ofrmUCXSummary.Title = "UCX Summary"
            ShowCommCurrReport(ofrmUCXSummary, mnuCommodity_UCX_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_LatestSpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_LatestSpan.Click
        Try
            If ofrmUCXLatestSpan Is Nothing OrElse ofrmUCXLatestSpan.IsDisposed Then ofrmUCXLatestSpan = New frmDevXReport(eReportViewType.DGCXLATESTSPAN)
            ofrmUCXLatestSpan.Title = "UCX Latest Span"
            ShowCommCurrReport(ofrmUCXLatestSpan, mnuCommodity_UCX_LatestSpan)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_UCX_ClwiseTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_UCX_ClwiseTO.Click
        Try
            If ofrmUCXClwiseTO Is Nothing OrElse ofrmUCXClwiseTO.IsDisposed Then ofrmUCXClwiseTO = New frmDevXReport(eReportViewType.DGCXCLIENTBYCLIENTREPORT)
            ofrmUCXClwiseTO.Title = "UCX Client wise Turn-Over"
            ShowCommCurrReport(ofrmUCXClwiseTO, mnuCommodity_UCX_ClwiseTO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCMTMUtils_Transactions_GiveUpApproval_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Transactions_GiveUpApproval.Click
        Try
            If ofrmGiveUpApproval Is Nothing OrElse ofrmGiveUpApproval.IsDisposed Then ofrmGiveUpApproval = New frmDevXReport(eReportViewType.GiveupApproval)
            ofrmGiveUpApproval.Title = "Give Approval"
            ShowCommCurrReport(ofrmGiveUpApproval, mnuCMTMUtils_Transactions_GiveUpApproval)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
