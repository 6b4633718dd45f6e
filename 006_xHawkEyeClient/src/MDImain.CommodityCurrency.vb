Imports System.Reflection
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Commodity and Currency menu items: each opens the report window kept in its mdlRes_ClientCommon
''' field, with the item's view and caption; the window asks for its report as it opens.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows a report window inside the main window with its item disabled. The window takes the
    ''' item's name, so closing it gives back that item (MdiChildRemoved), also where several open
    ''' windows share one form type.
    ''' </summary>
    Private Sub ShowCommCurrReport(ByVal oForm As Form, ByVal oItem As ToolStripMenuItem)
        oForm.MdiParent = Me
        oItem.Enabled = False
        Add2HT(oForm, oItem)
        oForm.Show()
    End Sub

    Private Sub mnuCommodity_ACE_AllClPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_AllClPositionBOD.Click
        Try
            If ofrmACEAllCLPosnwithBOD Is Nothing OrElse ofrmACEAllCLPosnwithBOD.IsDisposed Then ofrmACEAllCLPosnwithBOD = New frmRMSReports(eReportViewType.ACEAllClientBODPosn)
            ofrmACEAllCLPosnwithBOD.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmACEAllCLPosnwithBOD, mnuCommodity_ACE_AllClPositionBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ACE_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_AllTrades.Click
        Try
            If ofrmACEAllTrades Is Nothing OrElse ofrmACEAllTrades.IsDisposed Then ofrmACEAllTrades = New frmRMSReports(eReportViewType.ACEAllTrades)
            ofrmACEAllTrades.Title = "ACE All Trades"
            ShowCommCurrReport(ofrmACEAllTrades, mnuCommodity_ACE_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ACE_CLPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_CLPositionBOD.Click
        Try
            If ofrmACECLPosnwithBOD Is Nothing OrElse ofrmACECLPosnwithBOD.IsDisposed Then ofrmACECLPosnwithBOD = New frmRMSReports(eReportViewType.ACEClientPositionwithBOD)
            ofrmACECLPosnwithBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmACECLPosnwithBOD, mnuCommodity_ACE_CLPositionBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ACE_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_ClWiseTerminalSummary.Click
        Try
            If ofrmACEClWiseTerminalSummary Is Nothing OrElse ofrmACEClWiseTerminalSummary.IsDisposed Then ofrmACEClWiseTerminalSummary = New frmRMSReports(eReportViewType.ACEClWiseTerminalSummary)
            ofrmACEClWiseTerminalSummary.Title = "ACE Client Wise Terminal Summary"
            ShowCommCurrReport(ofrmACEClWiseTerminalSummary, mnuCommodity_ACE_ClWiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ACE_ClWiseTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_ClWiseTrades.Click
        Try
            If ofrmACEClWiseTrades Is Nothing OrElse ofrmACEClWiseTrades.IsDisposed Then ofrmACEClWiseTrades = New frmRMSReports(eReportViewType.ACEClWiseTrades)
            ofrmACEClWiseTrades.Title = "ACE Client Wise Trades"
            ShowCommCurrReport(ofrmACEClWiseTrades, mnuCommodity_ACE_ClWiseTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ACE_LatestSpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_LatestSpan.Click
        Try
            If ofrmACELatestSPAN Is Nothing OrElse ofrmACELatestSPAN.IsDisposed Then ofrmACELatestSPAN = New frmRMSReports(eReportViewType.ACELatestSPAN)
            ofrmACELatestSPAN.Title = "ACE Latest SPAN"
            ShowCommCurrReport(ofrmACELatestSPAN, mnuCommodity_ACE_LatestSpan)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ACE_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_Summary.Click
        Try
            If ofrmACESummary Is Nothing OrElse ofrmACESummary.IsDisposed Then ofrmACESummary = New frmRMSReports(eReportViewType.ACESummary)
            ofrmACESummary.Title = "ACE Summary"
            ShowCommCurrReport(ofrmACESummary, mnuCommodity_ACE_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_ACE_TerminalWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_ACE_TerminalWiseSummary.Click
        Try
            If ofrmACETerminalSummary Is Nothing OrElse ofrmACETerminalSummary.IsDisposed Then ofrmACETerminalSummary = New frmRMSReports(eReportViewType.ACETerminalSummary)
            ofrmACETerminalSummary.Title = "ACE Terminal Wise Summary"
            ShowCommCurrReport(ofrmACETerminalSummary, mnuCommodity_ACE_TerminalWiseSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_BseCommodity_AllClientPosnWithBodNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_BseCommodity_AllClientPosnWithBodNew.Click
        Try
            If oFrmBseCommAllClientPosnWithBodNew Is Nothing OrElse oFrmBseCommAllClientPosnWithBodNew.IsDisposed Then oFrmBseCommAllClientPosnWithBodNew = New frmDevXReport(eReportViewType.BseCommAllClientPosnWithBodNew)
            oFrmBseCommAllClientPosnWithBodNew.Title = "Bse Comm All Client Posn With Bod New"
            ShowCommCurrReport(oFrmBseCommAllClientPosnWithBodNew, mnuCommodity_BseCommodity_AllClientPosnWithBodNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_BseCommodity_ClientPosition_With_BODNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_BseCommodity_ClientPosition_With_BODNew.Click
        Try
            If ofrmBseCommClientPosition Is Nothing OrElse ofrmBseCommClientPosition.IsDisposed Then ofrmBseCommClientPosition = New frmDevXReport(eReportViewType.BseCommClientPosition)
            ofrmBseCommClientPosition.Title = "Bse Comm Client Position With BOD New"
            ShowCommCurrReport(ofrmBseCommClientPosition, mnuCommodity_BseCommodity_ClientPosition_With_BODNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_AllCommodityRiskReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_AllCommodityRiskReport.Click
        Try
            If ofrmAllCommodityRiskReport Is Nothing OrElse ofrmAllCommodityRiskReport.IsDisposed Then ofrmAllCommodityRiskReport = New frmDevXReport(eReportViewType.AllCommodityRiskReport)
            ofrmAllCommodityRiskReport.Title = "All Commodity Risk Report"
            ShowCommCurrReport(ofrmAllCommodityRiskReport, mnuCommodity_CombineReport_AllCommodityRiskReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_AllCommoditySummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_AllCommoditySummary.Click
        Try
            If ofrmAllCommoditySummary Is Nothing OrElse ofrmAllCommoditySummary.IsDisposed Then ofrmAllCommoditySummary = New frmCombinedClPosition
            ofrmAllCommoditySummary.ReportType = eReportType.AllCommoditySummary
            ofrmAllCommoditySummary.Title = "All Commodity Summary"
            ShowCommCurrReport(ofrmAllCommoditySummary, mnuCommodity_CombineReport_AllCommoditySummary)
            ofrmAllCommoditySummary.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CLCommIntradayCombined_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CLCommIntradayCombined.Click
        Try
            If ofrmCommCLIntradayCombined Is Nothing OrElse ofrmCommCLIntradayCombined.IsDisposed Then ofrmCommCLIntradayCombined = New frmClientRealTime
            ofrmCommCLIntradayCombined.ReportView = eReportViewType.CommDealerwiseIntradayCombined
            ofrmCommCLIntradayCombined.Title = "Dealer Wise Client  Intraday Combined"
            ShowCommCurrReport(ofrmCommCLIntradayCombined, mnuCommodity_CombineReport_CLCommIntradayCombined)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CentralizedViewcomm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CentralizedViewcomm.Click
        Try
            If ofrmCommodityRiskReport IsNot Nothing AndAlso Not ofrmCommodityRiskReport.IsDisposed Then ofrmCommodityRiskReport.Close()
            If ofrmCommodityRiskReport Is Nothing OrElse ofrmCommodityRiskReport.IsDisposed Then ofrmCommodityRiskReport = New frmDevXReport(eReportViewType.CommodityRiskReport)
            ofrmCommodityRiskReport.Title = "Risk Cover Report(Comm)"
            ShowCommCurrReport(ofrmCommodityRiskReport, mnuCommodity_CombineReport_CentralizedViewcomm)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CombScripWiseQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CombScripWiseQty.Click
        Try
            If ofrmCombinedScripWiseCommQty Is Nothing OrElse ofrmCombinedScripWiseCommQty.IsDisposed Then ofrmCombinedScripWiseCommQty = New frmCombinedClPosition
            ofrmCombinedScripWiseCommQty.ReportType = eReportType.Commodity_CombinedScripsWiseQtyDtl1
            ofrmCombinedScripWiseCommQty.Title = "Combined Scrip Wise Qty"
            ShowCommCurrReport(ofrmCombinedScripWiseCommQty, mnuCommodity_CombineReport_CombScripWiseQty)
            ofrmCombinedScripWiseCommQty.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CombinedClientLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CombinedClientLimit.Click
        Try
            If oFrmCombinedClientLimit Is Nothing OrElse oFrmCombinedClientLimit.IsDisposed Then oFrmCombinedClientLimit = New frmDevXReport(eReportViewType.CombinedClientLimit)
            oFrmCombinedClientLimit.Title = "Combined Client Limit Report"
            ShowCommCurrReport(oFrmCombinedClientLimit, mnuCommodity_CombineReport_CombinedClientLimit)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CombinedClientOIV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CombinedClientOIV.Click
        Try
            If oFrmCombinedClientOIV Is Nothing OrElse oFrmCombinedClientOIV.IsDisposed Then oFrmCombinedClientOIV = New frmDevXReport(eReportViewType.CombinedClientOIV)
            oFrmCombinedClientOIV.Title = "Combined Client OIV Report"
            ShowCommCurrReport(oFrmCombinedClientOIV, mnuCommodity_CombineReport_CombinedClientOIV)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CombinedClientPosition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CombinedClientPosition.Click
        Try
            If ofrmCombinedClientPosition Is Nothing OrElse ofrmCombinedClientPosition.IsDisposed Then ofrmCombinedClientPosition = New frmRMSReports(eReportViewType.CombinedClientPosition)
            ofrmCombinedClientPosition.Title = "Combined Client Position"
            ShowCommCurrReport(ofrmCombinedClientPosition, mnuCommodity_CombineReport_CombinedClientPosition)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CombinedCommTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CombinedCommTO.Click
        Try
            If oFrmClwiseCombinedCommTOver Is Nothing OrElse oFrmClwiseCombinedCommTOver.IsDisposed Then oFrmClwiseCombinedCommTOver = New frmClientRealTime
            oFrmClwiseCombinedCommTOver.ReportView = eReportViewType.CLwiseCombinedCommTOver
            oFrmClwiseCombinedCommTOver.Title = "Combined Client Wise Turn-Over"
            ShowCommCurrReport(oFrmClwiseCombinedCommTOver, mnuCommodity_CombineReport_CombinedCommTO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CombinedTMLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CombinedTMLimit.Click
        Try
            If oFrmCombinedTMLimit Is Nothing OrElse oFrmCombinedTMLimit.IsDisposed Then oFrmCombinedTMLimit = New frmDevXReport(eReportViewType.CombinedTMLimit)
            oFrmCombinedTMLimit.Title = "Combined TM Limit Report"
            ShowCommCurrReport(oFrmCombinedTMLimit, mnuCommodity_CombineReport_CombinedTMLimit)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CombinedTMOIV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CombinedTMOIV.Click
        Try
            If oFrmCombinedTMOIV Is Nothing OrElse oFrmCombinedTMOIV.IsDisposed Then oFrmCombinedTMOIV = New frmDevXReport(eReportViewType.CombinedTMOIV)
            oFrmCombinedTMOIV.Title = "Combined TM OIV Report"
            ShowCommCurrReport(oFrmCombinedTMOIV, mnuCommodity_CombineReport_CombinedTMOIV)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommArbitrage_CommArbritageIII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommArbitrage_CommArbritageIII.Click
        Try
            If ofrmCommArbitrageReport3 Is Nothing OrElse ofrmCommArbitrageReport3.IsDisposed Then ofrmCommArbitrageReport3 = New frmCombinedClPosition
            ofrmCommArbitrageReport3.ReportType = eReportType.CommArbritageIII
            ofrmCommArbitrageReport3.Title = "Arbitrage III"
            ShowCommCurrReport(ofrmCommArbitrageReport3, mnuCommodity_CombineReport_CommArbitrage_CommArbritageIII)
            ofrmCommArbitrageReport3.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommArbitrage_CommArbritageReportI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommArbitrage_CommArbritageReportI.Click
        Try
            If ofrmCommArbitrageReportI Is Nothing OrElse ofrmCommArbitrageReportI.IsDisposed Then ofrmCommArbitrageReportI = New frmCombinedClPosition
            ofrmCommArbitrageReportI.ReportType = eReportType.CommArbitrageReportI
            ofrmCommArbitrageReportI.Title = "Arbitrage Report I"
            ShowCommCurrReport(ofrmCommArbitrageReportI, mnuCommodity_CombineReport_CommArbitrage_CommArbritageReportI)
            ofrmCommArbitrageReportI.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommArbitrage_DealerwiseClCombined_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommArbitrage_DealerwiseClCombined.Click
        Try
            If ofrmDealerwiseClCombined Is Nothing OrElse ofrmDealerwiseClCombined.IsDisposed Then ofrmDealerwiseClCombined = New frmClientRealTime
            ofrmDealerwiseClCombined.ReportView = eReportViewType.DealerwiseClCombined
            ofrmDealerwiseClCombined.Title = "Dealer wise Combined Client Position"
            ShowCommCurrReport(ofrmDealerwiseClCombined, mnuCommodity_CombineReport_CommArbitrage_DealerwiseClCombined)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommArbitrage_DealerwiseCombinedCommScripQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommArbitrage_DealerwiseCombinedCommScripQty.Click
        Try
            If ofrmDealerwiseCombinedCommScripQty Is Nothing OrElse ofrmDealerwiseCombinedCommScripQty.IsDisposed Then ofrmDealerwiseCombinedCommScripQty = New frmCombinedClPosition
            ofrmDealerwiseCombinedCommScripQty.Title = "Dealer wise Combined Scrip Qty"
            ShowCommCurrReport(ofrmDealerwiseCombinedCommScripQty, mnuCommodity_CombineReport_CommArbitrage_DealerwiseCombinedCommScripQty)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommBanSecurities_BanCommSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommBanSecurities_BanCommSummary.Click
        Try
            If oFrmBanCommSummary Is Nothing OrElse oFrmBanCommSummary.IsDisposed Then oFrmBanCommSummary = New frmDevXReport(eReportViewType.BanCommSummary)
            oFrmBanCommSummary.Title = "Ban Commodities Summary"
            ShowCommCurrReport(oFrmBanCommSummary, mnuCommodity_CombineReport_CommBanSecurities_BanCommSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommBanSecurities_BanCommTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommBanSecurities_BanCommTrades.Click
        Try
            If oFrmBanCommTrades Is Nothing OrElse oFrmBanCommTrades.IsDisposed Then oFrmBanCommTrades = New frmDevXReport(eReportViewType.BanCommTrades)
            oFrmBanCommTrades.Title = "Ban Commodities Trades"
            ShowCommCurrReport(oFrmBanCommTrades, mnuCommodity_CombineReport_CommBanSecurities_BanCommTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommBanSecurities_TradedBanComm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommBanSecurities_TradedBanComm.Click
        Try
            If oFrmTradedBanComm Is Nothing OrElse oFrmTradedBanComm.IsDisposed Then oFrmTradedBanComm = New frmDevXReport(eReportViewType.TradedBanComm)
            oFrmTradedBanComm.Title = "Traded Ban commodities"
            ShowCommCurrReport(oFrmTradedBanComm, mnuCommodity_CombineReport_CommBanSecurities_TradedBanComm)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommCombinedTurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommCombinedTurnOver.Click
        Try
            If oFrmCommCombinedTurnOver Is Nothing OrElse oFrmCommCombinedTurnOver.IsDisposed Then oFrmCommCombinedTurnOver = New frmDevXReport(eReportViewType.CommCombinedTurnOver)
            oFrmCommCombinedTurnOver.Title = "Commodity TurnOver Report"
            ShowCommCurrReport(oFrmCommCombinedTurnOver, mnuCommodity_CombineReport_CommCombinedTurnOver)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommITMOTM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommITMOTM.Click
        Try
            If oFrmCommITMOTM Is Nothing OrElse oFrmCommITMOTM.IsDisposed Then oFrmCommITMOTM = New frmDevXReport(eReportViewType.CommITMOTM)
            oFrmCommITMOTM.Title = "Commodity ITM OTM"
            ShowCommCurrReport(oFrmCommITMOTM, mnuCommodity_CombineReport_CommITMOTM)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommMTFReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommMTFReport.Click
        Try
            If ofrmCommMTFReport Is Nothing OrElse ofrmCommMTFReport.IsDisposed Then ofrmCommMTFReport = New frmDevXReport(eReportViewType.CommodityMTF)
            ofrmCommMTFReport.Title = "Commodity MTF Report"
            ShowCommCurrReport(ofrmCommMTFReport, mnuCommodity_CombineReport_CommMTFReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommRMSSnapShot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommRMSSnapShot.Click
        Try
            If oFrmCommRMSSnapShot Is Nothing OrElse oFrmCommRMSSnapShot.IsDisposed Then oFrmCommRMSSnapShot = New frmDevXReport(eReportViewType.CommRMSSnapShot)
            oFrmCommRMSSnapShot.Title = "Commodity RMS Snap Shot"
            ShowCommCurrReport(oFrmCommRMSSnapShot, mnuCommodity_CombineReport_CommRMSSnapShot)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Comm_CrossTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Comm_CrossTrades.Click
        Try
            If ofrmCommCrossTrades Is Nothing OrElse ofrmCommCrossTrades.IsDisposed Then ofrmCommCrossTrades = New frmCombinedClPosition
            ofrmCommCrossTrades.ReportType = eReportType.CommCrossTrades
            ofrmCommCrossTrades.Title = "Commodity Cross Trades"
            ShowCommCurrReport(ofrmCommCrossTrades, mnuCommodity_CombineReport_Comm_CrossTrades)
            ofrmCommCrossTrades.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Comm_SelfTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Comm_SelfTrades.Click
        Try
            If ofrmCommSelfTrades Is Nothing OrElse ofrmCommSelfTrades.IsDisposed Then ofrmCommSelfTrades = New frmCombinedClPosition
            ofrmCommSelfTrades.ReportType = eReportType.CommSelfTrades
            ofrmCommSelfTrades.Title = "Commodity Self Trades"
            ShowCommCurrReport(ofrmCommSelfTrades, mnuCommodity_CombineReport_Comm_SelfTrades)
            ofrmCommSelfTrades.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommbinedCommShort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommbinedCommShort.Click
        Try
            If ofrmCombinedCommodityShort Is Nothing OrElse ofrmCombinedCommodityShort.IsDisposed Then ofrmCombinedCommodityShort = New frmDevXReport(eReportViewType.CombinedCommodityShort)
            ofrmCombinedCommodityShort.Title = "Combined Commodity Short"
            ShowCommCurrReport(ofrmCombinedCommodityShort, mnuCommodity_CombineReport_CommbinedCommShort)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_CommodityTmReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_CommodityTmReportNew.Click
        Try
            If oFrmCommodityTmReportNew Is Nothing OrElse oFrmCommodityTmReportNew.IsDisposed Then oFrmCommodityTmReportNew = New frmDevXReport(eReportViewType.CommodityTmReportNew)
            oFrmCommodityTmReportNew.Title = "Commodity TM Report New"
            ShowCommCurrReport(oFrmCommodityTmReportNew, mnuCommodity_CombineReport_CommodityTmReportNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_Fut_AgriNonAgriRiskReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_Fut_AgriNonAgriRiskReport.Click
        Try
            If oFrmAgriNonAgriRiskReport Is Nothing OrElse oFrmAgriNonAgriRiskReport.IsDisposed Then oFrmAgriNonAgriRiskReport = New frmDevXReport(eReportViewType.AgriNonAgriRiskReport)
            oFrmAgriNonAgriRiskReport.Title = "Agri Non-Agri Risk Report"
            ShowCommCurrReport(oFrmAgriNonAgriRiskReport, mnuCommodity_CombineReport_Fut_AgriNonAgriRiskReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_MCXNCDEXSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_MCXNCDEXSummary.Click
        Try
            If ofrmMCXNCDEXSummary Is Nothing OrElse ofrmMCXNCDEXSummary.IsDisposed Then ofrmMCXNCDEXSummary = New frmCombinedClPosition
            ofrmMCXNCDEXSummary.ReportType = eReportType.MCXNCDEXSummary
            ofrmMCXNCDEXSummary.Title = "MCX NCDEX Summary"
            ShowCommCurrReport(ofrmMCXNCDEXSummary, mnuCommodity_CombineReport_MCXNCDEXSummary)
            ofrmMCXNCDEXSummary.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_MarginDifferenceReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_MarginDifferenceReport.Click
        Try
            If g_ofrmMarginDiffReport Is Nothing OrElse g_ofrmMarginDiffReport.IsDisposed Then g_ofrmMarginDiffReport = New frmDevXReport(eReportViewType.MarginDifferenceReport)
            g_ofrmMarginDiffReport.Title = "Margin Difference Report"
            ShowCommCurrReport(g_ofrmMarginDiffReport, mnuCommodity_CombineReport_MarginDifferenceReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_OpenInterestComm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_OpenInterestComm.Click
        Try
            If oFrmOpenInterestComm Is Nothing OrElse oFrmOpenInterestComm.IsDisposed Then oFrmOpenInterestComm = New frmDevXReport(eReportViewType.CommOpenInterest)
            oFrmOpenInterestComm.Title = "Commodity Open Interest"
            ShowCommCurrReport(oFrmOpenInterestComm, mnuCommodity_CombineReport_OpenInterestComm)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_DGCX_AllClientPosnBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_DGCX_AllClientPosnBOD.Click
        Try
            If ofrmDGCXAllClientPosnBOD Is Nothing OrElse ofrmDGCXAllClientPosnBOD.IsDisposed Then ofrmDGCXAllClientPosnBOD = New frmDevXReport(eReportViewType.DGCXAllClientPosnBOD)
            ofrmDGCXAllClientPosnBOD.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmDGCXAllClientPosnBOD, mnuCommodity_DGCX_AllClientPosnBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_DGCX_AllExchSummaryReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_DGCX_AllExchSummaryReport.Click
        Try
            If ofrmDGCXAllEXCHSummary Is Nothing OrElse ofrmDGCXAllEXCHSummary.IsDisposed Then ofrmDGCXAllEXCHSummary = New frmDevXReport(eReportViewType.DGCXAllEXCHSummary)
            ofrmDGCXAllEXCHSummary.Title = "All Exch Summary Report"
            ShowCommCurrReport(ofrmDGCXAllEXCHSummary, mnuCommodity_DGCX_AllExchSummaryReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_DGCX_ClientPosnBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_DGCX_ClientPosnBOD.Click
        Try
            If ofrmDGCXClientPosnBOD Is Nothing OrElse ofrmDGCXClientPosnBOD.IsDisposed Then ofrmDGCXClientPosnBOD = New frmDevXReport(eReportViewType.DGCXClientPosnBOD)
            ofrmDGCXClientPosnBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmDGCXClientPosnBOD, mnuCommodity_DGCX_ClientPosnBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_DGCX_M2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_DGCX_M2MSummary.Click
        Try
            If ofrmCommDGCXM2MSummary Is Nothing OrElse ofrmCommDGCXM2MSummary.IsDisposed Then ofrmCommDGCXM2MSummary = New frmDevXReport(eReportViewType.DGCXM2MSummary)
            ofrmCommDGCXM2MSummary.Title = "DGCX RMS M2M Summary"
            ShowCommCurrReport(ofrmCommDGCXM2MSummary, mnuCommodity_DGCX_M2MSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_DGCX_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_DGCX_Summary.Click
        Try
            If oFrmDGCXSummaryI Is Nothing OrElse oFrmDGCXSummaryI.IsDisposed Then oFrmDGCXSummaryI = New frmdevx2
            oFrmDGCXSummaryI.ReportView = eReportViewType.DGCXSummary
            oFrmDGCXSummaryI.Title = "DGCX RMS Summary"
            ShowCommCurrReport(oFrmDGCXSummaryI, mnuCommodity_DGCX_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_AllClPosionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_AllClPosionBOD.Click
        Try
            If ofrmMCXAllClBODPosn Is Nothing OrElse ofrmMCXAllClBODPosn.IsDisposed Then ofrmMCXAllClBODPosn = New frmClientRealTime
            ofrmMCXAllClBODPosn.ReportView = eReportViewType.MCXAllClientBODPosn
            ofrmMCXAllClBODPosn.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmMCXAllClBODPosn, mnuCommodity_MCX_AllClPosionBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_AllClPosionBODNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_AllClPosionBODNew.Click
        Try
            If ofrmMCXAllPosnNew Is Nothing OrElse ofrmMCXAllPosnNew.IsDisposed Then ofrmMCXAllPosnNew = New frmDevXReport(eReportViewType.MCXAllPosnNew)
            ofrmMCXAllPosnNew.Title = "All Client Position With BOD New"
            ShowCommCurrReport(ofrmMCXAllPosnNew, mnuCommodity_MCX_AllClPosionBODNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_AllTrades.Click
        Try
            If ofrmMCXAllTrades Is Nothing OrElse ofrmMCXAllTrades.IsDisposed Then ofrmMCXAllTrades = New frmClientRealTime
            ofrmMCXAllTrades.ReportView = eReportViewType.MCXAllTrades
            ofrmMCXAllTrades.Title = "MCX All Trades"
            ShowCommCurrReport(ofrmMCXAllTrades, mnuCommodity_MCX_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_CLPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_CLPositionBOD.Click
        Try
            If ofrmMCXClPosnwithBOD Is Nothing OrElse ofrmMCXClPosnwithBOD.IsDisposed Then ofrmMCXClPosnwithBOD = New frmClientRealTime
            ofrmMCXClPosnwithBOD.ReportView = eReportViewType.MCXClientPosnWithBOD
            ofrmMCXClPosnwithBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmMCXClPosnwithBOD, mnuCommodity_MCX_CLPositionBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_CLPositionBODNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_CLPositionBODNew.Click
        Try
            If ofrmMCXClpositionWithBODNew Is Nothing OrElse ofrmMCXClpositionWithBODNew.IsDisposed Then ofrmMCXClpositionWithBODNew = New frmDevXReport(eReportViewType.MCXClpositionWithBODNew)
            ofrmMCXClpositionWithBODNew.Title = "Client Position With BOD New"
            ShowCommCurrReport(ofrmMCXClpositionWithBODNew, mnuCommodity_MCX_CLPositionBODNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_ClWiseTerminalSummary.Click
        Try
            If ofrmMCXClWiseTerminalSummary Is Nothing OrElse ofrmMCXClWiseTerminalSummary.IsDisposed Then ofrmMCXClWiseTerminalSummary = New frmClientRealTime
            ofrmMCXClWiseTerminalSummary.ReportView = eReportViewType.MCXClWiseTerminalSummary
            ofrmMCXClWiseTerminalSummary.Title = "MCX Client Wise Terminal Summary"
            ShowCommCurrReport(ofrmMCXClWiseTerminalSummary, mnuCommodity_MCX_ClWiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_ClWiseTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_ClWiseTrades.Click
        Try
            If ofrmMCXClWiseTrades Is Nothing OrElse ofrmMCXClWiseTrades.IsDisposed Then ofrmMCXClWiseTrades = New frmClientRealTime
            ofrmMCXClWiseTrades.ReportView = eReportViewType.MCXClWiseTrades
            ofrmMCXClWiseTrades.Title = "MCX Client Wise Trades"
            ShowCommCurrReport(ofrmMCXClWiseTrades, mnuCommodity_MCX_ClWiseTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_HistoryData_BrWiseLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_HistoryData_BrWiseLedBalHistory.Click
        Try
            If ofrmMCXBrWiseLedBalHistory Is Nothing OrElse ofrmMCXBrWiseLedBalHistory.IsDisposed Then ofrmMCXBrWiseLedBalHistory = New frmCombinedClPosition
            ofrmMCXBrWiseLedBalHistory.ReportType = eReportType.MCXBrWiseLedBalHistory
            ofrmMCXBrWiseLedBalHistory.Title = "Branch Wise Ledger Balance History"
            ShowCommCurrReport(ofrmMCXBrWiseLedBalHistory, mnuCommodity_MCX_HistoryData_BrWiseLedBalHistory)
            ofrmMCXBrWiseLedBalHistory.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_HistoryData_ClientLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_HistoryData_ClientLedBalHistory.Click
        Try
            If ofrmMCXClientLedBalHistory Is Nothing OrElse ofrmMCXClientLedBalHistory.IsDisposed Then ofrmMCXClientLedBalHistory = New frmClientRealTime
            ofrmMCXClientLedBalHistory.ReportView = eReportViewType.MCXClientLedBalHistory
            ofrmMCXClientLedBalHistory.Title = "Client Ledger Balance History"
            ShowCommCurrReport(ofrmMCXClientLedBalHistory, mnuCommodity_MCX_HistoryData_ClientLedBalHistory)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_HistoryData_ClientPosnHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_HistoryData_ClientPosnHistory.Click
        Try
            If ofrmMCXClientPosnHistory Is Nothing OrElse ofrmMCXClientPosnHistory.IsDisposed Then ofrmMCXClientPosnHistory = New frmClientRealTime
            ofrmMCXClientPosnHistory.ReportView = eReportViewType.MCXClientPosnHistory
            ofrmMCXClientPosnHistory.Title = "Client Position Historical Data"
            ShowCommCurrReport(ofrmMCXClientPosnHistory, mnuCommodity_MCX_HistoryData_ClientPosnHistory)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_LiveMargin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_LiveMargin.Click
        Try
            If ofrmMcxLiveMargin Is Nothing OrElse ofrmMcxLiveMargin.IsDisposed Then ofrmMcxLiveMargin = New frmLiveMargin
            ofrmMcxLiveMargin.ReportView = eReportViewType.MCXLiveMargins
            ofrmMcxLiveMargin.Title = "MCX Live Margins"
            ShowCommCurrReport(ofrmMcxLiveMargin, mnuCommodity_MCX_LiveMargin)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_M2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_M2MSummary.Click
        Try
            If ofrmCommMcxM2MSummary Is Nothing OrElse ofrmCommMcxM2MSummary.IsDisposed Then ofrmCommMcxM2MSummary = New frmDevXReport(eReportViewType.MCXComM2MSummary)
            ofrmCommMcxM2MSummary.Title = "MCX M2M Summary"
            ShowCommCurrReport(ofrmCommMcxM2MSummary, mnuCommodity_MCX_M2MSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_Summary.Click
        Try
            If ofrmMCXSummary Is Nothing OrElse ofrmMCXSummary.IsDisposed Then ofrmMCXSummary = New frmClientRealTime
            ofrmMCXSummary.ReportView = eReportViewType.MCXSummary
            ofrmMCXSummary.Title = "MCX Summary"
            ShowCommCurrReport(ofrmMCXSummary, mnuCommodity_MCX_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_TO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_TO.Click
        Try
            If oFrmClwiseTOverMCX Is Nothing OrElse oFrmClwiseTOverMCX.IsDisposed Then oFrmClwiseTOverMCX = New frmClientRealTime
            oFrmClwiseTOverMCX.ReportView = eReportViewType.CLwiseTOverMCX
            oFrmClwiseTOverMCX.Title = "MCX Client Wise Turn-Over"
            ShowCommCurrReport(oFrmClwiseTOverMCX, mnuCommodity_MCX_TO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_TerminalWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_TerminalWiseSummary.Click
        Try
            If ofrmMCXTerminalSummary Is Nothing OrElse ofrmMCXTerminalSummary.IsDisposed Then ofrmMCXTerminalSummary = New frmClientRealTime
            ofrmMCXTerminalSummary.ReportView = eReportViewType.MCXTerminalSummary
            ofrmMCXTerminalSummary.Title = "MCX Terminal Wise Summary"
            ShowCommCurrReport(ofrmMCXTerminalSummary, mnuCommodity_MCX_TerminalWiseSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_AllCLPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_AllCLPositionBOD.Click
        Try
            If ofrmNCDEXAllClBODPosn Is Nothing OrElse ofrmNCDEXAllClBODPosn.IsDisposed Then ofrmNCDEXAllClBODPosn = New frmClientRealTime
            ofrmNCDEXAllClBODPosn.ReportView = eReportViewType.NCDEXAllClientBODPosn
            ofrmNCDEXAllClBODPosn.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmNCDEXAllClBODPosn, mnuCommodity_NCDEX_AllCLPositionBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_AllCLPositionBODNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_AllCLPositionBODNew.Click
        Try
            If ofrmNCDEXAllPosnNew Is Nothing OrElse ofrmNCDEXAllPosnNew.IsDisposed Then ofrmNCDEXAllPosnNew = New frmDevXReport(eReportViewType.NCDEXAllPosnNew)
            ofrmNCDEXAllPosnNew.Title = "All Client Position With BOD New"
            ShowCommCurrReport(ofrmNCDEXAllPosnNew, mnuCommodity_NCDEX_AllCLPositionBODNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_AllTrades.Click
        Try
            If ofrmNCDEXAllTrades Is Nothing OrElse ofrmNCDEXAllTrades.IsDisposed Then ofrmNCDEXAllTrades = New frmClientRealTime
            ofrmNCDEXAllTrades.ReportView = eReportViewType.NCDEXAllTrades
            ofrmNCDEXAllTrades.Title = "NCDEX All Trades"
            ShowCommCurrReport(ofrmNCDEXAllTrades, mnuCommodity_NCDEX_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_CLPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_CLPositionBOD.Click
        Try
            If ofrmNCDEXClPosnwithBOD Is Nothing OrElse ofrmNCDEXClPosnwithBOD.IsDisposed Then ofrmNCDEXClPosnwithBOD = New frmClientRealTime
            ofrmNCDEXClPosnwithBOD.ReportView = eReportViewType.NCDEXClientPosnWithBOD
            ofrmNCDEXClPosnwithBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmNCDEXClPosnwithBOD, mnuCommodity_NCDEX_CLPositionBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_ClPosnBODNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_ClPosnBODNew.Click
        Try
            If ofrmNCDEXClpositionWithBODNew Is Nothing OrElse ofrmNCDEXClpositionWithBODNew.IsDisposed Then ofrmNCDEXClpositionWithBODNew = New frmDevXReport(eReportViewType.NCDEXClpositionWithBODNew)
            ofrmNCDEXClpositionWithBODNew.Title = "Client Position with BOD New"
            ShowCommCurrReport(ofrmNCDEXClpositionWithBODNew, mnuCommodity_NCDEX_ClPosnBODNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_ClWISETrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_ClWISETrades.Click
        Try
            If ofrmNCDEXClWiseTrades Is Nothing OrElse ofrmNCDEXClWiseTrades.IsDisposed Then ofrmNCDEXClWiseTrades = New frmClientRealTime
            ofrmNCDEXClWiseTrades.ReportView = eReportViewType.NCDEXClWiseTrades
            ofrmNCDEXClWiseTrades.Title = "NCDEX Client Wise Trades"
            ShowCommCurrReport(ofrmNCDEXClWiseTrades, mnuCommodity_NCDEX_ClWISETrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_ClWiseTerminalSummary.Click
        Try
            If ofrmNCDEXClWiseTerminalSummary Is Nothing OrElse ofrmNCDEXClWiseTerminalSummary.IsDisposed Then ofrmNCDEXClWiseTerminalSummary = New frmClientRealTime
            ofrmNCDEXClWiseTerminalSummary.ReportView = eReportViewType.NCDEXClWiseTerminalSummary
            ofrmNCDEXClWiseTerminalSummary.Title = "NCDEX Client Wise Terminal Summary"
            ShowCommCurrReport(ofrmNCDEXClWiseTerminalSummary, mnuCommodity_NCDEX_ClWiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_LiveMargins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_LiveMargins.Click
        Try
            If ofrmNcdexLiveMargin Is Nothing OrElse ofrmNcdexLiveMargin.IsDisposed Then ofrmNcdexLiveMargin = New frmLiveMargin
            ofrmNcdexLiveMargin.ReportView = eReportViewType.NcdexLiveMargins
            ofrmNcdexLiveMargin.Title = "NCDEX Live Margins"
            ShowCommCurrReport(ofrmNcdexLiveMargin, mnuCommodity_NCDEX_LiveMargins)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_M2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_M2MSummary.Click
        Try
            If ofrmCommNcdexM2MSummary Is Nothing OrElse ofrmCommNcdexM2MSummary.IsDisposed Then ofrmCommNcdexM2MSummary = New frmDevXReport(eReportViewType.NCDEXComM2MSummary)
            ofrmCommNcdexM2MSummary.Title = "NCDEX M2M Summary"
            ShowCommCurrReport(ofrmCommNcdexM2MSummary, mnuCommodity_NCDEX_M2MSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_NcdexHistoryData_BrWiseLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_NcdexHistoryData_BrWiseLedBalHistory.Click
        Try
            If ofrmNCDEXBrWiseLedBalHistory Is Nothing OrElse ofrmNCDEXBrWiseLedBalHistory.IsDisposed Then ofrmNCDEXBrWiseLedBalHistory = New frmCombinedClPosition
            ofrmNCDEXBrWiseLedBalHistory.ReportType = eReportType.NCDEXBrWiseLedBalHistory
            ofrmNCDEXBrWiseLedBalHistory.Title = "Branch Wise Ledger Balance History"
            ShowCommCurrReport(ofrmNCDEXBrWiseLedBalHistory, mnuCommodity_NCDEX_NcdexHistoryData_BrWiseLedBalHistory)
            ofrmNCDEXBrWiseLedBalHistory.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_NcdexHistoryData_ClientLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_NcdexHistoryData_ClientLedBalHistory.Click
        Try
            If ofrmNCDEXClientLedBalHistory Is Nothing OrElse ofrmNCDEXClientLedBalHistory.IsDisposed Then ofrmNCDEXClientLedBalHistory = New frmClientRealTime
            ofrmNCDEXClientLedBalHistory.ReportView = eReportViewType.NCDEXClientLedBalHistory
            ofrmNCDEXClientLedBalHistory.Title = "Client Ledger Balance History"
            ShowCommCurrReport(ofrmNCDEXClientLedBalHistory, mnuCommodity_NCDEX_NcdexHistoryData_ClientLedBalHistory)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_NcdexHistoryData_ClientPositionHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_NcdexHistoryData_ClientPositionHistory.Click
        Try
            If ofrmNCDEXClientPosnHistory Is Nothing OrElse ofrmNCDEXClientPosnHistory.IsDisposed Then ofrmNCDEXClientPosnHistory = New frmClientRealTime
            ofrmNCDEXClientPosnHistory.ReportView = eReportViewType.NCDEXClientPosnHistory
            ofrmNCDEXClientPosnHistory.Title = "Client Position Historical Data"
            ShowCommCurrReport(ofrmNCDEXClientPosnHistory, mnuCommodity_NCDEX_NcdexHistoryData_ClientPositionHistory)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_Summary.Click
        Try
            If ofrmNCDEXSummary Is Nothing OrElse ofrmNCDEXSummary.IsDisposed Then ofrmNCDEXSummary = New frmClientRealTime
            ofrmNCDEXSummary.ReportView = eReportViewType.NCDEXSummary
            ofrmNCDEXSummary.Title = "NCDEX Summary"
            ShowCommCurrReport(ofrmNCDEXSummary, mnuCommodity_NCDEX_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_TO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_TO.Click
        Try
            If oFrmClwiseTOverNCDEX Is Nothing OrElse oFrmClwiseTOverNCDEX.IsDisposed Then oFrmClwiseTOverNCDEX = New frmClientRealTime
            oFrmClwiseTOverNCDEX.ReportView = eReportViewType.CLwiseTOverNCDEX
            oFrmClwiseTOverNCDEX.Title = "NCDEX Client Wise Turn-Over"
            ShowCommCurrReport(oFrmClwiseTOverNCDEX, mnuCommodity_NCDEX_TO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NCDEX_TerminalWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_TerminalWiseSummary.Click
        Try
            If ofrmNCDEXTerminalSummary Is Nothing OrElse ofrmNCDEXTerminalSummary.IsDisposed Then ofrmNCDEXTerminalSummary = New frmClientRealTime
            ofrmNCDEXTerminalSummary.ReportView = eReportViewType.NCDEXTerminalSummary
            ofrmNCDEXTerminalSummary.Title = "NCDEX Terminal Wise Summary"
            ShowCommCurrReport(ofrmNCDEXTerminalSummary, mnuCommodity_NCDEX_TerminalWiseSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NseCommodity_AllClientPosnWithBodNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NseCommodity_AllClientPosnWithBodNew.Click
        Try
            If oFrmNseCommAllClientPosnWithBodNew Is Nothing OrElse oFrmNseCommAllClientPosnWithBodNew.IsDisposed Then oFrmNseCommAllClientPosnWithBodNew = New frmDevXReport(eReportViewType.NseCommAllClientPosnWithBodNew)
            oFrmNseCommAllClientPosnWithBodNew.Title = "Nse Comm All Client Posn With Bod New"
            ShowCommCurrReport(oFrmNseCommAllClientPosnWithBodNew, mnuCommodity_NseCommodity_AllClientPosnWithBodNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NseCommodity_ClientPosition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NseCommodity_ClientPosition.Click
        Try
            If ofrmNseCommClientPosition Is Nothing OrElse ofrmNseCommClientPosition.IsDisposed Then ofrmNseCommClientPosition = New frmDevXReport(eReportViewType.NseCommClientPosition)
            ofrmNseCommClientPosition.Title = "Nse Comm Client Position With BOD New"
            ShowCommCurrReport(ofrmNseCommClientPosition, mnuCommodity_NseCommodity_ClientPosition)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_NseCommodity_NseBseCommSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NseCommodity_NseBseCommSummary.Click
        Try
            If oFrmNseBseCommSummary Is Nothing OrElse oFrmNseBseCommSummary.IsDisposed Then oFrmNseBseCommSummary = New frmDevXReport(eReportViewType.NseBseCommSummary)
            oFrmNseBseCommSummary.Title = "NSE BSE Comm Summary"
            ShowCommCurrReport(oFrmNseBseCommSummary, mnuCommodity_NseCommodity_NseBseCommSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_AllClientPositionWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_AllClientPositionWithBOD.Click
        Try
            If ofrmSPOTAllCLPosnWithBOD Is Nothing OrElse ofrmSPOTAllCLPosnWithBOD.IsDisposed Then ofrmSPOTAllCLPosnWithBOD = New frmDevXReport(eReportViewType.SPOTAllClientPositionWithBOD)
            ofrmSPOTAllCLPosnWithBOD.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmSPOTAllCLPosnWithBOD, mnuCommodity_SPOT_AllClientPositionWithBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_Alltrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_Alltrades.Click
        Try
            If ofrmSPOTAllTrades Is Nothing OrElse ofrmSPOTAllTrades.IsDisposed Then ofrmSPOTAllTrades = New frmDevXReport(eReportViewType.SPOTAllTrades)
            ofrmSPOTAllTrades.Title = "SPOT All Trades"
            ShowCommCurrReport(ofrmSPOTAllTrades, mnuCommodity_SPOT_Alltrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_ClWiseTerminalSummary.Click
        Try
            If ofrmSPOTClWiseTerminalSummary Is Nothing OrElse ofrmSPOTClWiseTerminalSummary.IsDisposed Then ofrmSPOTClWiseTerminalSummary = New frmDevXReport(eReportViewType.SPOTClWiseTerminalSummary)
            ofrmSPOTClWiseTerminalSummary.Title = "SPOT Client Wise Terminal Summary"
            ShowCommCurrReport(ofrmSPOTClWiseTerminalSummary, mnuCommodity_SPOT_ClWiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_ClientPositionWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_ClientPositionWithBOD.Click
        Try
            If ofrmSPOTCLPosnWithBOD Is Nothing OrElse ofrmSPOTCLPosnWithBOD.IsDisposed Then ofrmSPOTCLPosnWithBOD = New frmDevXReport(eReportViewType.SPOTClientPositionWithBOD)
            ofrmSPOTCLPosnWithBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmSPOTCLPosnWithBOD, mnuCommodity_SPOT_ClientPositionWithBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_ClientWiseTurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_ClientWiseTurnOver.Click
        Try
            If oFrmClwiseTOverSPOT Is Nothing OrElse oFrmClwiseTOverSPOT.IsDisposed Then oFrmClwiseTOverSPOT = New frmClientRealTime
            oFrmClwiseTOverSPOT.ReportView = eReportViewType.CLwiseTOverSPOT
            oFrmClwiseTOverSPOT.Title = "SPOT Client Wise Turn-Over"
            ShowCommCurrReport(oFrmClwiseTOverSPOT, mnuCommodity_SPOT_ClientWiseTurnOver)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_Clwisetrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_Clwisetrades.Click
        Try
            If ofrmSPOTClWiseTrades Is Nothing OrElse ofrmSPOTClWiseTrades.IsDisposed Then ofrmSPOTClWiseTrades = New frmDevXReport(eReportViewType.SPOTClWiseTrades)
            ofrmSPOTClWiseTrades.Title = "SPOT Client Wise Trades"
            ShowCommCurrReport(ofrmSPOTClWiseTrades, mnuCommodity_SPOT_Clwisetrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_LatestSPAN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_LatestSPAN.Click
        Try
            If ofrmSPOTLatestSPAN Is Nothing OrElse ofrmSPOTLatestSPAN.IsDisposed Then ofrmSPOTLatestSPAN = New frmDevXReport(eReportViewType.SPOTLatestSPAN)
            ofrmSPOTLatestSPAN.Title = "SPOT Latest SPAN"
            ShowCommCurrReport(ofrmSPOTLatestSPAN, mnuCommodity_SPOT_LatestSPAN)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_Summary.Click
        Try
            If ofrmSPOTSummary Is Nothing OrElse ofrmSPOTSummary.IsDisposed Then ofrmSPOTSummary = New frmDevXReport(eReportViewType.SPOTSummary)
            ofrmSPOTSummary.Title = "SPOT Summary"
            ShowCommCurrReport(ofrmSPOTSummary, mnuCommodity_SPOT_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_SPOT_TerminalWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_SPOT_TerminalWiseSummary.Click
        Try
            If ofrmSPOTTerminalSummary Is Nothing OrElse ofrmSPOTTerminalSummary.IsDisposed Then ofrmSPOTTerminalSummary = New frmDevXReport(eReportViewType.SPOTTerminalSummary)
            ofrmSPOTTerminalSummary.Title = "SPOT Terminal wise Summary"
            ShowCommCurrReport(ofrmSPOTTerminalSummary, mnuCommodity_SPOT_TerminalWiseSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_BSECurrency_m2msummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_m2msummary.Click
        Try
            If ofrmBSESXm2msummary Is Nothing OrElse ofrmBSESXm2msummary.IsDisposed Then ofrmBSESXm2msummary = New frmdevx2
            ofrmBSESXm2msummary.ReportView = eReportViewType.BSESXM2MSummary
            ofrmBSESXm2msummary.Title = "BSE-SX M2M Summary"
            ShowCommCurrReport(ofrmBSESXm2msummary, mnuCurrency_BSECurrency_m2msummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CombScripWiseQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CombScripWiseQty.Click
        Try
            If ofrmCombinedScripWiseCurrQty Is Nothing OrElse ofrmCombinedScripWiseCurrQty.IsDisposed Then ofrmCombinedScripWiseCurrQty = New frmCombinedClPosition
            ofrmCombinedScripWiseCurrQty.ReportType = eReportType.ElmeVexCurrencySummary
            ofrmCombinedScripWiseCurrQty.Title = "Combined ScripWise Qty"
            ShowCommCurrReport(ofrmCombinedScripWiseCurrQty, mnuCurrency_CombinedReports_CombScripWiseQty)
            ofrmCombinedScripWiseCurrQty.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CombinedCurrenyShort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CombinedCurrenyShort.Click
        Try
            If oFrmCombinedCurrenyShort Is Nothing OrElse oFrmCombinedCurrenyShort.IsDisposed Then oFrmCombinedCurrenyShort = New frmDevXReport(eReportViewType.CombinedCurrenyShort)
            oFrmCombinedCurrenyShort.Title = "Combined  Currency Short"
            ShowCommCurrReport(oFrmCombinedCurrenyShort, mnuCurrency_CombinedReports_CombinedCurrenyShort)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CombinedReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CombinedReport.Click
        Try
            If oFrmCurrencyCombinedReport Is Nothing OrElse oFrmCurrencyCombinedReport.IsDisposed Then oFrmCurrencyCombinedReport = New frmDevXReport(eReportViewType.CurrencyCombinedReport)
            oFrmCurrencyCombinedReport.Title = "Currency Combined Report"
            ShowCommCurrReport(oFrmCurrencyCombinedReport, mnuCurrency_CombinedReports_CombinedReport)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CurrTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CurrTO.Click
        Try
            If oFrmClwiseTOverCombinedCurr Is Nothing OrElse oFrmClwiseTOverCombinedCurr.IsDisposed Then oFrmClwiseTOverCombinedCurr = New frmClientRealTime
            oFrmClwiseTOverCombinedCurr.ReportView = eReportViewType.CLwiseTOverCombinedCurr
            oFrmClwiseTOverCombinedCurr.Title = "Combined Client wise Turn-Over"
            ShowCommCurrReport(oFrmClwiseTOverCombinedCurr, mnuCurrency_CombinedReports_CurrTO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_NseBseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_NseBseSummary.Click
        Try
            If ofrmNSEBSESummary Is Nothing OrElse ofrmNSEBSESummary.IsDisposed Then ofrmNSEBSESummary = New frmCombinedClPosition
            ofrmNSEBSESummary.ReportType = eReportType.NSEBSESummary
            ofrmNSEBSESummary.Title = "NSE BSE Summary"
            ShowCommCurrReport(ofrmNSEBSESummary, mnuCurrency_CombinedReports_NseBseSummary)
            ofrmNSEBSESummary.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_PositionLimit_ClientWisePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_PositionLimit_ClientWisePosnLimit.Click
        Try
            If oFrmCurrClientWisePosnLimit Is Nothing OrElse oFrmCurrClientWisePosnLimit.IsDisposed Then oFrmCurrClientWisePosnLimit = New frmDevXReport(eReportViewType.CurrClientWisePosnLimit)
            oFrmCurrClientWisePosnLimit.Title = "Currency Client Wise Position Limit"
            ShowCommCurrReport(oFrmCurrClientWisePosnLimit, mnuCurrency_CombinedReports_PositionLimit_ClientWisePosnLimit)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_PositionLimit_ContactWisePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_PositionLimit_ContactWisePosnLimit.Click
        Try
            If oFrmCurrContactWisePosnLimit Is Nothing OrElse oFrmCurrContactWisePosnLimit.IsDisposed Then oFrmCurrContactWisePosnLimit = New frmDevXReport(eReportViewType.CurrContactWisePosnLimit)
            oFrmCurrContactWisePosnLimit.Title = "Currency Contract Wise Position Limit"
            ShowCommCurrReport(oFrmCurrContactWisePosnLimit, mnuCurrency_CombinedReports_PositionLimit_ContactWisePosnLimit)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_PositionLimit_MemberWisePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_PositionLimit_MemberWisePosnLimit.Click
        Try
            If oFrmCurrMemberWisePosnLimit Is Nothing OrElse oFrmCurrMemberWisePosnLimit.IsDisposed Then oFrmCurrMemberWisePosnLimit = New frmDevXReport(eReportViewType.CurrMemberWisePosnLimit)
            oFrmCurrMemberWisePosnLimit.Title = "Member Wise Position Limit"
            ShowCommCurrReport(oFrmCurrMemberWisePosnLimit, mnuCurrency_CombinedReports_PositionLimit_MemberWisePosnLimit)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_FamilyReports_MCXCurrClientPositionWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_FamilyReports_MCXCurrClientPositionWithBOD.Click
        Try
            If ofrmFRMCXCurrClPosnwithBOD Is Nothing OrElse ofrmFRMCXCurrClPosnwithBOD.IsDisposed Then ofrmFRMCXCurrClPosnwithBOD = New frmDevXReport(eReportViewType.FamMCXCurrClBODPosnwithBodNew)
            ofrmFRMCXCurrClPosnwithBOD.Title = "MCX-SX Client Position With BOD"
            ShowCommCurrReport(ofrmFRMCXCurrClPosnwithBOD, mnuCurrency_FamilyReports_MCXCurrClientPositionWithBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_FamilyReports_NSECurrClientPositionWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_FamilyReports_NSECurrClientPositionWithBOD.Click
        Try
            If oFrmFRNSECurrClPosnWithBOD Is Nothing OrElse oFrmFRNSECurrClPosnWithBOD.IsDisposed Then oFrmFRNSECurrClPosnWithBOD = New frmDevXReport
            oFrmFRNSECurrClPosnWithBOD.ReportView = eReportViewType.FamNSECurrClientPosnWithBODNew
            oFrmFRNSECurrClPosnWithBOD.Title = "NSE-SX Client Position With BOD"
            ShowCommCurrReport(oFrmFRNSECurrClPosnWithBOD, mnuCurrency_FamilyReports_NSECurrClientPositionWithBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrencyClPosnwithBODNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrencyClPosnwithBODNew.Click
        Try
            If ofrmMCXSXClpositionWithBODNew Is Nothing OrElse ofrmMCXSXClpositionWithBODNew.IsDisposed Then ofrmMCXSXClpositionWithBODNew = New frmDevXReport(eReportViewType.MCXSXClpositionWithBODNew)
            ofrmMCXSXClpositionWithBODNew.Title = "Client Position With BOD New"
            ShowCommCurrReport(ofrmMCXSXClpositionWithBODNew, mnuCurrency_MCXCurrencyClPosnwithBODNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_AllClPosnWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_AllClPosnWithBOD.Click
        Try
            If ofrmMCXCurrencyAllClBODPosn Is Nothing OrElse ofrmMCXCurrencyAllClBODPosn.IsDisposed Then ofrmMCXCurrencyAllClBODPosn = New frmClientRealTime
            ofrmMCXCurrencyAllClBODPosn.ReportView = eReportViewType.MCXCurrencyAllClBODPosn
            ofrmMCXCurrencyAllClBODPosn.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmMCXCurrencyAllClBODPosn, mnuCurrency_MCXCurrency_AllClPosnWithBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_AllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_AllTrades.Click
        Try
            If ofrmMCXCurrencyAllTrades Is Nothing OrElse ofrmMCXCurrencyAllTrades.IsDisposed Then ofrmMCXCurrencyAllTrades = New frmClientRealTime
            ofrmMCXCurrencyAllTrades.ReportView = eReportViewType.MCXCurrencyAllTrades
            ofrmMCXCurrencyAllTrades.Title = "MCX-SX All Trades"
            ShowCommCurrReport(ofrmMCXCurrencyAllTrades, mnuCurrency_MCXCurrency_AllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_ClPosnWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_ClPosnWithBOD.Click
        Try
            If ofrmMCXCurrencyClPosnwithBOD Is Nothing OrElse ofrmMCXCurrencyClPosnwithBOD.IsDisposed Then ofrmMCXCurrencyClPosnwithBOD = New frmClientRealTime
            ofrmMCXCurrencyClPosnwithBOD.ReportView = eReportViewType.MCXCurrencyClPosnWithBOD
            ofrmMCXCurrencyClPosnwithBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmMCXCurrencyClPosnwithBOD, mnuCurrency_MCXCurrency_ClPosnWithBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_ClWiseTerminalSummary.Click
        Try
            If ofrmMCXCurrencyClWiseTerminalSummary Is Nothing OrElse ofrmMCXCurrencyClWiseTerminalSummary.IsDisposed Then ofrmMCXCurrencyClWiseTerminalSummary = New frmClientRealTime
            ofrmMCXCurrencyClWiseTerminalSummary.ReportView = eReportViewType.MCXCurrencyClWiseTerminalSummary
            ofrmMCXCurrencyClWiseTerminalSummary.Title = "MCX-SX Client Wise Terminal Summary"
            ShowCommCurrReport(ofrmMCXCurrencyClWiseTerminalSummary, mnuCurrency_MCXCurrency_ClWiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_ClWiseTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_ClWiseTrades.Click
        Try
            If ofrmMCXCurrencyClWiseTrades Is Nothing OrElse ofrmMCXCurrencyClWiseTrades.IsDisposed Then ofrmMCXCurrencyClWiseTrades = New frmClientRealTime
            ofrmMCXCurrencyClWiseTrades.ReportView = eReportViewType.MCXCurrencyClWiseTrades
            ofrmMCXCurrencyClWiseTrades.Title = "MCX-SX Client Wise Trades"
            ShowCommCurrReport(ofrmMCXCurrencyClWiseTrades, mnuCurrency_MCXCurrency_ClWiseTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_HistoricalData_BrWiseLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_HistoricalData_BrWiseLedBalHistory.Click
        Try
            If ofrmMCXCurrBrWiseLedBalHistory Is Nothing OrElse ofrmMCXCurrBrWiseLedBalHistory.IsDisposed Then ofrmMCXCurrBrWiseLedBalHistory = New frmCombinedClPosition
            ofrmMCXCurrBrWiseLedBalHistory.ReportType = eReportType.MCXCurrBrWiseLedBalHistory
            ofrmMCXCurrBrWiseLedBalHistory.Title = "Branch Wise Ledger Balance History"
            ShowCommCurrReport(ofrmMCXCurrBrWiseLedBalHistory, mnuCurrency_MCXCurrency_HistoricalData_BrWiseLedBalHistory)
            ofrmMCXCurrBrWiseLedBalHistory.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_HistoricalData_ClientLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_HistoricalData_ClientLedBalHistory.Click
        Try
            If ofrmMCXCurrClientLedBalHistory Is Nothing OrElse ofrmMCXCurrClientLedBalHistory.IsDisposed Then ofrmMCXCurrClientLedBalHistory = New frmClientRealTime
            ofrmMCXCurrClientLedBalHistory.ReportView = eReportViewType.MCXCurrClientLedBalHistory
            ofrmMCXCurrClientLedBalHistory.Title = "Client Ledger Balance History"
            ShowCommCurrReport(ofrmMCXCurrClientLedBalHistory, mnuCurrency_MCXCurrency_HistoricalData_ClientLedBalHistory)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_HistoricalData_lientPositionHistoryData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_HistoricalData_lientPositionHistoryData.Click
        Try
            If ofrmMCXCurrClientPosnHistory Is Nothing OrElse ofrmMCXCurrClientPosnHistory.IsDisposed Then ofrmMCXCurrClientPosnHistory = New frmClientRealTime
            ofrmMCXCurrClientPosnHistory.ReportView = eReportViewType.MCXCurrClientPosnHistory
            ofrmMCXCurrClientPosnHistory.Title = "Client Position History Data"
            ShowCommCurrReport(ofrmMCXCurrClientPosnHistory, mnuCurrency_MCXCurrency_HistoricalData_lientPositionHistoryData)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_M2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_M2MSummary.Click
        Try
            If ofrmCUMCXCurrM2MSummary Is Nothing OrElse ofrmCUMCXCurrM2MSummary.IsDisposed Then ofrmCUMCXCurrM2MSummary = New frmCombinedClPosition
            ofrmCUMCXCurrM2MSummary.ReportType = eReportType.MCXCURRM2MSummary
            ofrmCUMCXCurrM2MSummary.Title = "MCX-SX M2M Report"
            ShowCommCurrReport(ofrmCUMCXCurrM2MSummary, mnuCurrency_MCXCurrency_M2MSummary)
            ofrmCUMCXCurrM2MSummary.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_Summary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_Summary.Click
        Try
            If ofrmMCXCurrencySummary Is Nothing OrElse ofrmMCXCurrencySummary.IsDisposed Then ofrmMCXCurrencySummary = New frmClientRealTime
            ofrmMCXCurrencySummary.ReportView = eReportViewType.MCXCurrencySummary
            ofrmMCXCurrencySummary.Title = "MCX-SX Summary"
            ShowCommCurrReport(ofrmMCXCurrencySummary, mnuCurrency_MCXCurrency_Summary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_TO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_TO.Click
        Try
            If oFrmClwiseTOverMCXCurr Is Nothing OrElse oFrmClwiseTOverMCXCurr.IsDisposed Then oFrmClwiseTOverMCXCurr = New frmClientRealTime
            oFrmClwiseTOverMCXCurr.ReportView = eReportViewType.CLwiseTOverMCXCurr
            oFrmClwiseTOverMCXCurr.Title = "MCX-SX Client Wise Turn-Over"
            ShowCommCurrReport(oFrmClwiseTOverMCXCurr, mnuCurrency_MCXCurrency_TO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_MCXCurrency_TerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_MCXCurrency_TerminalSummary.Click
        Try
            If ofrmMCXCurrencyTerminalSummary Is Nothing OrElse ofrmMCXCurrencyTerminalSummary.IsDisposed Then ofrmMCXCurrencyTerminalSummary = New frmClientRealTime
            ofrmMCXCurrencyTerminalSummary.ReportView = eReportViewType.MCXCurrencyTerminalSummary
            ofrmMCXCurrencyTerminalSummary.Title = "MCX-SX Terminal Summary"
            ShowCommCurrReport(ofrmMCXCurrencyTerminalSummary, mnuCurrency_MCXCurrency_TerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_AllClsBODPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_AllClsBODPosn.Click
        Try
            If ofrmCUAllClBODPosn Is Nothing OrElse ofrmCUAllClBODPosn.IsDisposed Then ofrmCUAllClBODPosn = New frmClientRealTime
            ofrmCUAllClBODPosn.ReportView = eReportViewType.NSECurrAllClientPosnWithBOD
            ofrmCUAllClBODPosn.Title = "All Client Position With BOD"
            ShowCommCurrReport(ofrmCUAllClBODPosn, mnuCurrency_NSECurrency_AllClsBODPosn)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_ClPositionBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_ClPositionBOD.Click
        Try
            If ofrmCUClientPosnwithBOD Is Nothing OrElse ofrmCUClientPosnwithBOD.IsDisposed Then ofrmCUClientPosnwithBOD = New frmClientRealTime
            ofrmCUClientPosnwithBOD.ReportView = eReportViewType.ClientRealTime_BODPositionNSECurr
            ofrmCUClientPosnwithBOD.Title = "Client Position With BOD"
            ShowCommCurrReport(ofrmCUClientPosnwithBOD, mnuCurrency_NSECurrency_ClPositionBOD)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_ClWiseNSECurrTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_ClWiseNSECurrTrades.Click
        Try
            If ofrmCUClWiseNSECurrTrades Is Nothing OrElse ofrmCUClWiseNSECurrTrades.IsDisposed Then ofrmCUClWiseNSECurrTrades = New frmClientRealTime
            ofrmCUClWiseNSECurrTrades.ReportView = eReportViewType.ClientWiseTrades_NSECurr
            ofrmCUClWiseNSECurrTrades.Title = "NSE-SX Client Wise Trades"
            ShowCommCurrReport(ofrmCUClWiseNSECurrTrades, mnuCurrency_NSECurrency_ClWiseNSECurrTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_ClWiseTerminalSummary.Click
        Try
            If ofrmCUClWiseTerminalSummary Is Nothing OrElse ofrmCUClWiseTerminalSummary.IsDisposed Then ofrmCUClWiseTerminalSummary = New frmClientRealTime
            ofrmCUClWiseTerminalSummary.ReportView = eReportViewType.NSECurrClWiseTerminalSummary
            ofrmCUClWiseTerminalSummary.Title = "Client Wise Terminal Summary"
            ShowCommCurrReport(ofrmCUClWiseTerminalSummary, mnuCurrency_NSECurrency_ClWiseTerminalSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_ClposnBODNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_ClposnBODNew.Click
        Try
            If ofrmNSESXClpositionWithBODNew Is Nothing OrElse ofrmNSESXClpositionWithBODNew.IsDisposed Then ofrmNSESXClpositionWithBODNew = New frmDevXReport(eReportViewType.NSESXClpositionWithBODNew)
            ofrmNSESXClpositionWithBODNew.Title = "Client Position With BOD New"
            ShowCommCurrReport(ofrmNSESXClpositionWithBODNew, mnuCurrency_NSECurrency_ClposnBODNew)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_HistoryData_BrWiseLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_HistoryData_BrWiseLedBalHistory.Click
        Try
            If ofrmCurrBrWiseLedBalHistory Is Nothing OrElse ofrmCurrBrWiseLedBalHistory.IsDisposed Then ofrmCurrBrWiseLedBalHistory = New frmCombinedClPosition
            ofrmCurrBrWiseLedBalHistory.ReportType = eReportType.CurrBrWiseLedBalHistory
            ofrmCurrBrWiseLedBalHistory.Title = "Branch Wise Ledger Balance History"
            ShowCommCurrReport(ofrmCurrBrWiseLedBalHistory, mnuCurrency_NSECurrency_HistoryData_BrWiseLedBalHistory)
            ofrmCurrBrWiseLedBalHistory.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_HistoryData_ClientPositionHistoryData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_HistoryData_ClientPositionHistoryData.Click
        Try
            If ofrmNseCurrClientPosnHistory Is Nothing OrElse ofrmNseCurrClientPosnHistory.IsDisposed Then ofrmNseCurrClientPosnHistory = New frmClientRealTime
            ofrmNseCurrClientPosnHistory.ReportView = eReportViewType.NseCurrClientPosnHistory
            ofrmNseCurrClientPosnHistory.Title = "Client Position History Data"
            ShowCommCurrReport(ofrmNseCurrClientPosnHistory, mnuCurrency_NSECurrency_HistoryData_ClientPositionHistoryData)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_HistoryData_NseClientLedBalHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_HistoryData_NseClientLedBalHistory.Click
        Try
            If ofrmCurrClientLedBalHistory Is Nothing OrElse ofrmCurrClientLedBalHistory.IsDisposed Then ofrmCurrClientLedBalHistory = New frmClientRealTime
            ofrmCurrClientLedBalHistory.ReportView = eReportViewType.CurrClientLedBalHistory
            ofrmCurrClientLedBalHistory.Title = "Client Ledger Balance History"
            ShowCommCurrReport(ofrmCurrClientLedBalHistory, mnuCurrency_NSECurrency_HistoryData_NseClientLedBalHistory)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_NSECurrAllTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_NSECurrAllTrades.Click
        Try
            If ofrmCUNSECurrAllTrades Is Nothing OrElse ofrmCUNSECurrAllTrades.IsDisposed Then ofrmCUNSECurrAllTrades = New frmClientRealTime
            ofrmCUNSECurrAllTrades.ReportView = eReportViewType.NSECurrAllTrades
            ofrmCUNSECurrAllTrades.Title = "NSE-SX All Trades"
            ShowCommCurrReport(ofrmCUNSECurrAllTrades, mnuCurrency_NSECurrency_NSECurrAllTrades)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_NSECurrM2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_NSECurrM2MSummary.Click
        Try
            If ofrmCUNSECurrM2MSummary Is Nothing OrElse ofrmCUNSECurrM2MSummary.IsDisposed Then ofrmCUNSECurrM2MSummary = New frmCombinedClPosition
            ofrmCUNSECurrM2MSummary.ReportType = eReportType.NSECURRSUMMARYNEW
            ofrmCUNSECurrM2MSummary.Title = "NSE-SX M2M Summary"
            ShowCommCurrReport(ofrmCUNSECurrM2MSummary, mnuCurrency_NSECurrency_NSECurrM2MSummary)
            ofrmCUNSECurrM2MSummary.SendReportRequest()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_NSECurrSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_NSECurrSummary.Click
        Try
            If ofrmCUNSECurrSummary Is Nothing OrElse ofrmCUNSECurrSummary.IsDisposed Then ofrmCUNSECurrSummary = New frmClientRealTime
            ofrmCUNSECurrSummary.ReportView = eReportViewType.NSECurrSummary
            ofrmCUNSECurrSummary.Title = "NSE-SX Summary"
            ShowCommCurrReport(ofrmCUNSECurrSummary, mnuCurrency_NSECurrency_NSECurrSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_TO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_TO.Click
        Try
            If oFrmClwiseTOverNSECurr Is Nothing OrElse oFrmClwiseTOverNSECurr.IsDisposed Then oFrmClwiseTOverNSECurr = New frmClientRealTime
            oFrmClwiseTOverNSECurr.ReportView = eReportViewType.CLwiseTOverNSECurr
            oFrmClwiseTOverNSECurr.Title = "NSE-SX Client wise Turn-Over"
            ShowCommCurrReport(oFrmClwiseTOverNSECurr, mnuCurrency_NSECurrency_TO)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_NSECurrency_TerminalWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_NSECurrency_TerminalWiseSummary.Click
        Try
            If ofrmCUTerminalSummary Is Nothing OrElse ofrmCUTerminalSummary.IsDisposed Then ofrmCUTerminalSummary = New frmClientRealTime
            ofrmCUTerminalSummary.ReportView = eReportViewType.NSECurrTerminalSummary
            ofrmCUTerminalSummary.Title = "Terminal Wise Summary"
            ShowCommCurrReport(ofrmCUTerminalSummary, mnuCurrency_NSECurrency_TerminalWiseSummary)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
End Class
End Namespace
