Imports System.Reflection
Imports UTIL.mdlLog
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Client Position, Margin Reports, Trades Data and Client Data items whose report window field the
''' replies and error messages of their report reach: each opens that window with the view named like
''' the code it asks under, and keeps the item disabled until the window closes.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCLPosition_CombinedReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_CombinedReport.Click
        Try
            If oFrmCombinedReport Is Nothing OrElse oFrmCombinedReport.IsDisposed Then oFrmCombinedReport = New frmDevXReport
            oFrmCombinedReport.MdiParent = Me
            oFrmCombinedReport.ReportView = eReportViewType.CombinedReport
            mnuCLPosition_CombinedReport.Enabled = False
            oFrmCombinedReport.Title = mnuCLPosition_CombinedReport.Text
            Add2HT(oFrmCombinedReport, mnuCLPosition_CombinedReport)
            oFrmCombinedReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_WithBODNEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_WithBODNEW.Click
        Try
            If ofrmClientpositionWithBODNew Is Nothing OrElse ofrmClientpositionWithBODNew.IsDisposed Then ofrmClientpositionWithBODNew = New frmDevXReport
            ofrmClientpositionWithBODNew.MdiParent = Me
            ofrmClientpositionWithBODNew.ReportView = eReportViewType.ClientWiseNetPositionNew
            mnuCLPosition_WithBODNEW.Enabled = False
            ofrmClientpositionWithBODNew.Title = mnuCLPosition_WithBODNEW.Text
            Add2HT(ofrmClientpositionWithBODNew, mnuCLPosition_WithBODNEW)
            ofrmClientpositionWithBODNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_CashNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_CashNew.Click
        Try
            If ofrmClientpositionCashNew Is Nothing OrElse ofrmClientpositionCashNew.IsDisposed Then ofrmClientpositionCashNew = New frmDevXReport
            ofrmClientpositionCashNew.MdiParent = Me
            ofrmClientpositionCashNew.ReportView = eReportViewType.ClientWiseCashPositionNew
            mnuCLPosition_CashNew.Enabled = False
            ofrmClientpositionCashNew.Title = mnuCLPosition_CashNew.Text
            Add2HT(ofrmClientpositionCashNew, mnuCLPosition_CashNew)
            ofrmClientpositionCashNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FNONew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FNONew.Click
        Try
            If ofrmClientpositionFNONew Is Nothing OrElse ofrmClientpositionFNONew.IsDisposed Then ofrmClientpositionFNONew = New frmDevXReport
            ofrmClientpositionFNONew.MdiParent = Me
            ofrmClientpositionFNONew.ReportView = eReportViewType.ClientWiseFNOPositionNew
            mnuCLPosition_FNONew.Enabled = False
            ofrmClientpositionFNONew.Title = mnuCLPosition_FNONew.Text
            Add2HT(ofrmClientpositionFNONew, mnuCLPosition_FNONew)
            ofrmClientpositionFNONew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReport8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReport8.Click
        Try
            If oFrmArbitrageReportVIII Is Nothing OrElse oFrmArbitrageReportVIII.IsDisposed Then oFrmArbitrageReportVIII = New frmDevXReport
            oFrmArbitrageReportVIII.MdiParent = Me
            oFrmArbitrageReportVIII.ReportView = eReportViewType.KOTAKARREPORT
            mnuCLPosition_ArbitrageReports_ArbitrageReport8.Enabled = False
            oFrmArbitrageReportVIII.Title = mnuCLPosition_ArbitrageReports_ArbitrageReport8.Text
            Add2HT(oFrmArbitrageReportVIII, mnuCLPosition_ArbitrageReports_ArbitrageReport8)
            oFrmArbitrageReportVIII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9.Click
        Try
            If oFrmArbitrageReportIX Is Nothing OrElse oFrmArbitrageReportIX.IsDisposed Then oFrmArbitrageReportIX = New frmDevXReport
            oFrmArbitrageReportIX.MdiParent = Me
            oFrmArbitrageReportIX.ReportView = eReportViewType.KOTAKARREPORTNEW
            mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9.Enabled = False
            oFrmArbitrageReportIX.Title = mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9.Text
            Add2HT(oFrmArbitrageReportIX, mnuCLPosition_ArbitrageReports_JM_ArbitrageReport9)
            oFrmArbitrageReportIX.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_TradeDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_TradeDetails.Click
        Try
            If oFrmDealerTradeDetails Is Nothing OrElse oFrmDealerTradeDetails.IsDisposed Then oFrmDealerTradeDetails = New frmDevXReport
            oFrmDealerTradeDetails.MdiParent = Me
            oFrmDealerTradeDetails.ReportView = eReportViewType.DealerOTSTradeDetailsCommodity
            mnuCLPosition_Dealer_TradeDetails.Enabled = False
            oFrmDealerTradeDetails.Title = mnuCLPosition_Dealer_TradeDetails.Text
            Add2HT(oFrmDealerTradeDetails, mnuCLPosition_Dealer_TradeDetails)
            oFrmDealerTradeDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_DealerWiseTurnover_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_DealerWiseTurnover.Click
        Try
            If ofrmDealerWiseTurnover Is Nothing OrElse ofrmDealerWiseTurnover.IsDisposed Then ofrmDealerWiseTurnover = New frmRMSReports(eReportViewType.DealerWiseTurnover)
            ofrmDealerWiseTurnover.MdiParent = Me
            mnuCLPosition_Dealer_DealerWiseTurnover.Enabled = False
            ofrmDealerWiseTurnover.Title = mnuCLPosition_Dealer_DealerWiseTurnover.Text
            Add2HT(ofrmDealerWiseTurnover, mnuCLPosition_Dealer_DealerWiseTurnover)
            ofrmDealerWiseTurnover.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ShortageReports_NakedShortCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ShortageReports_NakedShortCash.Click
        Try
            If oFrmNakedShortCash Is Nothing OrElse oFrmNakedShortCash.IsDisposed Then oFrmNakedShortCash = New frmRMSReports(eReportViewType.NakedShortCash)
            oFrmNakedShortCash.MdiParent = Me
            mnuCLPosition_ShortageReports_NakedShortCash.Enabled = False
            oFrmNakedShortCash.Title = mnuCLPosition_ShortageReports_NakedShortCash.Text
            Add2HT(oFrmNakedShortCash, mnuCLPosition_ShortageReports_NakedShortCash)
            oFrmNakedShortCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ShortageReports_NakedShortFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ShortageReports_NakedShortFNO.Click
        Try
            If oFrmNakedShortFNO Is Nothing OrElse oFrmNakedShortFNO.IsDisposed Then oFrmNakedShortFNO = New frmRMSReports(eReportViewType.NakedShortFNO)
            oFrmNakedShortFNO.MdiParent = Me
            mnuCLPosition_ShortageReports_NakedShortFNO.Enabled = False
            oFrmNakedShortFNO.Title = mnuCLPosition_ShortageReports_NakedShortFNO.Text
            Add2HT(oFrmNakedShortFNO, mnuCLPosition_ShortageReports_NakedShortFNO)
            oFrmNakedShortFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ShortageReports_Ven_NakedShortSell_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ShortageReports_Ven_NakedShortSell.Click
        Try
            If oFrmVenNakedShortSell Is Nothing OrElse oFrmVenNakedShortSell.IsDisposed Then oFrmVenNakedShortSell = New frmRMSReports(eReportViewType.VENNAKEDSHORT)
            oFrmVenNakedShortSell.MdiParent = Me
            mnuCLPosition_ShortageReports_Ven_NakedShortSell.Enabled = False
            oFrmVenNakedShortSell.Title = mnuCLPosition_ShortageReports_Ven_NakedShortSell.Text
            Add2HT(oFrmVenNakedShortSell, mnuCLPosition_ShortageReports_Ven_NakedShortSell)
            oFrmVenNakedShortSell.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_OptionPremiumNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_OptionPremiumNew.Click
        Try
            If oFrmOptionPremiumNew Is Nothing OrElse oFrmOptionPremiumNew.IsDisposed Then oFrmOptionPremiumNew = New frmDevXReport
            oFrmOptionPremiumNew.MdiParent = Me
            oFrmOptionPremiumNew.ReportView = eReportViewType.OptionPremiumNew
            mnuCLPosition_OptionPremiumNew.Enabled = False
            oFrmOptionPremiumNew.Title = mnuCLPosition_OptionPremiumNew.Text
            Add2HT(oFrmOptionPremiumNew, mnuCLPosition_OptionPremiumNew)
            oFrmOptionPremiumNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FNOCollateralReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FNOCollateralReportNew.Click
        Try
            If oFrmFNOCollateralReportNEW Is Nothing OrElse oFrmFNOCollateralReportNEW.IsDisposed Then oFrmFNOCollateralReportNEW = New frmDevXReport
            oFrmFNOCollateralReportNEW.MdiParent = Me
            oFrmFNOCollateralReportNEW.ReportView = eReportViewType.FNOCollateralReportNew
            mnuCLPosition_FNOCollateralReportNew.Enabled = False
            oFrmFNOCollateralReportNEW.Title = mnuCLPosition_FNOCollateralReportNew.Text
            Add2HT(oFrmFNOCollateralReportNEW, mnuCLPosition_FNOCollateralReportNew)
            oFrmFNOCollateralReportNEW.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllSegClientPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_AllSegClientPosn.Click
        Try
            If ofrmAllSegClientPosn Is Nothing OrElse ofrmAllSegClientPosn.IsDisposed Then ofrmAllSegClientPosn = New frmRMSReports(eReportViewType.ClientAllSegPosn)
            ofrmAllSegClientPosn.MdiParent = Me
            mnuCLPosition_AllSegClientPosn.Enabled = False
            ofrmAllSegClientPosn.Title = mnuCLPosition_AllSegClientPosn.Text
            Add2HT(ofrmAllSegClientPosn, mnuCLPosition_AllSegClientPosn)
            ofrmAllSegClientPosn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_SummaryReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_SummaryReport.Click
        Try
            If oFrmSummaryReport IsNot Nothing AndAlso Not oFrmSummaryReport.IsDisposed Then oFrmSummaryReport.Close()
            If oFrmSummaryReport Is Nothing OrElse oFrmSummaryReport.IsDisposed Then oFrmSummaryReport = New frmDevXReport
            oFrmSummaryReport.MdiParent = Me
            oFrmSummaryReport.ReportView = eReportViewType.SummaryReportFnoGrp
            mnuMarginReports_SummaryReport.Enabled = False
            oFrmSummaryReport.Title = mnuMarginReports_SummaryReport.Text
            Add2HT(oFrmSummaryReport, mnuMarginReports_SummaryReport)
            oFrmSummaryReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_M2MFNOSummaryIII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_M2MFNOSummaryIII.Click
        Try
            If oFrmFNOM2MSummaryIII Is Nothing OrElse oFrmFNOM2MSummaryIII.IsDisposed Then oFrmFNOM2MSummaryIII = New frmDevXReport
            oFrmFNOM2MSummaryIII.MdiParent = Me
            oFrmFNOM2MSummaryIII.ReportView = eReportViewType.FNOM2MSummaryIII
            mnuMarginReports_M2MFNOSummaryIII.Enabled = False
            oFrmFNOM2MSummaryIII.Title = mnuMarginReports_M2MFNOSummaryIII.Text
            Add2HT(oFrmFNOM2MSummaryIII, mnuMarginReports_M2MFNOSummaryIII)
            oFrmFNOM2MSummaryIII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI.Click
        Try
            If ofrmIntheMoneyOuttheMoneyI Is Nothing OrElse ofrmIntheMoneyOuttheMoneyI.IsDisposed Then ofrmIntheMoneyOuttheMoneyI = New frmRMSReports(eReportViewType.Inthemoneyoutthemoney_nsefno)
            ofrmIntheMoneyOuttheMoneyI.MdiParent = Me
            mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI.Enabled = False
            ofrmIntheMoneyOuttheMoneyI.Title = mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI.Text
            Add2HT(ofrmIntheMoneyOuttheMoneyI, mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyI)
            ofrmIntheMoneyOuttheMoneyI.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII.Click
        Try
            If ofrmIntheMoneyOuttheMoneyII Is Nothing OrElse ofrmIntheMoneyOuttheMoneyII.IsDisposed Then ofrmIntheMoneyOuttheMoneyII = New frmRMSReports(eReportViewType.Inthemoneyoutthemoney_bsefno)
            ofrmIntheMoneyOuttheMoneyII.MdiParent = Me
            mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII.Enabled = False
            ofrmIntheMoneyOuttheMoneyII.Title = mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII.Text
            Add2HT(ofrmIntheMoneyOuttheMoneyII, mnuMarginReports_OptionITMOTM_InTheMoneyOutTheMoneyII)
            ofrmIntheMoneyOuttheMoneyII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_OptionITMOTM_OptionGreeks_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_OptionITMOTM_OptionGreeks.Click
        Try
            If oFrmOptionGreeks Is Nothing OrElse oFrmOptionGreeks.IsDisposed Then oFrmOptionGreeks = New frmDevXReport
            oFrmOptionGreeks.MdiParent = Me
            oFrmOptionGreeks.ReportView = eReportViewType.EVNOBEXGreekOption
            mnuMarginReports_OptionITMOTM_OptionGreeks.Enabled = False
            oFrmOptionGreeks.Title = mnuMarginReports_OptionITMOTM_OptionGreeks.Text
            Add2HT(oFrmOptionGreeks, mnuMarginReports_OptionITMOTM_OptionGreeks)
            oFrmOptionGreeks.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_ControlStatement_Comm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_ControlStatement_Comm.Click
        Try
            If oFrmControlStatementComm Is Nothing OrElse oFrmControlStatementComm.IsDisposed Then oFrmControlStatementComm = New frmDevXReport
            oFrmControlStatementComm.MdiParent = Me
            oFrmControlStatementComm.ReportView = eReportViewType.ControlStatementComm
            mnuMarginReports_ControlStatement_Comm.Enabled = False
            oFrmControlStatementComm.Title = mnuMarginReports_ControlStatement_Comm.Text
            Add2HT(oFrmControlStatementComm, mnuMarginReports_ControlStatement_Comm)
            oFrmControlStatementComm.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuTradesData_ExchangeWisePayInOut_CashSegment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTradesData_ExchangeWisePayInOut_CashSegment.Click
        Try
            If oFrmExchangeWisePayInOutCashSegment Is Nothing OrElse oFrmExchangeWisePayInOutCashSegment.IsDisposed Then oFrmExchangeWisePayInOutCashSegment = New frmDevXReport
            oFrmExchangeWisePayInOutCashSegment.MdiParent = Me
            oFrmExchangeWisePayInOutCashSegment.ReportView = eReportViewType.ExchangeWisePayInOutCashSegment
            mnuTradesData_ExchangeWisePayInOut_CashSegment.Enabled = False
            oFrmExchangeWisePayInOutCashSegment.Title = mnuTradesData_ExchangeWisePayInOut_CashSegment.Text
            Add2HT(oFrmExchangeWisePayInOutCashSegment, mnuTradesData_ExchangeWisePayInOut_CashSegment)
            oFrmExchangeWisePayInOutCashSegment.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_DeliveryIntraday_TurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_DeliveryIntraday_TurnOver.Click
        Try
            If ofrmDeliveryIntradayTurnOver Is Nothing OrElse ofrmDeliveryIntradayTurnOver.IsDisposed Then ofrmDeliveryIntradayTurnOver = New frmDevXReport
            ofrmDeliveryIntradayTurnOver.MdiParent = Me
            ofrmDeliveryIntradayTurnOver.ReportView = eReportViewType.DeliveryTurnoverReport
            mnuCustomer_DeliveryIntraday_TurnOver.Enabled = False
            ofrmDeliveryIntradayTurnOver.Title = mnuCustomer_DeliveryIntraday_TurnOver.Text
            Add2HT(ofrmDeliveryIntradayTurnOver, mnuCustomer_DeliveryIntraday_TurnOver)
            ofrmDeliveryIntradayTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_ClientBackOfficeNBFC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_ClientBackOfficeNBFC.Click
        Try
            If oFrmClientBackOfficeDetailsNBFC Is Nothing OrElse oFrmClientBackOfficeDetailsNBFC.IsDisposed Then oFrmClientBackOfficeDetailsNBFC = New frmDevXReport
            oFrmClientBackOfficeDetailsNBFC.MdiParent = Me
            oFrmClientBackOfficeDetailsNBFC.ReportView = eReportViewType.ClientbackofficedetailNBFC
            mnuCustomer_ClientBackOfficeNBFC.Enabled = False
            oFrmClientBackOfficeDetailsNBFC.Title = mnuCustomer_ClientBackOfficeNBFC.Text
            Add2HT(oFrmClientBackOfficeDetailsNBFC, mnuCustomer_ClientBackOfficeNBFC)
            oFrmClientBackOfficeDetailsNBFC.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_JM_CashReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_JM_CashReport.Click
        Try
            If oFrmJMCashReport Is Nothing OrElse oFrmJMCashReport.IsDisposed Then oFrmJMCashReport = New frmDevXReport
            oFrmJMCashReport.MdiParent = Me
            oFrmJMCashReport.ReportView = eReportViewType.JMCashReport
            mnuCustomer_JM_CashReport.Enabled = False
            oFrmJMCashReport.Title = mnuCustomer_JM_CashReport.Text
            Add2HT(oFrmJMCashReport, mnuCustomer_JM_CashReport)
            oFrmJMCashReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCustomer_JM_CashReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomer_JM_CashReportNew.Click
        Try
            If oFrmJMCashReportNew Is Nothing OrElse oFrmJMCashReportNew.IsDisposed Then oFrmJMCashReportNew = New frmDevXReport
            oFrmJMCashReportNew.MdiParent = Me
            oFrmJMCashReportNew.ReportView = eReportViewType.JMCashReportNew
            mnuCustomer_JM_CashReportNew.Enabled = False
            oFrmJMCashReportNew.Title = mnuCustomer_JM_CashReportNew.Text
            Add2HT(oFrmJMCashReportNew, mnuCustomer_JM_CashReportNew)
            oFrmJMCashReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
