Imports System.Reflection
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Currency, Market Statistics and More Reports items whose report window field the server's
''' messages name: each opens its field's window with the view named like its request code (the
''' code of its error route, for Issued Capital its reply's), so the window asks under that code as
''' it opens; closing it gives the item back.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuMoreReports_LongShort_HedgeReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_LongShort_HedgeReport.Click
        Try
            If oFrmHedgeReport Is Nothing OrElse oFrmHedgeReport.IsDisposed Then oFrmHedgeReport = New frmDevXReport(eReportViewType.hedge)
            oFrmHedgeReport.Title = mnuMoreReports_LongShort_HedgeReport.Text
            ShowCommCurrReport(oFrmHedgeReport, mnuMoreReports_LongShort_HedgeReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_AllSegBranchWiseTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_AllSegBranchWiseTO.Click
        Try
            If oFrmAllSegBranchWiseTO Is Nothing OrElse oFrmAllSegBranchWiseTO.IsDisposed Then oFrmAllSegBranchWiseTO = New frmDevXReport(eReportViewType.EVNOBEXAllSegBROTO)
            oFrmAllSegBranchWiseTO.Title = mnuMoreReports_AllSegBranchWiseTO.Text
            ShowCommCurrReport(oFrmAllSegBranchWiseTO, mnuMoreReports_AllSegBranchWiseTO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_OpenInterest_ScripWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_OpenInterest_ScripWise.Click
        Try
            If ofrmScripWiseOpenInterest Is Nothing OrElse ofrmScripWiseOpenInterest.IsDisposed Then ofrmScripWiseOpenInterest = New frmDevXReport(eReportViewType.SCRIPWSPOS)
            ofrmScripWiseOpenInterest.Title = mnuMoreReports_OpenInterest_ScripWise.Text
            ShowCommCurrReport(ofrmScripWiseOpenInterest, mnuMoreReports_OpenInterest_ScripWise)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_CashMarginDualReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_CashMarginDualReport.Click
        Try
            If oFrmCashMarginDualReport Is Nothing OrElse oFrmCashMarginDualReport.IsDisposed Then oFrmCashMarginDualReport = New frmDevXReport(eReportViewType.CashMarginDualReport)
            oFrmCashMarginDualReport.Title = mnuMoreReports_CashMarginDualReport.Text
            ShowCommCurrReport(oFrmCashMarginDualReport, mnuMoreReports_CashMarginDualReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_IssuedCapitalDualReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_IssuedCapitalDualReport.Click
        Try
            If oFrmIssuedCapitalDualReport Is Nothing OrElse oFrmIssuedCapitalDualReport.IsDisposed Then oFrmIssuedCapitalDualReport = New frmDevXReport(eReportViewType.IssuedCapitalDualReport)
            oFrmIssuedCapitalDualReport.Title = mnuMoreReports_IssuedCapitalDualReport.Text
            ShowCommCurrReport(oFrmIssuedCapitalDualReport, mnuMoreReports_IssuedCapitalDualReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_MarketGainersLosers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketStatistics_MarketGainersLosers.Click
        Try
            If oFrmMarketGainersLosers Is Nothing OrElse oFrmMarketGainersLosers.IsDisposed Then oFrmMarketGainersLosers = New frmDevXReport(eReportViewType.MarketGainersLosers)
            oFrmMarketGainersLosers.Title = mnuMarketStatistics_MarketGainersLosers.Text
            ShowCommCurrReport(oFrmMarketGainersLosers, mnuMarketStatistics_MarketGainersLosers)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_InvestorCategorywiseTurnover_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketStatistics_InvestorCategorywiseTurnover.Click
        Try
            If oFrmInvestorCategorywiseTurnover Is Nothing OrElse oFrmInvestorCategorywiseTurnover.IsDisposed Then oFrmInvestorCategorywiseTurnover = New frmDevXReport(eReportViewType.InvestorCategorywiseTurnover)
            oFrmInvestorCategorywiseTurnover.Title = mnuMarketStatistics_InvestorCategorywiseTurnover.Text
            ShowCommCurrReport(oFrmInvestorCategorywiseTurnover, mnuMarketStatistics_InvestorCategorywiseTurnover)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_TradingHighlights_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketStatistics_TradingHighlights.Click
        Try
            If oFrmTradingHighlights Is Nothing OrElse oFrmTradingHighlights.IsDisposed Then oFrmTradingHighlights = New frmDevXReport(eReportViewType.TradingHighlights)
            oFrmTradingHighlights.Title = mnuMarketStatistics_TradingHighlights.Text
            ShowCommCurrReport(oFrmTradingHighlights, mnuMarketStatistics_TradingHighlights)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_MarketBulkDeals_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketStatistics_MarketBulkDeals.Click
        Try
            If oFrmMarketBulkDeals Is Nothing OrElse oFrmMarketBulkDeals.IsDisposed Then oFrmMarketBulkDeals = New frmDevXReport(eReportViewType.MarketBulkDeals)
            oFrmMarketBulkDeals.Title = mnuMarketStatistics_MarketBulkDeals.Text
            ShowCommCurrReport(oFrmMarketBulkDeals, mnuMarketStatistics_MarketBulkDeals)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_Mrk_MarketBlockDeals_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketStatistics_Mrk_MarketBlockDeals.Click
        Try
            If oFrmMarketBlockDeals Is Nothing OrElse oFrmMarketBlockDeals.IsDisposed Then oFrmMarketBlockDeals = New frmDevXReport(eReportViewType.MarketBlockDeals)
            oFrmMarketBlockDeals.Title = mnuMarketStatistics_Mrk_MarketBlockDeals.Text
            ShowCommCurrReport(oFrmMarketBlockDeals, mnuMarketStatistics_Mrk_MarketBlockDeals)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_LIVEMARKETBULKDEALS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketStatistics_LIVEMARKETBULKDEALS.Click
        Try
            If oFrmLiveMarketBulkDeals Is Nothing OrElse oFrmLiveMarketBulkDeals.IsDisposed Then oFrmLiveMarketBulkDeals = New frmDevXReport(eReportViewType.LiveMarketBulkDeals)
            oFrmLiveMarketBulkDeals.Title = mnuMarketStatistics_LIVEMARKETBULKDEALS.Text
            ShowCommCurrReport(oFrmLiveMarketBulkDeals, mnuMarketStatistics_LIVEMARKETBULKDEALS)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_BSECurrency_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_AllTrades.Click
        Try
            If ofrmBSESXAllTrades Is Nothing OrElse ofrmBSESXAllTrades.IsDisposed Then ofrmBSESXAllTrades = New frmDevXReport(eReportViewType.BseCurrAllTrade)
            ofrmBSESXAllTrades.Title = mnuCurrency_BSECurrency_AllTrades.Text
            ShowCommCurrReport(ofrmBSESXAllTrades, mnuCurrency_BSECurrency_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_BSECurrency_LatestSpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_LatestSpan.Click
        Try
            If ofrmBSESXLatestSpan Is Nothing OrElse ofrmBSESXLatestSpan.IsDisposed Then ofrmBSESXLatestSpan = New frmRMSReports(eReportViewType.BSECurrLatestSPAN)
            ofrmBSESXLatestSpan.Title = mnuCurrency_BSECurrency_LatestSpan.Text
            ShowCommCurrReport(ofrmBSESXLatestSpan, mnuCurrency_BSECurrency_LatestSpan)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_NSECurrencyLatestSpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_NSECurrencyLatestSpan.Click
        Try
            If ofrmNSECurrencyLatestSpan Is Nothing OrElse ofrmNSECurrencyLatestSpan.IsDisposed Then ofrmNSECurrencyLatestSpan = New frmDevXReport(eReportViewType.CurrLatestSPAN)
            ofrmNSECurrencyLatestSpan.Title = mnuCurrency_NSECurrency_NSECurrencyLatestSpan.Text
            ShowCommCurrReport(ofrmNSECurrencyLatestSpan, mnuCurrency_NSECurrency_NSECurrencyLatestSpan)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_LatestSpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_LatestSpan.Click
        Try
            If ofrmMCXCurrencyLatestSpan Is Nothing OrElse ofrmMCXCurrencyLatestSpan.IsDisposed Then ofrmMCXCurrencyLatestSpan = New frmRMSReports(eReportViewType.MCXSXCurrLatestSPAN)
            ofrmMCXCurrencyLatestSpan.Title = mnuCurrency_MCXCurrency_LatestSpan.Text
            ShowCommCurrReport(ofrmMCXCurrencyLatestSpan, mnuCurrency_MCXCurrency_LatestSpan)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_M2MReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_M2MReport.Click
        Try
            If ofrmCurrencyM2MReport Is Nothing OrElse ofrmCurrencyM2MReport.IsDisposed Then ofrmCurrencyM2MReport = New frmRMSReports(eReportViewType.CurrencyM2MReport)
            ofrmCurrencyM2MReport.Title = mnuCurrency_CombinedReports_M2MReport.Text
            ShowCommCurrReport(ofrmCurrencyM2MReport, mnuCurrency_CombinedReports_M2MReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CurrencyM2MReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CurrencyM2MReportNew.Click
        Try
            If ofrmCurrencyM2MReportNew Is Nothing OrElse ofrmCurrencyM2MReportNew.IsDisposed Then ofrmCurrencyM2MReportNew = New frmDevXReport(eReportViewType.CURRENCYM2MNEW)
            ofrmCurrencyM2MReportNew.Title = mnuCurrency_CombinedReports_CurrencyM2MReportNew.Text
            ShowCommCurrReport(ofrmCurrencyM2MReportNew, mnuCurrency_CombinedReports_CurrencyM2MReportNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_LatestSpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_LatestSpan.Click
        Try
            If ofrmCurrencyLatestSPAN Is Nothing OrElse ofrmCurrencyLatestSPAN.IsDisposed Then ofrmCurrencyLatestSPAN = New frmDevXReport(eReportViewType.LatestSPANRiskMargin)
            ofrmCurrencyLatestSPAN.Title = mnuCurrency_CombinedReports_LatestSpan.Text
            ShowCommCurrReport(ofrmCurrencyLatestSPAN, mnuCurrency_CombinedReports_LatestSpan)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CON_CurrencyMarginReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CON_CurrencyMarginReport.Click
        Try
            If ofrmCONCurrencyMarginReport Is Nothing OrElse ofrmCONCurrencyMarginReport.IsDisposed Then ofrmCONCurrencyMarginReport = New frmDevXReport(eReportViewType.CONCurrencyMarginReport)
            ofrmCONCurrencyMarginReport.Title = mnuCurrency_CombinedReports_CON_CurrencyMarginReport.Text
            ShowCommCurrReport(ofrmCONCurrencyMarginReport, mnuCurrency_CombinedReports_CON_CurrencyMarginReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_MINEZO_CurrMarketWidePosition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_MINEZO_CurrMarketWidePosition.Click
        Try
            If oFrmCurrencyMarketWidePosition Is Nothing OrElse oFrmCurrencyMarketWidePosition.IsDisposed Then oFrmCurrencyMarketWidePosition = New frmDevXReport(eReportViewType.CurrencyMktWidePosn)
            oFrmCurrencyMarketWidePosition.Title = mnuCurrency_CombinedReports_MINEZO_CurrMarketWidePosition.Text
            ShowCommCurrReport(oFrmCurrencyMarketWidePosition, mnuCurrency_CombinedReports_MINEZO_CurrMarketWidePosition)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_TMReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_TMReport.Click
        Try
            If ofrmCurrencyTMReport Is Nothing OrElse ofrmCurrencyTMReport.IsDisposed Then ofrmCurrencyTMReport = New frmRMSReports(eReportViewType.ShowTurnOverReportNew_CURR)
            ofrmCurrencyTMReport.Title = mnuCurrency_CombinedReports_TMReport.Text
            ShowCommCurrReport(ofrmCurrencyTMReport, mnuCurrency_CombinedReports_TMReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
