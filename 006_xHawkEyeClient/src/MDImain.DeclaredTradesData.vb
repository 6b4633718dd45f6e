Imports System.Reflection
Imports UTIL.mdlLog
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Trades Data items whose report window field the code declares and routes to: each opens
''' that window with the view (or report type) named like the code its reply arm or error route
''' names, captioned as the item, and keeps the item disabled until the window closes.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuTradesData_BSECash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_BSECash.Click
        Try
            If oFrmBseCashTrades Is Nothing OrElse oFrmBseCashTrades.IsDisposed Then oFrmBseCashTrades = New frmClientRealTime
            oFrmBseCashTrades.MdiParent = Me
            oFrmBseCashTrades.ReportView = eReportViewType.TradesBseCash
            mnuTradesData_BSECash.Enabled = False
            oFrmBseCashTrades.Title = mnuTradesData_BSECash.Text
            Add2HT(oFrmBseCashTrades, mnuTradesData_BSECash)
            oFrmBseCashTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_NSECash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_NSECash.Click
        Try
            If oFrmNseCashTrades Is Nothing OrElse oFrmNseCashTrades.IsDisposed Then oFrmNseCashTrades = New frmClientRealTime
            oFrmNseCashTrades.MdiParent = Me
            oFrmNseCashTrades.ReportView = eReportViewType.TradesNseCash
            mnuTradesData_NSECash.Enabled = False
            oFrmNseCashTrades.Title = mnuTradesData_NSECash.Text
            Add2HT(oFrmNseCashTrades, mnuTradesData_NSECash)
            oFrmNseCashTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_NSEFno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_NSEFno.Click
        Try
            If oFrmNseFNOTrades Is Nothing OrElse oFrmNseFNOTrades.IsDisposed Then oFrmNseFNOTrades = New frmClientRealTime
            oFrmNseFNOTrades.MdiParent = Me
            oFrmNseFNOTrades.ReportView = eReportViewType.TradesNseFNO
            mnuTradesData_NSEFno.Enabled = False
            oFrmNseFNOTrades.Title = mnuTradesData_NSEFno.Text
            Add2HT(oFrmNseFNOTrades, mnuTradesData_NSEFno)
            oFrmNseFNOTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_Position_MarketWidePosnLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_Position_MarketWidePosnLimit.Click
        Try
            If ofrmMarketWidePosnLimit Is Nothing OrElse ofrmMarketWidePosnLimit.IsDisposed Then ofrmMarketWidePosnLimit = New frmClientRealTime
            ofrmMarketWidePosnLimit.MdiParent = Me
            ofrmMarketWidePosnLimit.ReportView = eReportViewType.MarketWidePosnLimit
            mnuTradesData_Position_MarketWidePosnLimit.Enabled = False
            ofrmMarketWidePosnLimit.Title = mnuTradesData_Position_MarketWidePosnLimit.Text
            Add2HT(ofrmMarketWidePosnLimit, mnuTradesData_Position_MarketWidePosnLimit)
            ofrmMarketWidePosnLimit.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_REJTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_REJTrades.Click
        Try
            If ofrmRejTrd Is Nothing OrElse ofrmRejTrd.IsDisposed Then ofrmRejTrd = New frmClientRealTime
            ofrmRejTrd.MdiParent = Me
            ofrmRejTrd.ReportView = eReportViewType.REJECTEDTRADES
            mnuTradesData_RCMTrades_REJTrades.Enabled = False
            ofrmRejTrd.Title = mnuTradesData_RCMTrades_REJTrades.Text
            Add2HT(ofrmRejTrd, mnuTradesData_RCMTrades_REJTrades)
            ofrmRejTrd.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_CanTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_CanTrades.Click
        Try
            If ofrmCanTrd Is Nothing OrElse ofrmCanTrd.IsDisposed Then ofrmCanTrd = New frmClientRealTime
            ofrmCanTrd.MdiParent = Me
            ofrmCanTrd.ReportView = eReportViewType.CANCELEDTRADES
            mnuTradesData_RCMTrades_CanTrades.Enabled = False
            ofrmCanTrd.Title = mnuTradesData_RCMTrades_CanTrades.Text
            Add2HT(ofrmCanTrd, mnuTradesData_RCMTrades_CanTrades)
            ofrmCanTrd.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_ModTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_ModTrades.Click
        Try
            If ofrmModTrd Is Nothing OrElse ofrmModTrd.IsDisposed Then ofrmModTrd = New frmClientRealTime
            ofrmModTrd.MdiParent = Me
            ofrmModTrd.ReportView = eReportViewType.MODIFIEDTRADES
            mnuTradesData_RCMTrades_ModTrades.Enabled = False
            ofrmModTrd.Title = mnuTradesData_RCMTrades_ModTrades.Text
            Add2HT(ofrmModTrd, mnuTradesData_RCMTrades_ModTrades)
            ofrmModTrd.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_REJFTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_REJFTrades.Click
        Try
            If ofrmRejFTrd Is Nothing OrElse ofrmRejFTrd.IsDisposed Then ofrmRejFTrd = New frmClientRealTime
            ofrmRejFTrd.MdiParent = Me
            ofrmRejFTrd.ReportView = eReportViewType.REJECTEDFNOTRADES
            mnuTradesData_RCMTrades_REJFTrades.Enabled = False
            ofrmRejFTrd.Title = mnuTradesData_RCMTrades_REJFTrades.Text
            Add2HT(ofrmRejFTrd, mnuTradesData_RCMTrades_REJFTrades)
            ofrmRejFTrd.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_CANFTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_CANFTrades.Click
        Try
            If ofrmCanFTrd Is Nothing OrElse ofrmCanFTrd.IsDisposed Then ofrmCanFTrd = New frmClientRealTime
            ofrmCanFTrd.MdiParent = Me
            ofrmCanFTrd.ReportView = eReportViewType.CANCELEDFNOTRADES
            mnuTradesData_RCMTrades_CANFTrades.Enabled = False
            ofrmCanFTrd.Title = mnuTradesData_RCMTrades_CANFTrades.Text
            Add2HT(ofrmCanFTrd, mnuTradesData_RCMTrades_CANFTrades)
            ofrmCanFTrd.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_RCMTrades_MODFTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_RCMTrades_MODFTrades.Click
        Try
            If ofrmModFTrd Is Nothing OrElse ofrmModFTrd.IsDisposed Then ofrmModFTrd = New frmClientRealTime
            ofrmModFTrd.MdiParent = Me
            ofrmModFTrd.ReportView = eReportViewType.MODIFIEDFNOTRADES
            mnuTradesData_RCMTrades_MODFTrades.Enabled = False
            ofrmModFTrd.Title = mnuTradesData_RCMTrades_MODFTrades.Text
            Add2HT(ofrmModFTrd, mnuTradesData_RCMTrades_MODFTrades)
            ofrmModFTrd.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_ALLCLIntraQtyCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_ALLCLIntraQtyCash.Click
        Try
            If oFrmAllIntraQtyCash Is Nothing OrElse oFrmAllIntraQtyCash.IsDisposed Then oFrmAllIntraQtyCash = New frmClientRealTime
            oFrmAllIntraQtyCash.MdiParent = Me
            oFrmAllIntraQtyCash.ReportView = eReportViewType.AllCLIntraQtyCash
            mnuTradesData_ScripWiseData_ALLCLIntraQtyCash.Enabled = False
            oFrmAllIntraQtyCash.Title = mnuTradesData_ScripWiseData_ALLCLIntraQtyCash.Text
            Add2HT(oFrmAllIntraQtyCash, mnuTradesData_ScripWiseData_ALLCLIntraQtyCash)
            oFrmAllIntraQtyCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO.Click
        Try
            If oFrmAllIntraQtyFNO Is Nothing OrElse oFrmAllIntraQtyFNO.IsDisposed Then oFrmAllIntraQtyFNO = New frmClientRealTime
            oFrmAllIntraQtyFNO.MdiParent = Me
            oFrmAllIntraQtyFNO.ReportView = eReportViewType.AllClIntraQtyFNO
            mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO.Enabled = False
            oFrmAllIntraQtyFNO.Title = mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO.Text
            Add2HT(oFrmAllIntraQtyFNO, mnuTradesData_ScripWiseData_ALLCLIntraQtyFNO)
            oFrmAllIntraQtyFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_FNOScripWiseMktPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_FNOScripWiseMktPosn.Click
        Try
            If ofrmFNOScripWiseMktPosn Is Nothing OrElse ofrmFNOScripWiseMktPosn.IsDisposed Then ofrmFNOScripWiseMktPosn = New frmCombinedClPosition
            ofrmFNOScripWiseMktPosn.MdiParent = Me
            ofrmFNOScripWiseMktPosn.ReportType = eReportType.FnoSriptWiseMktPosn
            mnuTradesData_ScripWiseData_FNOScripWiseMktPosn.Enabled = False
            ofrmFNOScripWiseMktPosn.Title = mnuTradesData_ScripWiseData_FNOScripWiseMktPosn.Text
            Add2HT(ofrmFNOScripWiseMktPosn, mnuTradesData_ScripWiseData_FNOScripWiseMktPosn)
            ofrmFNOScripWiseMktPosn.Show()
            ofrmFNOScripWiseMktPosn.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ScripWiseData_FNOScripwiseData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ScripWiseData_FNOScripwiseData.Click
        Try
            If ofrmFNOScripWiseData Is Nothing OrElse ofrmFNOScripWiseData.IsDisposed Then ofrmFNOScripWiseData = New frmCombinedClPosition
            ofrmFNOScripWiseData.MdiParent = Me
            ofrmFNOScripWiseData.ReportType = eReportType.FnoSriptWiseDataMov
            mnuTradesData_ScripWiseData_FNOScripwiseData.Enabled = False
            ofrmFNOScripWiseData.Title = mnuTradesData_ScripWiseData_FNOScripwiseData.Text
            Add2HT(ofrmFNOScripWiseData, mnuTradesData_ScripWiseData_FNOScripwiseData)
            ofrmFNOScripWiseData.Show()
            ofrmFNOScripWiseData.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TradesWTPanNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TradesWTPanNo.Click
        Try
            If ofrmTrdWTPANNo Is Nothing OrElse ofrmTrdWTPANNo.IsDisposed Then ofrmTrdWTPANNo = New frmClientRealTime
            ofrmTrdWTPANNo.MdiParent = Me
            ofrmTrdWTPANNo.ReportView = eReportViewType.TradesWTPANNo
            mnuTradesData_TradesWTPanNo.Enabled = False
            ofrmTrdWTPANNo.Title = mnuTradesData_TradesWTPanNo.Text
            Add2HT(ofrmTrdWTPANNo, mnuTradesData_TradesWTPanNo)
            ofrmTrdWTPANNo.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TradingMemberData_TradingMemberI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TradingMemberData_TradingMemberI.Click
        Try
            If ofrmTradingMemberI Is Nothing OrElse ofrmTradingMemberI.IsDisposed Then ofrmTradingMemberI = New frmClientRealTime
            ofrmTradingMemberI.MdiParent = Me
            ofrmTradingMemberI.ReportView = eReportViewType.TradingMemberI
            mnuTradesData_TradingMemberData_TradingMemberI.Enabled = False
            ofrmTradingMemberI.Title = mnuTradesData_TradingMemberData_TradingMemberI.Text
            Add2HT(ofrmTradingMemberI, mnuTradesData_TradingMemberData_TradingMemberI)
            ofrmTradingMemberI.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TradingMemberData_TradingMemberII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TradingMemberData_TradingMemberII.Click
        Try
            If ofrmTradingMemberII Is Nothing OrElse ofrmTradingMemberII.IsDisposed Then ofrmTradingMemberII = New frmClientRealTime
            ofrmTradingMemberII.MdiParent = Me
            ofrmTradingMemberII.ReportView = eReportViewType.TradingMemberII
            mnuTradesData_TradingMemberData_TradingMemberII.Enabled = False
            ofrmTradingMemberII.Title = mnuTradesData_TradingMemberData_TradingMemberII.Text
            Add2HT(ofrmTradingMemberII, mnuTradesData_TradingMemberData_TradingMemberII)
            ofrmTradingMemberII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TradingMemberData_TradingMemberIII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TradingMemberData_TradingMemberIII.Click
        Try
            If ofrmTradingMemberIII Is Nothing OrElse ofrmTradingMemberIII.IsDisposed Then ofrmTradingMemberIII = New frmClientRealTime
            ofrmTradingMemberIII.MdiParent = Me
            ofrmTradingMemberIII.ReportView = eReportViewType.TradingMemberIII
            mnuTradesData_TradingMemberData_TradingMemberIII.Enabled = False
            ofrmTradingMemberIII.Title = mnuTradesData_TradingMemberData_TradingMemberIII.Text
            Add2HT(ofrmTradingMemberIII, mnuTradesData_TradingMemberData_TradingMemberIII)
            ofrmTradingMemberIII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_OverallCashTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_OverallCashTO.Click
        Try
            If ofrmOverallCashTO Is Nothing OrElse ofrmOverallCashTO.IsDisposed Then ofrmOverallCashTO = New frmClientRealTime
            ofrmOverallCashTO.MdiParent = Me
            ofrmOverallCashTO.ReportView = eReportViewType.OverallCashTO
            mnuTradesData_TurnoverData_OverallCashTO.Enabled = False
            ofrmOverallCashTO.Title = mnuTradesData_TurnoverData_OverallCashTO.Text
            Add2HT(ofrmOverallCashTO, mnuTradesData_TurnoverData_OverallCashTO)
            ofrmOverallCashTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_ScripWiseCombinedTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_ScripWiseCombinedTO.Click
        Try
            If ofrmScripWiseCombinedTO Is Nothing OrElse ofrmScripWiseCombinedTO.IsDisposed Then ofrmScripWiseCombinedTO = New frmClientRealTime
            ofrmScripWiseCombinedTO.MdiParent = Me
            ofrmScripWiseCombinedTO.ReportView = eReportViewType.ScripWiseCombinedTO
            mnuTradesData_TurnoverData_ScripWiseCombinedTO.Enabled = False
            ofrmScripWiseCombinedTO.Title = mnuTradesData_TurnoverData_ScripWiseCombinedTO.Text
            Add2HT(ofrmScripWiseCombinedTO, mnuTradesData_TurnoverData_ScripWiseCombinedTO)
            ofrmScripWiseCombinedTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_TurnoverData_TTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_TurnoverData_TTO.Click
        Try
            If ofrmTotalTurnover Is Nothing OrElse ofrmTotalTurnover.IsDisposed Then ofrmTotalTurnover = New frmClientRealTime
            ofrmTotalTurnover.MdiParent = Me
            ofrmTotalTurnover.ReportView = eReportViewType.TotalTurnover
            mnuTradesData_TurnoverData_TTO.Enabled = False
            ofrmTotalTurnover.Title = mnuTradesData_TurnoverData_TTO.Text
            Add2HT(ofrmTotalTurnover, mnuTradesData_TurnoverData_TTO)
            ofrmTotalTurnover.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
