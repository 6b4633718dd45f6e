Imports System.Reflection
Imports UTIL.mdlLog
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Client Position items whose report window field the code declares and routes the report's
''' replies or error messages to: each opens that window with the view (or report type) named like
''' the code it asks under, captioned as the item, and keeps the item disabled until the window closes.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCLPosition_AllClients_AllCashQty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_AllClients_AllCashQty.Click
        Try
            If oFrmAllCashQty Is Nothing OrElse oFrmAllCashQty.IsDisposed Then oFrmAllCashQty = New frmDevXReport
            oFrmAllCashQty.MdiParent = Me
            oFrmAllCashQty.ReportView = eReportViewType.AllCashQty
            mnuCLPosition_AllClients_AllCashQty.Enabled = False
            oFrmAllCashQty.Title = mnuCLPosition_AllClients_AllCashQty.Text
            Add2HT(oFrmAllCashQty, mnuCLPosition_AllClients_AllCashQty)
            oFrmAllCashQty.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_AllSegmentPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_AllSegmentPosn.Click
        Try
            If oFrmARAllSegmentPosnReport Is Nothing OrElse oFrmARAllSegmentPosnReport.IsDisposed Then oFrmARAllSegmentPosnReport = New frmClientRealTime
            oFrmARAllSegmentPosnReport.MdiParent = Me
            oFrmARAllSegmentPosnReport.ReportView = eReportViewType.ArbitrageAllSegmentPosn
            mnuCLPosition_ArbitrageReports_AllSegmentPosn.Enabled = False
            oFrmARAllSegmentPosnReport.Title = mnuCLPosition_ArbitrageReports_AllSegmentPosn.Text
            Add2HT(oFrmARAllSegmentPosnReport, mnuCLPosition_ArbitrageReports_AllSegmentPosn)
            oFrmARAllSegmentPosnReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitRepI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitRepI.Click
        Try
            If oFrmArbitrageReport1 Is Nothing OrElse oFrmArbitrageReport1.IsDisposed Then oFrmArbitrageReport1 = New frmCombinedClPosition
            oFrmArbitrageReport1.MdiParent = Me
            oFrmArbitrageReport1.ReportType = eReportType.ArbitrageReport1
            mnuCLPosition_ArbitrageReports_ArbitRepI.Enabled = False
            oFrmArbitrageReport1.Title = mnuCLPosition_ArbitrageReports_ArbitRepI.Text
            Add2HT(oFrmArbitrageReport1, mnuCLPosition_ArbitrageReports_ArbitRepI)
            oFrmArbitrageReport1.Show()
            oFrmArbitrageReport1.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReport2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReport2.Click
        Try
            If oFrmArbitrageReport2 Is Nothing OrElse oFrmArbitrageReport2.IsDisposed Then oFrmArbitrageReport2 = New frmClientRealTime
            oFrmArbitrageReport2.MdiParent = Me
            oFrmArbitrageReport2.ReportView = eReportViewType.ArbitrageReport2
            mnuCLPosition_ArbitrageReports_ArbitrageReport2.Enabled = False
            oFrmArbitrageReport2.Title = mnuCLPosition_ArbitrageReports_ArbitrageReport2.Text
            Add2HT(oFrmArbitrageReport2, mnuCLPosition_ArbitrageReports_ArbitrageReport2)
            oFrmArbitrageReport2.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReport3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReport3.Click
        Try
            If ofrmArbitrageReport3 Is Nothing OrElse ofrmArbitrageReport3.IsDisposed Then ofrmArbitrageReport3 = New frmCombinedClPosition
            ofrmArbitrageReport3.MdiParent = Me
            ofrmArbitrageReport3.ReportType = eReportType.ArbitrageReport3
            mnuCLPosition_ArbitrageReports_ArbitrageReport3.Enabled = False
            ofrmArbitrageReport3.Title = mnuCLPosition_ArbitrageReports_ArbitrageReport3.Text
            Add2HT(ofrmArbitrageReport3, mnuCLPosition_ArbitrageReports_ArbitrageReport3)
            ofrmArbitrageReport3.Show()
            ofrmArbitrageReport3.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReport4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReport4.Click
        Try
            If oFrmArbitrageReport4 Is Nothing OrElse oFrmArbitrageReport4.IsDisposed Then oFrmArbitrageReport4 = New frmClientRealTime
            oFrmArbitrageReport4.MdiParent = Me
            oFrmArbitrageReport4.ReportView = eReportViewType.ArbitrageReport4
            mnuCLPosition_ArbitrageReports_ArbitrageReport4.Enabled = False
            oFrmArbitrageReport4.Title = mnuCLPosition_ArbitrageReports_ArbitrageReport4.Text
            Add2HT(oFrmArbitrageReport4, mnuCLPosition_ArbitrageReports_ArbitrageReport4)
            oFrmArbitrageReport4.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReport5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReport5.Click
        Try
            If oFrmArbitrageReport5 Is Nothing OrElse oFrmArbitrageReport5.IsDisposed Then oFrmArbitrageReport5 = New frmClientRealTime
            oFrmArbitrageReport5.MdiParent = Me
            oFrmArbitrageReport5.ReportView = eReportViewType.ArbitrageReport5
            mnuCLPosition_ArbitrageReports_ArbitrageReport5.Enabled = False
            oFrmArbitrageReport5.Title = mnuCLPosition_ArbitrageReports_ArbitrageReport5.Text
            Add2HT(oFrmArbitrageReport5, mnuCLPosition_ArbitrageReports_ArbitrageReport5)
            oFrmArbitrageReport5.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_CashFNOPosition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ArbitrageReports_CashFNOPosition.Click
        Try
            If oFrmARCashFNOReport Is Nothing OrElse oFrmARCashFNOReport.IsDisposed Then oFrmARCashFNOReport = New frmClientRealTime
            oFrmARCashFNOReport.MdiParent = Me
            oFrmARCashFNOReport.ReportView = eReportViewType.ArbitrageCashFNOPosn
            mnuCLPosition_ArbitrageReports_CashFNOPosition.Enabled = False
            oFrmARCashFNOReport.Title = mnuCLPosition_ArbitrageReports_CashFNOPosition.Text
            Add2HT(oFrmARCashFNOReport, mnuCLPosition_ArbitrageReports_CashFNOPosition)
            oFrmARCashFNOReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_CashCollateral_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_CashCollateral.Click
        Try
            If ofrmCashCollateralRep Is Nothing OrElse ofrmCashCollateralRep.IsDisposed Then ofrmCashCollateralRep = New frmClientRealTime
            ofrmCashCollateralRep.MdiParent = Me
            ofrmCashCollateralRep.ReportView = eReportViewType.CashCollateralReport
            mnuCLPosition_CashCollateral.Enabled = False
            ofrmCashCollateralRep.Title = mnuCLPosition_CashCollateral.Text
            Add2HT(ofrmCashCollateralRep, mnuCLPosition_CashCollateral)
            ofrmCashCollateralRep.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_CashCollateralNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_CashCollateralNew.Click
        Try
            If ofrmCashCollateralRepNew Is Nothing OrElse ofrmCashCollateralRepNew.IsDisposed Then ofrmCashCollateralRepNew = New frmDevXReport
            ofrmCashCollateralRepNew.MdiParent = Me
            ofrmCashCollateralRepNew.ReportView = eReportViewType.CashCollateralReportNew
            mnuCLPosition_CashCollateralNew.Enabled = False
            ofrmCashCollateralRepNew.Title = mnuCLPosition_CashCollateralNew.Text
            Add2HT(ofrmCashCollateralRepNew, mnuCLPosition_CashCollateralNew)
            ofrmCashCollateralRepNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_CLIntradayCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_CLIntradayCash.Click
        Try
            If oFrmCLIntraCashDealer Is Nothing OrElse oFrmCLIntraCashDealer.IsDisposed Then oFrmCLIntraCashDealer = New frmClientRealTime
            oFrmCLIntraCashDealer.MdiParent = Me
            oFrmCLIntraCashDealer.ReportView = eReportViewType.ClIntraCashDealer
            mnuCLPosition_Dealer_CLIntradayCash.Enabled = False
            oFrmCLIntraCashDealer.Title = mnuCLPosition_Dealer_CLIntradayCash.Text
            Add2HT(oFrmCLIntraCashDealer, mnuCLPosition_Dealer_CLIntradayCash)
            oFrmCLIntraCashDealer.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_CLIntradayCombined_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_CLIntradayCombined.Click
        Try
            If oFrmCLIntraCombinedDealer Is Nothing OrElse oFrmCLIntraCombinedDealer.IsDisposed Then oFrmCLIntraCombinedDealer = New frmClientRealTime
            oFrmCLIntraCombinedDealer.MdiParent = Me
            oFrmCLIntraCombinedDealer.ReportView = eReportViewType.ClIntraCombinedDealer
            mnuCLPosition_Dealer_CLIntradayCombined.Enabled = False
            oFrmCLIntraCombinedDealer.Title = mnuCLPosition_Dealer_CLIntradayCombined.Text
            Add2HT(oFrmCLIntraCombinedDealer, mnuCLPosition_Dealer_CLIntradayCombined)
            oFrmCLIntraCombinedDealer.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_CLIntradayFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_CLIntradayFNO.Click
        Try
            If oFrmCLIntraFNODealer Is Nothing OrElse oFrmCLIntraFNODealer.IsDisposed Then oFrmCLIntraFNODealer = New frmClientRealTime
            oFrmCLIntraFNODealer.MdiParent = Me
            oFrmCLIntraFNODealer.ReportView = eReportViewType.ClIntraFNODealer
            mnuCLPosition_Dealer_CLIntradayFNO.Enabled = False
            oFrmCLIntraFNODealer.Title = mnuCLPosition_Dealer_CLIntradayFNO.Text
            Add2HT(oFrmCLIntraFNODealer, mnuCLPosition_Dealer_CLIntradayFNO)
            oFrmCLIntraFNODealer.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_TerminalWiseCashSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_TerminalWiseCashSummary.Click
        Try
            If oFrmTerminalWiseCashSummary Is Nothing OrElse oFrmTerminalWiseCashSummary.IsDisposed Then oFrmTerminalWiseCashSummary = New frmClientRealTime
            oFrmTerminalWiseCashSummary.MdiParent = Me
            oFrmTerminalWiseCashSummary.ReportView = eReportViewType.TerminalWiseCashSummary
            mnuCLPosition_Dealer_TerminalWiseCashSummary.Enabled = False
            oFrmTerminalWiseCashSummary.Title = mnuCLPosition_Dealer_TerminalWiseCashSummary.Text
            Add2HT(oFrmTerminalWiseCashSummary, mnuCLPosition_Dealer_TerminalWiseCashSummary)
            oFrmTerminalWiseCashSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_TerminalWiseCombinedSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_TerminalWiseCombinedSummary.Click
        Try
            If oFrmTerminalWiseCombinedSummary Is Nothing OrElse oFrmTerminalWiseCombinedSummary.IsDisposed Then oFrmTerminalWiseCombinedSummary = New frmClientRealTime
            oFrmTerminalWiseCombinedSummary.MdiParent = Me
            oFrmTerminalWiseCombinedSummary.ReportView = eReportViewType.TerminalWiseCombinedSummary
            mnuCLPosition_Dealer_TerminalWiseCombinedSummary.Enabled = False
            oFrmTerminalWiseCombinedSummary.Title = mnuCLPosition_Dealer_TerminalWiseCombinedSummary.Text
            Add2HT(oFrmTerminalWiseCombinedSummary, mnuCLPosition_Dealer_TerminalWiseCombinedSummary)
            oFrmTerminalWiseCombinedSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_TerminalWiseFNOSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer_TerminalWiseFNOSummary.Click
        Try
            If oFrmTerminalWiseFNOSummary Is Nothing OrElse oFrmTerminalWiseFNOSummary.IsDisposed Then oFrmTerminalWiseFNOSummary = New frmClientRealTime
            oFrmTerminalWiseFNOSummary.MdiParent = Me
            oFrmTerminalWiseFNOSummary.ReportView = eReportViewType.TerminalWiseFNOSummary
            mnuCLPosition_Dealer_TerminalWiseFNOSummary.Enabled = False
            oFrmTerminalWiseFNOSummary.Title = mnuCLPosition_Dealer_TerminalWiseFNOSummary.Text
            Add2HT(oFrmTerminalWiseFNOSummary, mnuCLPosition_Dealer_TerminalWiseFNOSummary)
            oFrmTerminalWiseFNOSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer__Galvetro_DealerwiseReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Dealer__Galvetro_DealerwiseReport.Click
        Try
            If oFrmGalvetro_DealerwiseReport Is Nothing OrElse oFrmGalvetro_DealerwiseReport.IsDisposed Then oFrmGalvetro_DealerwiseReport = New frmDevXReport
            oFrmGalvetro_DealerwiseReport.MdiParent = Me
            oFrmGalvetro_DealerwiseReport.ReportView = eReportViewType.GalvetroDealerwiseReport
            mnuCLPosition_Dealer__Galvetro_DealerwiseReport.Enabled = False
            oFrmGalvetro_DealerwiseReport.Title = mnuCLPosition_Dealer__Galvetro_DealerwiseReport.Text
            Add2HT(oFrmGalvetro_DealerwiseReport, mnuCLPosition_Dealer__Galvetro_DealerwiseReport)
            oFrmGalvetro_DealerwiseReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Risky Client Report and Client Data › DorlalixDueReport both open oFrmDorlalixDueReport: the item
    ''' clicked is the one disabled and given back on close (Add2HT gives the other one back).
    ''' </summary>
    Private Sub mnuCLPosition_DorlalixDueReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_DorlalixDueReport.Click, mnuCustomer_DorlalixDueReport.Click
        Try
            Dim oItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
            If oFrmDorlalixDueReport Is Nothing OrElse oFrmDorlalixDueReport.IsDisposed Then oFrmDorlalixDueReport = New frmdevx2
            oFrmDorlalixDueReport.MdiParent = Me
            oFrmDorlalixDueReport.ReportView = eReportViewType.DorlalixDualReq
            oItem.Enabled = False
            oFrmDorlalixDueReport.Title = oItem.Text
            Add2HT(oFrmDorlalixDueReport, oItem)
            oFrmDorlalixDueReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FNOCollateralReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FNOCollateralReport.Click
        Try
            If ofrmFNOCollateralRep Is Nothing OrElse ofrmFNOCollateralRep.IsDisposed Then ofrmFNOCollateralRep = New frmClientRealTime
            ofrmFNOCollateralRep.MdiParent = Me
            ofrmFNOCollateralRep.ReportView = eReportViewType.FNOCollateralReport
            mnuCLPosition_FNOCollateralReport.Enabled = False
            ofrmFNOCollateralRep.Title = mnuCLPosition_FNOCollateralReport.Text
            Add2HT(ofrmFNOCollateralRep, mnuCLPosition_FNOCollateralReport)
            ofrmFNOCollateralRep.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FamilyReports_IntraClPosnCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FamilyReports_IntraClPosnCash.Click
        Try
            If oFrmFRIntraClPosnCash Is Nothing OrElse oFrmFRIntraClPosnCash.IsDisposed Then oFrmFRIntraClPosnCash = New frmClientRealTime
            oFrmFRIntraClPosnCash.MdiParent = Me
            oFrmFRIntraClPosnCash.ReportView = eReportViewType.FamRepIntraClPosnCash
            mnuCLPosition_FamilyReports_IntraClPosnCash.Enabled = False
            oFrmFRIntraClPosnCash.Title = mnuCLPosition_FamilyReports_IntraClPosnCash.Text
            Add2HT(oFrmFRIntraClPosnCash, mnuCLPosition_FamilyReports_IntraClPosnCash)
            oFrmFRIntraClPosnCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FamilyReports_IntraClPosnComb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FamilyReports_IntraClPosnComb.Click
        Try
            If oFrmFRIntraClPosnCombined Is Nothing OrElse oFrmFRIntraClPosnCombined.IsDisposed Then oFrmFRIntraClPosnCombined = New frmClientRealTime
            oFrmFRIntraClPosnCombined.MdiParent = Me
            oFrmFRIntraClPosnCombined.ReportView = eReportViewType.FamRepIntraClPosnCombined
            mnuCLPosition_FamilyReports_IntraClPosnComb.Enabled = False
            oFrmFRIntraClPosnCombined.Title = mnuCLPosition_FamilyReports_IntraClPosnComb.Text
            Add2HT(oFrmFRIntraClPosnCombined, mnuCLPosition_FamilyReports_IntraClPosnComb)
            oFrmFRIntraClPosnCombined.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FamilyReports_IntraClPosnFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_FamilyReports_IntraClPosnFNO.Click
        Try
            If oFrmFRIntraClPosnFNO Is Nothing OrElse oFrmFRIntraClPosnFNO.IsDisposed Then oFrmFRIntraClPosnFNO = New frmClientRealTime
            oFrmFRIntraClPosnFNO.MdiParent = Me
            oFrmFRIntraClPosnFNO.ReportView = eReportViewType.FamRepIntraClPosnFNO
            mnuCLPosition_FamilyReports_IntraClPosnFNO.Enabled = False
            oFrmFRIntraClPosnFNO.Title = mnuCLPosition_FamilyReports_IntraClPosnFNO.Text
            Add2HT(oFrmFRIntraClPosnFNO, mnuCLPosition_FamilyReports_IntraClPosnFNO)
            oFrmFRIntraClPosnFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntCashNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntCashNew.Click
        Try
            If ofrmClientpositionIntraCashNew Is Nothing OrElse ofrmClientpositionIntraCashNew.IsDisposed Then ofrmClientpositionIntraCashNew = New frmDevXReport
            ofrmClientpositionIntraCashNew.MdiParent = Me
            ofrmClientpositionIntraCashNew.ReportView = eReportViewType.ClientPositionIntraCashNew
            mnuCLPosition_IntCashNew.Enabled = False
            ofrmClientpositionIntraCashNew.Title = mnuCLPosition_IntCashNew.Text
            Add2HT(ofrmClientpositionIntraCashNew, mnuCLPosition_IntCashNew)
            ofrmClientpositionIntraCashNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntCashSegWiseNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntCashSegWiseNew.Click
        Try
            If ofrmClpositionIntraCashSegWiseNew Is Nothing OrElse ofrmClpositionIntraCashSegWiseNew.IsDisposed Then ofrmClpositionIntraCashSegWiseNew = New frmDevXReport
            ofrmClpositionIntraCashSegWiseNew.MdiParent = Me
            ofrmClpositionIntraCashSegWiseNew.ReportView = eReportViewType.ClPositionIntraCashSegWiseNew
            mnuCLPosition_IntCashSegWiseNew.Enabled = False
            ofrmClpositionIntraCashSegWiseNew.Title = mnuCLPosition_IntCashSegWiseNew.Text
            Add2HT(ofrmClpositionIntraCashSegWiseNew, mnuCLPosition_IntCashSegWiseNew)
            ofrmClpositionIntraCashSegWiseNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntCombinedNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntCombinedNew.Click
        Try
            If ofrmClpositionIntraCombinedNew Is Nothing OrElse ofrmClpositionIntraCombinedNew.IsDisposed Then ofrmClpositionIntraCombinedNew = New frmDevXReport
            ofrmClpositionIntraCombinedNew.MdiParent = Me
            ofrmClpositionIntraCombinedNew.ReportView = eReportViewType.ClPositionIntraCombinedNew
            mnuCLPosition_IntCombinedNew.Enabled = False
            ofrmClpositionIntraCombinedNew.Title = mnuCLPosition_IntCombinedNew.Text
            Add2HT(ofrmClpositionIntraCombinedNew, mnuCLPosition_IntCombinedNew)
            ofrmClpositionIntraCombinedNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntFNONew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_IntFNONew.Click
        Try
            If ofrmClientpositionIntraFNONew Is Nothing OrElse ofrmClientpositionIntraFNONew.IsDisposed Then ofrmClientpositionIntraFNONew = New frmDevXReport
            ofrmClientpositionIntraFNONew.MdiParent = Me
            ofrmClientpositionIntraFNONew.ReportView = eReportViewType.ClientPositionIntraFNONew
            mnuCLPosition_IntFNONew.Enabled = False
            ofrmClientpositionIntraFNONew.Title = mnuCLPosition_IntFNONew.Text
            Add2HT(ofrmClientpositionIntraFNONew, mnuCLPosition_IntFNONew)
            ofrmClientpositionIntraFNONew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_OptionPremium_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_OptionPremium.Click
        Try
            If ofrmOptionPremium Is Nothing OrElse ofrmOptionPremium.IsDisposed Then ofrmOptionPremium = New frmClientRealTime
            ofrmOptionPremium.MdiParent = Me
            ofrmOptionPremium.ReportView = eReportViewType.OptionPremium
            mnuCLPosition_OptionPremium.Enabled = False
            ofrmOptionPremium.Title = mnuCLPosition_OptionPremium.Text
            Add2HT(ofrmOptionPremium, mnuCLPosition_OptionPremium)
            ofrmOptionPremium.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB.Click
        Try
            If ofrmJobberDB Is Nothing OrElse ofrmJobberDB.IsDisposed Then ofrmJobberDB = New frmJobberDashBoard
            ofrmJobberDB.MdiParent = Me
            ofrmJobberDB.ReportView = eReportViewType.JobberDetails
            mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB.Enabled = False
            ofrmJobberDB.Title = mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB.Text
            Add2HT(ofrmJobberDB, mnuCLPosition_Syn_ArbitrageDashBoard_JobberDB)
            ofrmJobberDB.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The Risk Observation window: the reply to this item's code (956) goes to ofrmRiskObservation,
    ''' which the Risk Observation item opens; the item clicked is the one disabled and given back on
    ''' close (Add2HT gives the other one back).
    ''' </summary>
    Private Sub mnuCLPosition_ClientReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_ClientReport.Click
        Try
            If ofrmRiskObservation Is Nothing OrElse ofrmRiskObservation.IsDisposed Then ofrmRiskObservation = New frmDevXReport
            ofrmRiskObservation.MdiParent = Me
            ofrmRiskObservation.ReportView = eReportViewType.RiskObservation
            mnuCLPosition_ClientReport.Enabled = False
            ofrmRiskObservation.Title = mnuCLPosition_ClientReport.Text
            Add2HT(ofrmRiskObservation, mnuCLPosition_ClientReport)
            ofrmRiskObservation.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The margin collateral summary window that the Margin &amp; Collateral Summary item opens (the
    ''' same report); the item clicked is the one disabled and given back on close (Add2HT gives the
    ''' other one back).
    ''' </summary>
    Private Sub mnuCLPosition_KIFS_MarginCollateralSummaryReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCLPosition_KIFS_MarginCollateralSummaryReport.Click
        Try
            If ofrmMarginCollateralSummary Is Nothing OrElse ofrmMarginCollateralSummary.IsDisposed Then ofrmMarginCollateralSummary = New frmMarginCollateralSummary
            ofrmMarginCollateralSummary.MdiParent = Me
            ofrmMarginCollateralSummary.ReportView = eReportType.MarginCollateralSummaryReport
            mnuCLPosition_KIFS_MarginCollateralSummaryReport.Enabled = False
            ofrmMarginCollateralSummary.Title = mnuCLPosition_KIFS_MarginCollateralSummaryReport.Text
            Add2HT(ofrmMarginCollateralSummary, mnuCLPosition_KIFS_MarginCollateralSummaryReport)
            ofrmMarginCollateralSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
