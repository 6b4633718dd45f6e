Imports System.Reflection
Imports UTIL.mdlLog
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' The main menu items that the client's code already ties to a window (a Disposed or FormClosed
''' handler of mdlRes_ClientCommon gives the item back, a drill-down disables it, or a reply handler
''' checks it): each opens that window, kept in its module field, and is disabled while it is open.
''' Where no such handler exists the item is noted with Add2HT and comes back as the window leaves.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Report windows"
    Private Sub mnuCLPosition_CLPosnWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_CLPosnWithBOD.Click
        Try
            If ofrmClientpositionWithBOD Is Nothing OrElse ofrmClientpositionWithBOD.IsDisposed Then ofrmClientpositionWithBOD = New frmClientRealTime
            ofrmClientpositionWithBOD.MdiParent = Me
            ofrmClientpositionWithBOD.ReportView = eReportViewType.ClientPositionWithBOD
            mnuCLPosition_CLPosnWithBOD.Enabled = False
            ofrmClientpositionWithBOD.Title = "Client Position With BOD"
            Add2HT(ofrmClientpositionWithBOD, sender)
            ofrmClientpositionWithBOD.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Cash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Cash.Click
        Try
            If ofrmClientpositionCash Is Nothing OrElse ofrmClientpositionCash.IsDisposed Then ofrmClientpositionCash = New frmClientRealTime
            ofrmClientpositionCash.MdiParent = Me
            ofrmClientpositionCash.ReportView = eReportViewType.ClientPositionCash
            mnuCLPosition_Cash.Enabled = False
            ofrmClientpositionCash.Title = "Client Position (Cash)"
            Add2HT(ofrmClientpositionCash, sender)
            ofrmClientpositionCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FNO.Click
        Try
            If ofrmClientpositionFNO Is Nothing OrElse ofrmClientpositionFNO.IsDisposed Then ofrmClientpositionFNO = New frmClientRealTime
            ofrmClientpositionFNO.MdiParent = Me
            ofrmClientpositionFNO.ReportView = eReportViewType.ClientPositionFNO
            mnuCLPosition_FNO.Enabled = False
            ofrmClientpositionFNO.Title = "Client Position (FNO)"
            Add2HT(ofrmClientpositionFNO, sender)
            ofrmClientpositionFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntCombined_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntCombined.Click
        Try
            If ofrmClientpositionIntraCombined Is Nothing OrElse ofrmClientpositionIntraCombined.IsDisposed Then ofrmClientpositionIntraCombined = New frmClientRealTime
            ofrmClientpositionIntraCombined.MdiParent = Me
            ofrmClientpositionIntraCombined.ReportView = eReportViewType.ClientPositionIntraCombined
            mnuCLPosition_IntCombined.Enabled = False
            ofrmClientpositionIntraCombined.Title = "Client Intraday Combined"
            Add2HT(ofrmClientpositionIntraCombined, sender)
            ofrmClientpositionIntraCombined.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntCash.Click
        Try
            If ofrmClientpositionIntraCash Is Nothing OrElse ofrmClientpositionIntraCash.IsDisposed Then ofrmClientpositionIntraCash = New frmClientRealTime
            ofrmClientpositionIntraCash.MdiParent = Me
            ofrmClientpositionIntraCash.ReportView = eReportViewType.ClientPositionIntraCash
            mnuCLPosition_IntCash.Enabled = False
            ofrmClientpositionIntraCash.Title = "Client Intraday Cash"
            Add2HT(ofrmClientpositionIntraCash, sender)
            ofrmClientpositionIntraCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntCashSegWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntCashSegWise.Click
        Try
            If ofrmClientpositionIntraCashSegWise Is Nothing OrElse ofrmClientpositionIntraCashSegWise.IsDisposed Then ofrmClientpositionIntraCashSegWise = New frmClientRealTime
            ofrmClientpositionIntraCashSegWise.MdiParent = Me
            ofrmClientpositionIntraCashSegWise.ReportView = eReportViewType.ClientPositionIntraCashSegWise
            mnuCLPosition_IntCashSegWise.Enabled = False
            ofrmClientpositionIntraCashSegWise.Title = "Client Intraday Cash Exchange Wise"
            Add2HT(ofrmClientpositionIntraCashSegWise, sender)
            ofrmClientpositionIntraCashSegWise.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntFNO.Click
        Try
            If ofrmClientpositionIntraFNO Is Nothing OrElse ofrmClientpositionIntraFNO.IsDisposed Then ofrmClientpositionIntraFNO = New frmClientRealTime
            ofrmClientpositionIntraFNO.MdiParent = Me
            ofrmClientpositionIntraFNO.ReportView = eReportViewType.ClientPositionIntraFNO
            mnuCLPosition_IntFNO.Enabled = False
            ofrmClientpositionIntraFNO.Title = "Client Intraday FNO"
            Add2HT(ofrmClientpositionIntraFNO, sender)
            ofrmClientpositionIntraFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FamilyReports_ClPosnWithBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FamilyReports_ClPosnWithBOD.Click
        Try
            If oFrmFRClPosnWithBOD Is Nothing OrElse oFrmFRClPosnWithBOD.IsDisposed Then oFrmFRClPosnWithBOD = New frmClientRealTime
            oFrmFRClPosnWithBOD.MdiParent = Me
            oFrmFRClPosnWithBOD.ReportView = eReportViewType.FamRepClPosnWithBOD
            mnuCLPosition_FamilyReports_ClPosnWithBOD.Enabled = False
            oFrmFRClPosnWithBOD.Title = "Family Wise Client Position With BOD"
            Add2HT(oFrmFRClPosnWithBOD, sender)
            oFrmFRClPosnWithBOD.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FamilyReports_ClPosnCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FamilyReports_ClPosnCash.Click
        Try
            If oFrmFRClPosnCash Is Nothing OrElse oFrmFRClPosnCash.IsDisposed Then oFrmFRClPosnCash = New frmClientRealTime
            oFrmFRClPosnCash.MdiParent = Me
            oFrmFRClPosnCash.ReportView = eReportViewType.FamRepClPosnCash
            mnuCLPosition_FamilyReports_ClPosnCash.Enabled = False
            oFrmFRClPosnCash.Title = "Family Wise Client Position Cash"
            Add2HT(oFrmFRClPosnCash, sender)
            oFrmFRClPosnCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FamilyReports_ClPosnFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FamilyReports_ClPosnFNO.Click
        Try
            If oFrmFRClPosnFNO Is Nothing OrElse oFrmFRClPosnFNO.IsDisposed Then oFrmFRClPosnFNO = New frmClientRealTime
            oFrmFRClPosnFNO.MdiParent = Me
            oFrmFRClPosnFNO.ReportView = eReportViewType.FamRepClPosnFNO
            mnuCLPosition_FamilyReports_ClPosnFNO.Enabled = False
            oFrmFRClPosnFNO.Title = "Family Wise Client Position FNO"
            Add2HT(oFrmFRClPosnFNO, sender)
            oFrmFRClPosnFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_CLPosnWithBODTM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreReports_CLPosnWithBODTM.Click
        Try
            If ofrmClientpositionWithBODTM Is Nothing OrElse ofrmClientpositionWithBODTM.IsDisposed Then ofrmClientpositionWithBODTM = New frmClientRealTime
            ofrmClientpositionWithBODTM.MdiParent = Me
            ofrmClientpositionWithBODTM.ReportView = eReportViewType.ClientPositionWithBODTM
            mnuMoreReports_CLPosnWithBODTM.Enabled = False
            ofrmClientpositionWithBODTM.Title = "Client Position With BOD TM"
            Add2HT(ofrmClientpositionWithBODTM, sender)
            ofrmClientpositionWithBODTM.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_CombineReport_ComClPosnBODTM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_CombineReport_ComClPosnBODTM.Click
        Try
            If ofrmComClPosnBODTM Is Nothing OrElse ofrmComClPosnBODTM.IsDisposed Then ofrmComClPosnBODTM = New frmRMSReports(eReportViewType.Commodity_ClientPositionTurnoverWithBOD_TM)
            ofrmComClPosnBODTM.MdiParent = Me
            mnuCommodity_CombineReport_ComClPosnBODTM.Enabled = False
            ofrmComClPosnBODTM.Title = "Commodity Client Position With BOD TM"
            Add2HT(ofrmComClPosnBODTM, sender)
            ofrmComClPosnBODTM.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_ClPosnBODTM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_ClPosnBODTM.Click
        Try
            If ofrmCurrClPosnBODTM Is Nothing OrElse ofrmCurrClPosnBODTM.IsDisposed Then ofrmCurrClPosnBODTM = New frmRMSReports(eReportViewType.CurrClPosnBODTM)
            ofrmCurrClPosnBODTM.MdiParent = Me
            mnuCurrency_CombinedReports_ClPosnBODTM.Enabled = False
            ofrmCurrClPosnBODTM.Title = "Currency Client Position With BOD TM"
            Add2HT(ofrmCurrClPosnBODTM, sender)
            ofrmCurrClPosnBODTM.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CombinedClPosition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CombinedClPosition.Click
        Try
            If ofrmCurrCombinedClPosition Is Nothing OrElse ofrmCurrCombinedClPosition.IsDisposed Then ofrmCurrCombinedClPosition = New frmRMSReports(eReportViewType.ScripWisePositionSummary_MCXIntraDay)
            ofrmCurrCombinedClPosition.MdiParent = Me
            mnuCurrency_CombinedReports_CombinedClPosition.Enabled = False
            ofrmCurrCombinedClPosition.Title = "Currency Combined Client Position"
            Add2HT(ofrmCurrCombinedClPosition, sender)
            ofrmCurrCombinedClPosition.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_BCTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_BCTrades.Click
        Try
            If ofrmCustBCTrades Is Nothing OrElse ofrmCustBCTrades.IsDisposed Then ofrmCustBCTrades = New frmClientRealTime
            ofrmCustBCTrades.MdiParent = Me
            ofrmCustBCTrades.ReportView = eReportViewType.CustBCTrades
            mnuCustomer_BCTrades.Enabled = False
            ofrmCustBCTrades.Title = "Client Wise BSE Cash Trades"
            Add2HT(ofrmCustBCTrades, sender)
            ofrmCustBCTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_NCTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_NCTrades.Click
        Try
            If ofrmCustNCTrades Is Nothing OrElse ofrmCustNCTrades.IsDisposed Then ofrmCustNCTrades = New frmClientRealTime
            ofrmCustNCTrades.MdiParent = Me
            ofrmCustNCTrades.ReportView = eReportViewType.CustNCTrades
            mnuCustomer_NCTrades.Enabled = False
            ofrmCustNCTrades.Title = "Client Wise NSE Cash Trades"
            Add2HT(ofrmCustNCTrades, sender)
            ofrmCustNCTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_NDTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_NDTrades.Click
        Try
            If ofrmCustNDTrades Is Nothing OrElse ofrmCustNDTrades.IsDisposed Then ofrmCustNDTrades = New frmClientRealTime
            ofrmCustNDTrades.MdiParent = Me
            ofrmCustNDTrades.ReportView = eReportViewType.CustNDTrades
            mnuCustomer_NDTrades.Enabled = False
            ofrmCustNDTrades.Title = "Client Wise NSE FNO Trades"
            Add2HT(ofrmCustNDTrades, sender)
            ofrmCustNDTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_BCashSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_BCashSummary.Click
        Try
            If ofrmBCashSumm Is Nothing OrElse ofrmBCashSumm.IsDisposed Then ofrmBCashSumm = New frmClientRealTime
            ofrmBCashSumm.MdiParent = Me
            ofrmBCashSumm.ReportView = eReportViewType.BseCashClientSummary
            mnuCustomer_ClientSummary_BCashSummary.Enabled = False
            ofrmBCashSumm.Title = "BSE Cash Summary"
            ofrmBCashSumm.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_NCashSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_NCashSummary.Click
        Try
            If ofrmNCashSumm Is Nothing OrElse ofrmNCashSumm.IsDisposed Then ofrmNCashSumm = New frmClientRealTime
            ofrmNCashSumm.MdiParent = Me
            ofrmNCashSumm.ReportView = eReportViewType.NseCashClientSummary
            mnuCustomer_ClientSummary_NCashSummary.Enabled = False
            ofrmNCashSumm.Title = "NSE Cash Summary"
            ofrmNCashSumm.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientSummary_NBCashSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientSummary_NBCashSummary.Click
        Try
            If ofrmNBCashSumm Is Nothing OrElse ofrmNBCashSumm.IsDisposed Then ofrmNBCashSumm = New frmClientRealTime
            ofrmNBCashSumm.MdiParent = Me
            ofrmNBCashSumm.ReportView = eReportViewType.NBCashClientSummary
            mnuCustomer_ClientSummary_NBCashSummary.Enabled = False
            ofrmNBCashSumm.Title = "Overall Cash Summary"
            ofrmNBCashSumm.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_TerminalSummary_BCashTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_TerminalSummary_BCashTerminal.Click
        Try
            If ofrmBCashTerminal Is Nothing OrElse ofrmBCashTerminal.IsDisposed Then ofrmBCashTerminal = New frmClientRealTime
            ofrmBCashTerminal.MdiParent = Me
            ofrmBCashTerminal.ReportView = eReportViewType.BseCashTerminal
            mnuCustomer_TerminalSummary_BCashTerminal.Enabled = False
            ofrmBCashTerminal.Title = "BSE Cash Terminal"
            ofrmBCashTerminal.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_BranchPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_BranchPosn.Click
        Try
            If oFrmNetPosition Is Nothing OrElse oFrmNetPosition.IsDisposed Then oFrmNetPosition = New frmClientRealTime
            oFrmNetPosition.MdiParent = Me
            oFrmNetPosition.ReportView = eReportViewType.NetPositionBranchWise
            mnuMarginReports_BranchPosn.Enabled = False
            oFrmNetPosition.Title = "Branch Position"
            Add2HT(oFrmNetPosition, sender)
            oFrmNetPosition.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_LatestSPAN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_LatestSPAN.Click
        Try
            If oFrmLatestSPAN Is Nothing OrElse oFrmLatestSPAN.IsDisposed Then oFrmLatestSPAN = New frmClientRealTime
            oFrmLatestSPAN.MdiParent = Me
            oFrmLatestSPAN.ReportView = eReportViewType.LatestSPAN
            mnuMarginReports_LatestSPAN.Enabled = False
            oFrmLatestSPAN.Title = "Latest SPAN"
            oFrmLatestSPAN.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_M2MFNOSummaryVenV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_M2MFNOSummaryVenV.Click
        Try
            If oFrmM2MFnoSummaryV Is Nothing OrElse oFrmM2MFnoSummaryV.IsDisposed Then oFrmM2MFnoSummaryV = New frmCombinedClPosition
            oFrmM2MFnoSummaryV.MdiParent = Me
            oFrmM2MFnoSummaryV.ReportType = eReportType.FNOM2MSumVsDetails
            mnuMarginReports_M2MFNOSummaryVenV.Enabled = False
            oFrmM2MFnoSummaryV.Title = "FNO M2M Summary V"
            oFrmM2MFnoSummaryV.Show()
            oFrmM2MFnoSummaryV.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_ScripWiseClMgn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_ScripWiseClMgn.Click
        Try
            If oFrmScripClMgn Is Nothing OrElse oFrmScripClMgn.IsDisposed Then oFrmScripClMgn = New frmClientRealTime
            oFrmScripClMgn.MdiParent = Me
            oFrmScripClMgn.ReportView = eReportViewType.ScripClientWiseMgn
            mnuMarginReports_ScripWiseClMgn.Enabled = False
            oFrmScripClMgn.Title = "Scrip Wise Clients Margin"
            oFrmScripClMgn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_ScripWiseMgn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_ScripWiseMgn.Click
        Try
            If oFrmScripWiseMgn Is Nothing OrElse oFrmScripWiseMgn.IsDisposed Then oFrmScripWiseMgn = New frmClientRealTime
            oFrmScripWiseMgn.MdiParent = Me
            oFrmScripWiseMgn.ReportView = eReportViewType.ScripWiseMgn
            mnuMarginReports_ScripWiseMgn.Enabled = False
            oFrmScripWiseMgn.Title = "Scrip Wise Margin"
            oFrmScripWiseMgn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_TotalTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_TotalTrades.Click
        Try
            If ofrmTotalTrades Is Nothing OrElse ofrmTotalTrades.IsDisposed Then ofrmTotalTrades = New frmDetails
            ofrmTotalTrades.MdiParent = Me
            ofrmTotalTrades.ReportView = eReportViewType.TotalTrades
            mnuMyReports_TotalTrades.Enabled = False
            ofrmTotalTrades.Title = "Total Trades ( IN NUMBER )"
            ofrmTotalTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ExchangeWisePayInOut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ExchangeWisePayInOut.Click
        Try
            If oFrmExchWisePayInPayout Is Nothing OrElse oFrmExchWisePayInPayout.IsDisposed Then oFrmExchWisePayInPayout = New frmRMSReports(eReportViewType.ExchWisePayInPayout)
            oFrmExchWisePayInPayout.MdiParent = Me
            mnuTradesData_ExchangeWisePayInOut.Enabled = False
            oFrmExchWisePayInPayout.Title = "Exchange Wise PayIn PayOut"
            oFrmExchWisePayInPayout.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_GiveUpApp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_GiveUpApp.Click
        Try
            If ofrmGiveUpApp Is Nothing OrElse ofrmGiveUpApp.IsDisposed Then ofrmGiveUpApp = New frmClientRealTime
            ofrmGiveUpApp.MdiParent = Me
            ofrmGiveUpApp.ReportView = eReportViewType.GiveUpAPP
            mnuTradesData_RCMTrades_GiveUpApp.Enabled = False
            ofrmGiveUpApp.Title = "Give-Up Trades Approved"
            ofrmGiveUpApp.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_GiveUpRej_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_GiveUpRej.Click
        Try
            If ofrmGiveUpRej Is Nothing OrElse ofrmGiveUpRej.IsDisposed Then ofrmGiveUpRej = New frmClientRealTime
            ofrmGiveUpRej.MdiParent = Me
            ofrmGiveUpRej.ReportView = eReportViewType.GiveUpRej
            mnuTradesData_RCMTrades_GiveUpRej.Enabled = False
            ofrmGiveUpRej.Title = "Give-Up Trades Rejected"
            ofrmGiveUpRej.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_CombinedScripWiseCashQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_CombinedScripWiseCashQty.Click
        Try
            If ofrmCombinedCashQty Is Nothing OrElse ofrmCombinedCashQty.IsDisposed Then ofrmCombinedCashQty = New frmCombinedClPosition
            ofrmCombinedCashQty.MdiParent = Me
            ofrmCombinedCashQty.ReportType = eReportType.ScripWiseReportNCash
            mnuTradesData_ScripWiseData_CombinedScripWiseCashQty.Enabled = False
            ofrmCombinedCashQty.Title = "Combined Scrip Wise Cash Qty"
            Add2HT(ofrmCombinedCashQty, sender)
            ofrmCombinedCashQty.Show()
            ofrmCombinedCashQty.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty.Click
        Try
            If ofrmCombinedFNOQty Is Nothing OrElse ofrmCombinedFNOQty.IsDisposed Then ofrmCombinedFNOQty = New frmCombinedClPosition
            ofrmCombinedFNOQty.MdiParent = Me
            ofrmCombinedFNOQty.ReportType = eReportType.ScripWiseReportNFNO
            mnuTradesData_ScripWiseData_CombinedScripWiseNFNOQty.Enabled = False
            ofrmCombinedFNOQty.Title = "Combined Scrip Wise FNO Qty"
            Add2HT(ofrmCombinedFNOQty, sender)
            ofrmCombinedFNOQty.Show()
            ofrmCombinedFNOQty.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_TBSECashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_TBSECashTO.Click
        Try
            If ofrmTBSECashTO Is Nothing OrElse ofrmTBSECashTO.IsDisposed Then ofrmTBSECashTO = New frmClientRealTime
            ofrmTBSECashTO.MdiParent = Me
            ofrmTBSECashTO.ReportView = eReportViewType.TotalBSECashTO
            mnuTradesData_TurnoverData_TBSECashTO.Enabled = False
            ofrmTBSECashTO.Title = "BSE Cash Turn-Over"
            ofrmTBSECashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_TNSECashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_TNSECashTO.Click
        Try
            If ofrmTNSECashTO Is Nothing OrElse ofrmTNSECashTO.IsDisposed Then ofrmTNSECashTO = New frmClientRealTime
            ofrmTNSECashTO.MdiParent = Me
            ofrmTNSECashTO.ReportView = eReportViewType.TotalNSECashTO
            mnuTradesData_TurnoverData_TNSECashTO.Enabled = False
            ofrmTNSECashTO.Title = "NSE Cash Turn-Over"
            ofrmTNSECashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_TNSEFNOTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_TNSEFNOTO.Click
        Try
            If ofrmTNSEFNOTO Is Nothing OrElse ofrmTNSEFNOTO.IsDisposed Then ofrmTNSEFNOTO = New frmClientRealTime
            ofrmTNSEFNOTO.MdiParent = Me
            ofrmTNSEFNOTO.ReportView = eReportViewType.TotalNSEFNOTO
            mnuTradesData_TurnoverData_TNSEFNOTO.Enabled = False
            ofrmTNSEFNOTO.Title = "NSE FNO Turn-Over"
            Add2HT(ofrmTNSEFNOTO, sender)
            ofrmTNSEFNOTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuHelp_ViewNotification_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp_ViewNotification.Click
        Try
            If oFrmViewNotification Is Nothing OrElse oFrmViewNotification.IsDisposed Then oFrmViewNotification = New FrmViewNotification(eReportViewType.ViewNotification)
            oFrmViewNotification.MdiParent = Me
            mnuHelp_ViewNotification.Enabled = False
            oFrmViewNotification.Title = "View Notification"
            Add2HT(oFrmViewNotification, sender)
            oFrmViewNotification.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Windows of 026"
    ''' <summary>The exchange member master (entry screen); it asks for a member as its id is entered.</summary>
    Private Sub mnuCMTMUtils_Masters_Members_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMTMUtils_Masters_Members.Click
        Try
            If ofrmExchangeMemberMaster Is Nothing OrElse ofrmExchangeMemberMaster.IsDisposed Then ofrmExchangeMemberMaster = New xHawkeyeClientUtil.frmMaster(mnuCMTMUtils_Masters_Members, eMasterData.ExchMember) With {.gblvar = gblVar}
            ofrmExchangeMemberMaster.MdiParent = Me
            mnuCMTMUtils_Masters_Members.Enabled = False
            ofrmExchangeMemberMaster.Text = "Exchange"
            ofrmExchangeMemberMaster.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The commodity latest SPAN windows ask as they open (ReqOnLoad) and on Refresh, through their
    ''' ReportReq handler in mdlRes_ClientCommon.CommodityMonitorEvents with the code given here.
    ''' </summary>
    Private Sub mnuCommodity_NCDEX_LATESTSPAN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_NCDEX_LATESTSPAN.Click
        Try
            If ofrmNCDEXLatestSPANnew Is Nothing OrElse ofrmNCDEXLatestSPANnew.IsDisposed Then ofrmNCDEXLatestSPANnew = New xHawkeyeClientUtil.frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.NCDEXLatestSPAN, MessageCodes.NCDEXLatestSPANNEW, xCommonStruct.Custom.ExchSegment.NCDEX)
            ofrmNCDEXLatestSPANnew.MdiParent = Me
            ofrmNCDEXLatestSPANnew.ReqOnLoad = True
            mnuCommodity_NCDEX_LATESTSPAN.Enabled = False
            ofrmNCDEXLatestSPANnew.Title = "NCDEX Latest SPAN"
            ofrmNCDEXLatestSPANnew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_MCX_LATESTSPAN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_MCX_LATESTSPAN.Click
        Try
            If ofrmMCXLatestSPANnew Is Nothing OrElse ofrmMCXLatestSPANnew.IsDisposed Then ofrmMCXLatestSPANnew = New xHawkeyeClientUtil.frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.MCXLatestSPAN, MessageCodes.MCXLatestSPANNEW, xCommonStruct.Custom.ExchSegment.MCX)
            ofrmMCXLatestSPANnew.MdiParent = Me
            ofrmMCXLatestSPANnew.ReqOnLoad = True
            mnuCommodity_MCX_LATESTSPAN.Enabled = False
            ofrmMCXLatestSPANnew.Title = "MCX Latest SPAN"
            ofrmMCXLatestSPANnew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCommodity_BseCommodity_LatestSPAN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCommodity_BseCommodity_LatestSPAN.Click
        Try
            If ofrmBSECOMMLatestSPANnew Is Nothing OrElse ofrmBSECOMMLatestSPANnew.IsDisposed Then ofrmBSECOMMLatestSPANnew = New xHawkeyeClientUtil.frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.BSECOMMLatestSpan, MessageCodes.BSECOMMLatestSPANNEW, xCommonStruct.Custom.ExchSegment.BSECOMM)
            ofrmBSECOMMLatestSPANnew.MdiParent = Me
            ofrmBSECOMMLatestSPANnew.ReqOnLoad = True
            mnuCommodity_BseCommodity_LatestSPAN.Enabled = False
            ofrmBSECOMMLatestSPANnew.Title = "Latest SPAN"
            ofrmBSECOMMLatestSPANnew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Reconnect"
    ''' <summary>
    ''' Connects to the server again after the link dropped (the item is enabled only then); the
    ''' connection's SocketConnected runs the login's ServerConnAccepted, which logs the same user in.
    ''' </summary>
    Private Sub mnuMain_ReconnectToRiskPertServer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMain_ReconnectToRiskPertServer.Click
        Try
            mnuMain_ReconnectToRiskPertServer.Enabled = False
            If Not Connect2Server() Then mnuMain_ReconnectToRiskPertServer.Enabled = True
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

End Class
End Namespace
