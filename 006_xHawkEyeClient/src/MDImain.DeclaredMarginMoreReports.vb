Imports System.Reflection
Imports UTIL.mdlLog

Namespace xHawkEyeClient
''' <summary>
''' Margin Reports, Market Statistics, More Reports, More Utilities and Main items whose window field
''' the code declares and routes to: each opens its field's window with the view (for a combined
''' client position window the report type) named like the code its reply arm or error route names,
''' so the window asks under that code, captioned as the item and given back on close. Display CTCL
''' and Check Connection open their screens as CTCL Activation and the login window do.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuMarginReports_BranchObligation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_BranchObligation.Click
        Try
            If oFrmBrObligation Is Nothing OrElse oFrmBrObligation.IsDisposed Then oFrmBrObligation = New frmClientRealTime
            oFrmBrObligation.MdiParent = Me
            oFrmBrObligation.ReportView = eReportViewType.BranchObligation
            mnuMarginReports_BranchObligation.Enabled = False
            oFrmBrObligation.Title = mnuMarginReports_BranchObligation.Text
            Add2HT(oFrmBrObligation, sender)
            oFrmBrObligation.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_ControlStatement_Equity_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_ControlStatement_Equity.Click
        Try
            If oFrmControlStatement Is Nothing OrElse oFrmControlStatement.IsDisposed Then oFrmControlStatement = New frmDevXReport
            oFrmControlStatement.MdiParent = Me
            oFrmControlStatement.ReportView = eReportViewType.ControlStatement
            mnuMarginReports_ControlStatement_Equity.Enabled = False
            oFrmControlStatement.Title = mnuMarginReports_ControlStatement_Equity.Text
            Add2HT(oFrmControlStatement, sender)
            oFrmControlStatement.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_History_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_History.Click
        Try
            If oFrmHistory Is Nothing OrElse oFrmHistory.IsDisposed Then oFrmHistory = New frmClientRealTime
            oFrmHistory.MdiParent = Me
            oFrmHistory.ReportView = eReportViewType.hist
            mnuMarginReports_History.Enabled = False
            oFrmHistory.Title = mnuMarginReports_History.Text
            Add2HT(oFrmHistory, sender)
            oFrmHistory.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_LiveMargins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_LiveMargins.Click
        Try
            If ofrmLiveMargin Is Nothing OrElse ofrmLiveMargin.IsDisposed Then ofrmLiveMargin = New frmLiveMargin
            ofrmLiveMargin.MdiParent = Me
            ofrmLiveMargin.ReportView = eReportViewType.LiveMargin
            mnuMarginReports_LiveMargins.Enabled = False
            ofrmLiveMargin.Title = mnuMarginReports_LiveMargins.Text
            Add2HT(ofrmLiveMargin, sender)
            ofrmLiveMargin.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MarginCalcNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_MarginCalcNew.Click
        Try
            If ofrmMgnCalcNew Is Nothing OrElse ofrmMgnCalcNew.IsDisposed Then ofrmMgnCalcNew = New frmMarginCalc
            ofrmMgnCalcNew.MdiParent = Me
            ofrmMgnCalcNew.ReportView = eReportViewType.MarginCalcNew
            mnuMarginReports_MarginCalcNew.Enabled = False
            ofrmMgnCalcNew.Title = mnuMarginReports_MarginCalcNew.Text
            Add2HT(ofrmMgnCalcNew, sender)
            ofrmMgnCalcNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_XM2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_XM2MReport.Click
        Try
            If oFrmXM2MReport Is Nothing OrElse oFrmXM2MReport.IsDisposed Then oFrmXM2MReport = New frmClientRealTime
            oFrmXM2MReport.MdiParent = Me
            oFrmXM2MReport.ReportView = eReportViewType.XM2MReport
            mnuMarginReports_XM2MReport.Enabled = False
            oFrmXM2MReport.Title = mnuMarginReports_XM2MReport.Text
            Add2HT(oFrmXM2MReport, sender)
            oFrmXM2MReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_CircuitFilterSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketStatistics_CircuitFilterSummary.Click
        Try
            If oFrmCircutFilterSummary Is Nothing OrElse oFrmCircutFilterSummary.IsDisposed Then oFrmCircutFilterSummary = New frmDevXReport
            oFrmCircutFilterSummary.MdiParent = Me
            oFrmCircutFilterSummary.ReportView = eReportViewType.CircuitFilterSummary
            mnuMarketStatistics_CircuitFilterSummary.Enabled = False
            oFrmCircutFilterSummary.Title = mnuMarketStatistics_CircuitFilterSummary.Text
            Add2HT(oFrmCircutFilterSummary, sender)
            oFrmCircutFilterSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Ageing Report and Analysis › AGEING Data both open ofrmAgeing: the item clicked is the one
    ''' disabled and given back on close (Add2HT gives the other one back).
    ''' </summary>
    Private Sub mnuMoreReports_AgeingReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_AgeingReport.Click
        Try
            If ofrmAgeing Is Nothing OrElse ofrmAgeing.IsDisposed Then ofrmAgeing = New frmDevXReport
            ofrmAgeing.MdiParent = Me
            ofrmAgeing.ReportView = eReportViewType.AgeingReport
            mnuMoreReports_AgeingReport.Enabled = False
            ofrmAgeing.Title = mnuMoreReports_AgeingReport.Text
            Add2HT(ofrmAgeing, sender)
            ofrmAgeing.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_BanSecurities_BanScripProSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_BanSecurities_BanScripProSummary.Click
        Try
            If oFrmbanscrippro Is Nothing OrElse oFrmbanscrippro.IsDisposed Then oFrmbanscrippro = New frmCombinedClPosition
            oFrmbanscrippro.MdiParent = Me
            oFrmbanscrippro.ReportType = eReportType.BanscripProSummary
            mnuMoreReports_BanSecurities_BanScripProSummary.Enabled = False
            oFrmbanscrippro.Title = mnuMoreReports_BanSecurities_BanScripProSummary.Text
            Add2HT(oFrmbanscrippro, sender)
            oFrmbanscrippro.Show()
            oFrmbanscrippro.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_BanSecurities_BanScripsTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_BanSecurities_BanScripsTrades.Click
        Try
            If ofrmBanScripsTrades Is Nothing OrElse ofrmBanScripsTrades.IsDisposed Then ofrmBanScripsTrades = New frmClientRealTime
            ofrmBanScripsTrades.MdiParent = Me
            ofrmBanScripsTrades.ReportView = eReportViewType.BanScripsTrades
            mnuMoreReports_BanSecurities_BanScripsTrades.Enabled = False
            ofrmBanScripsTrades.Title = mnuMoreReports_BanSecurities_BanScripsTrades.Text
            Add2HT(ofrmBanScripsTrades, sender)
            ofrmBanScripsTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_BanSecurities_Banscripsummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_BanSecurities_Banscripsummary.Click
        Try
            If ofrmBanScripsummary Is Nothing OrElse ofrmBanScripsummary.IsDisposed Then ofrmBanScripsummary = New frmClientRealTime
            ofrmBanScripsummary.MdiParent = Me
            ofrmBanScripsummary.ReportView = eReportViewType.BanScripsummary
            mnuMoreReports_BanSecurities_Banscripsummary.Enabled = False
            ofrmBanScripsummary.Title = mnuMoreReports_BanSecurities_Banscripsummary.Text
            Add2HT(ofrmBanScripsummary, sender)
            ofrmBanScripsummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_BanSecurities_TradedBanScrips_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_BanSecurities_TradedBanScrips.Click
        Try
            If ofrmBanScrips Is Nothing OrElse ofrmBanScrips.IsDisposed Then ofrmBanScrips = New frmClientRealTime
            ofrmBanScrips.MdiParent = Me
            ofrmBanScrips.ReportView = eReportViewType.BanScrips
            mnuMoreReports_BanSecurities_TradedBanScrips.Enabled = False
            ofrmBanScrips.Title = mnuMoreReports_BanSecurities_TradedBanScrips.Text
            Add2HT(ofrmBanScrips, sender)
            ofrmBanScrips.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_CircuitObservation_CircuitObservation1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_CircuitObservation_CircuitObservation1.Click
        Try
            If ofrmCircuitObservation Is Nothing OrElse ofrmCircuitObservation.IsDisposed Then ofrmCircuitObservation = New frmCombinedClPosition
            ofrmCircuitObservation.MdiParent = Me
            ofrmCircuitObservation.ReportType = eReportType.CircuitObservation
            mnuMoreReports_CircuitObservation_CircuitObservation1.Enabled = False
            ofrmCircuitObservation.Title = mnuMoreReports_CircuitObservation_CircuitObservation1.Text
            Add2HT(ofrmCircuitObservation, sender)
            ofrmCircuitObservation.Show()
            ofrmCircuitObservation.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_CircuitObservation_CircuitObservationII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_CircuitObservation_CircuitObservationII.Click
        Try
            If ofrmCircuitObservationII Is Nothing OrElse ofrmCircuitObservationII.IsDisposed Then ofrmCircuitObservationII = New frmCombinedClPosition
            ofrmCircuitObservationII.MdiParent = Me
            ofrmCircuitObservationII.ReportType = eReportType.CircuitObservationII
            mnuMoreReports_CircuitObservation_CircuitObservationII.Enabled = False
            ofrmCircuitObservationII.Title = mnuMoreReports_CircuitObservation_CircuitObservationII.Text
            Add2HT(ofrmCircuitObservationII, sender)
            ofrmCircuitObservationII.Show()
            ofrmCircuitObservationII.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_FirstTrade_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_FirstTrade.Click
        Try
            If ofrmFirstTrade Is Nothing OrElse ofrmFirstTrade.IsDisposed Then ofrmFirstTrade = New frmClientRealTime
            ofrmFirstTrade.MdiParent = Me
            ofrmFirstTrade.ReportView = eReportViewType.FirstTrade
            mnuMoreReports_FirstTrade.Enabled = False
            ofrmFirstTrade.Title = mnuMoreReports_FirstTrade.Text
            Add2HT(ofrmFirstTrade, sender)
            ofrmFirstTrade.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_IlliquidScrips_Ssummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_IlliquidScrips_Ssummary.Click
        Try
            If ofrmIlliquidScripsummary Is Nothing OrElse ofrmIlliquidScripsummary.IsDisposed Then ofrmIlliquidScripsummary = New frmCombinedClPosition
            ofrmIlliquidScripsummary.MdiParent = Me
            ofrmIlliquidScripsummary.ReportType = eReportType.IlliquidScripsummary
            mnuMoreReports_IlliquidScrips_Ssummary.Enabled = False
            ofrmIlliquidScripsummary.Title = mnuMoreReports_IlliquidScrips_Ssummary.Text
            Add2HT(ofrmIlliquidScripsummary, sender)
            ofrmIlliquidScripsummary.Show()
            ofrmIlliquidScripsummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_IlliquidScrips_TradedBSE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_IlliquidScrips_TradedBSE.Click
        Try
            If ofrmIlliquidScrips Is Nothing OrElse ofrmIlliquidScrips.IsDisposed Then ofrmIlliquidScrips = New frmClientRealTime
            ofrmIlliquidScrips.MdiParent = Me
            ofrmIlliquidScrips.ReportView = eReportViewType.TradedBSEIlliquidScrips
            mnuMoreReports_IlliquidScrips_TradedBSE.Enabled = False
            ofrmIlliquidScrips.Title = mnuMoreReports_IlliquidScrips_TradedBSE.Text
            Add2HT(ofrmIlliquidScrips, sender)
            ofrmIlliquidScrips.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_IlliquidScrips_TradedNSE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_IlliquidScrips_TradedNSE.Click
        Try
            If ofrmIlliquidScripsNSE Is Nothing OrElse ofrmIlliquidScripsNSE.IsDisposed Then ofrmIlliquidScripsNSE = New frmClientRealTime
            ofrmIlliquidScripsNSE.MdiParent = Me
            ofrmIlliquidScripsNSE.ReportView = eReportViewType.TradedNSEIlliquidScrips
            mnuMoreReports_IlliquidScrips_TradedNSE.Enabled = False
            ofrmIlliquidScripsNSE.Title = mnuMoreReports_IlliquidScrips_TradedNSE.Text
            Add2HT(ofrmIlliquidScripsNSE, sender)
            ofrmIlliquidScripsNSE.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_IlliquidScrips_Trades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_IlliquidScrips_Trades.Click
        Try
            If ofrmIlliquidScripsTrades Is Nothing OrElse ofrmIlliquidScripsTrades.IsDisposed Then ofrmIlliquidScripsTrades = New frmClientRealTime
            ofrmIlliquidScripsTrades.MdiParent = Me
            ofrmIlliquidScripsTrades.ReportView = eReportViewType.IlliquidScripsBSETrades
            mnuMoreReports_IlliquidScrips_Trades.Enabled = False
            ofrmIlliquidScripsTrades.Title = mnuMoreReports_IlliquidScrips_Trades.Text
            Add2HT(ofrmIlliquidScripsTrades, sender)
            ofrmIlliquidScripsTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_LongShort_ScripwiseHedgeReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_LongShort_ScripwiseHedgeReport.Click
        Try
            If oFrmHedgeReportCur Is Nothing OrElse oFrmHedgeReportCur.IsDisposed Then oFrmHedgeReportCur = New frmDevXReport
            oFrmHedgeReportCur.MdiParent = Me
            oFrmHedgeReportCur.ReportView = eReportViewType.HedgeReportCur
            mnuMoreReports_LongShort_ScripwiseHedgeReport.Enabled = False
            oFrmHedgeReportCur.Title = mnuMoreReports_LongShort_ScripwiseHedgeReport.Text
            Add2HT(oFrmHedgeReportCur, sender)
            oFrmHedgeReportCur.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_OpenInterest_All_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_OpenInterest_All.Click
        Try
            If ofrmOpenInterest Is Nothing OrElse ofrmOpenInterest.IsDisposed Then ofrmOpenInterest = New frmClientRealTime
            ofrmOpenInterest.MdiParent = Me
            ofrmOpenInterest.ReportView = eReportViewType.OpenInterest
            mnuMoreReports_OpenInterest_All.Enabled = False
            ofrmOpenInterest.Title = mnuMoreReports_OpenInterest_All.Text
            Add2HT(ofrmOpenInterest, sender)
            ofrmOpenInterest.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_SelfTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_SelfTrades.Click
        Try
            If ofrmSelfTrades Is Nothing OrElse ofrmSelfTrades.IsDisposed Then ofrmSelfTrades = New frmCombinedClPosition
            ofrmSelfTrades.MdiParent = Me
            ofrmSelfTrades.ReportType = eReportType.SelfTrades
            mnuMoreReports_SelfTrades.Enabled = False
            ofrmSelfTrades.Title = mnuMoreReports_SelfTrades.Text
            Add2HT(ofrmSelfTrades, sender)
            ofrmSelfTrades.Show()
            ofrmSelfTrades.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_TradesDifference_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_TradesDifference.Click
        Try
            If ofrmTradesDifference Is Nothing OrElse ofrmTradesDifference.IsDisposed Then ofrmTradesDifference = New frmClientRealTime
            ofrmTradesDifference.MdiParent = Me
            ofrmTradesDifference.ReportView = eReportViewType.TradesDifference
            mnuMoreReports_TradesDifference.Enabled = False
            ofrmTradesDifference.Title = mnuMoreReports_TradesDifference.Text
            Add2HT(ofrmTradesDifference, sender)
            ofrmTradesDifference.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreUtilities_OFFLineOrders_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreUtilities_OFFLineOrders.Click
        Try
            If g_ofrmOfflineOrders Is Nothing OrElse g_ofrmOfflineOrders.IsDisposed Then g_ofrmOfflineOrders = New frmDevXReport
            g_ofrmOfflineOrders.MdiParent = Me
            g_ofrmOfflineOrders.ReportView = eReportViewType.OffLineOrders
            mnuMoreUtilities_OFFLineOrders.Enabled = False
            g_ofrmOfflineOrders.Title = mnuMoreUtilities_OFFLineOrders.Text
            Add2HT(g_ofrmOfflineOrders, sender)
            g_ofrmOfflineOrders.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The CTCL screen that CTCL Activation opens (its Display button lists the activations).</summary>
    Private Sub mnuMoreUtilities_DisplayCTCL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreUtilities_DisplayCTCL.Click
        OpenScreen(m_ofrmCTCL, mnuMoreUtilities_DisplayCTCL)
    End Sub

    ''' <summary>The connection check window that the login window's CheckConnection button opens.</summary>
    Private Sub mnuMain_ChkConnection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMain_ChkConnection.Click
        OpenScreen(g_ofrmChkConnection, mnuMain_ChkConnection)
    End Sub

    ''' <summary>
    ''' User Defined Reports and User Defined Reports New both open oFrmUserDefinedReport, which asks under
    ''' DynamicReport (19472) and is filled by ProcessDispDT: the item clicked is the one disabled and given
    ''' back on close (Add2HT gives the other one back).
    ''' </summary>
    Private Sub mnuMoreReports_UserDefinedReports_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_UserDefinedReports.Click, mnuMoreReports_UserDefinedReportsNew.Click
        Try
            Dim oItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
            If oFrmUserDefinedReport Is Nothing OrElse oFrmUserDefinedReport.IsDisposed Then oFrmUserDefinedReport = New frmDevXReport
            oFrmUserDefinedReport.MdiParent = Me
            oFrmUserDefinedReport.ReportView = eReportViewType.UserDefinedReportNew
            oItem.Enabled = False
            oFrmUserDefinedReport.Title = oItem.Text
            Add2HT(oFrmUserDefinedReport, oItem)
            oFrmUserDefinedReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
