Imports System.Reflection
Imports UTIL.mdlLog

Namespace xHawkEyeClient
''' <summary>
''' My Reports items whose report window field, error route and (for some) reply arm the code holds:
''' each opens its field's window with the view (report type) named like the code its error route or
''' reply arm names, so the window asks under that code as it opens; captioned as the item, which stays
''' disabled while the window is open.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuMyReports_ALM_ConsolidateReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ALM_ConsolidateReport.Click
        Try
            If oFrmALMConsolidatedReport Is Nothing OrElse oFrmALMConsolidatedReport.IsDisposed Then oFrmALMConsolidatedReport = New frmDevXReport
            oFrmALMConsolidatedReport.MdiParent = Me
            oFrmALMConsolidatedReport.ReportView = eReportViewType.ALMCONSOLI
            mnuMyReports_ALM_ConsolidateReport.Enabled = False
            oFrmALMConsolidatedReport.Title = mnuMyReports_ALM_ConsolidateReport.Text
            Add2HT(oFrmALMConsolidatedReport, sender)
            oFrmALMConsolidatedReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_AllClientsPositionReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_AllClientsPositionReport.Click
        Try
            If g_ofrmNetMarginAllBranchWise Is Nothing OrElse g_ofrmNetMarginAllBranchWise.IsDisposed Then g_ofrmNetMarginAllBranchWise = New frmDevXReport
            g_ofrmNetMarginAllBranchWise.MdiParent = Me
            g_ofrmNetMarginAllBranchWise.ReportView = eReportViewType.NetMarginAllBranchWise
            mnuMyReports_AllClientsPositionReport.Enabled = False
            g_ofrmNetMarginAllBranchWise.Title = mnuMyReports_AllClientsPositionReport.Text
            Add2HT(g_ofrmNetMarginAllBranchWise, sender)
            g_ofrmNetMarginAllBranchWise.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_AlvomexFNOM2MSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_AlvomexFNOM2MSummary.Click
        Try
            If oFrmAlvomexFNOM2MSummaryIII Is Nothing OrElse oFrmAlvomexFNOM2MSummaryIII.IsDisposed Then oFrmAlvomexFNOM2MSummaryIII = New frmDevXReport
            oFrmAlvomexFNOM2MSummaryIII.MdiParent = Me
            oFrmAlvomexFNOM2MSummaryIII.ReportView = eReportViewType.AlvomexFNOM2MSummaryIII
            mnuMyReports_AlvomexFNOM2MSummary.Enabled = False
            oFrmAlvomexFNOM2MSummaryIII.Title = mnuMyReports_AlvomexFNOM2MSummary.Text
            Add2HT(oFrmAlvomexFNOM2MSummaryIII, sender)
            oFrmAlvomexFNOM2MSummaryIII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_BPTNFNOReport_NEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_BPTNFNOReport_NEW.Click
        Try
            If oFrmBPTFNOReportNew Is Nothing OrElse oFrmBPTFNOReportNew.IsDisposed Then oFrmBPTFNOReportNew = New frmDevXReport
            oFrmBPTFNOReportNew.MdiParent = Me
            oFrmBPTFNOReportNew.ReportView = eReportViewType.BPTFNOREPORT_NEW
            mnuMyReports_BPTNFNOReport_NEW.Enabled = False
            oFrmBPTFNOReportNew.Title = mnuMyReports_BPTNFNOReport_NEW.Text
            Add2HT(oFrmBPTFNOReportNew, sender)
            oFrmBPTFNOReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_CDEqui_OptionMTMReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_CDEqui_OptionMTMReport.Click
        Try
            If oFrmCDEqOptionMTMReport Is Nothing OrElse oFrmCDEqOptionMTMReport.IsDisposed Then oFrmCDEqOptionMTMReport = New frmDevXReport
            oFrmCDEqOptionMTMReport.MdiParent = Me
            oFrmCDEqOptionMTMReport.ReportView = eReportViewType.BPTCDEqOptionMTM
            mnuMyReports_CDEqui_OptionMTMReport.Enabled = False
            oFrmCDEqOptionMTMReport.Title = mnuMyReports_CDEqui_OptionMTMReport.Text
            Add2HT(oFrmCDEqOptionMTMReport, sender)
            oFrmCDEqOptionMTMReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_CON_ConsolidateReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_CON_ConsolidateReport.Click
        Try
            If oFrmCONConsolidatedReport Is Nothing OrElse oFrmCONConsolidatedReport.IsDisposed Then oFrmCONConsolidatedReport = New frmDevXReport
            oFrmCONConsolidatedReport.MdiParent = Me
            oFrmCONConsolidatedReport.ReportView = eReportViewType.CON_CONSOLI
            mnuMyReports_CON_ConsolidateReport.Enabled = False
            oFrmCONConsolidatedReport.Title = mnuMyReports_CON_ConsolidateReport.Text
            Add2HT(oFrmCONConsolidatedReport, sender)
            oFrmCONConsolidatedReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_CashMargin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_CashMargin.Click
        Try
            If oFrmCashMarginReport Is Nothing OrElse oFrmCashMarginReport.IsDisposed Then oFrmCashMarginReport = New frmDevXReport
            oFrmCashMarginReport.MdiParent = Me
            oFrmCashMarginReport.ReportView = eReportViewType.CashMarginReport
            mnuMyReports_CashMargin.Enabled = False
            oFrmCashMarginReport.Title = mnuMyReports_CashMargin.Text
            Add2HT(oFrmCashMarginReport, sender)
            oFrmCashMarginReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_DebitDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_DebitDetails.Click
        Try
            If oFrmDebitDetailsNB Is Nothing OrElse oFrmDebitDetailsNB.IsDisposed Then oFrmDebitDetailsNB = New frmCombinedClPosition
            oFrmDebitDetailsNB.MdiParent = Me
            oFrmDebitDetailsNB.ReportType = eReportType.DebitDetailsOfNB
            mnuMyReports_DebitDetails.Enabled = False
            oFrmDebitDetailsNB.Title = mnuMyReports_DebitDetails.Text
            Add2HT(oFrmDebitDetailsNB, sender)
            oFrmDebitDetailsNB.Show()
            oFrmDebitDetailsNB.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EVNOBEX_MCXNEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EVNOBEX_MCXNEW.Click
        Try
            If oFrmBPTMCXNew Is Nothing OrElse oFrmBPTMCXNew.IsDisposed Then oFrmBPTMCXNew = New frmDevXReport
            oFrmBPTMCXNew.MdiParent = Me
            oFrmBPTMCXNew.ReportView = eReportViewType.BPTMCXNew
            mnuMyReports_EVNOBEX_MCXNEW.Enabled = False
            oFrmBPTMCXNew.Title = mnuMyReports_EVNOBEX_MCXNEW.Text
            Add2HT(oFrmBPTMCXNew, sender)
            oFrmBPTMCXNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EVNOBEX_NCDEX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EVNOBEX_NCDEX.Click
        Try
            If oFrmBPTNCDEX Is Nothing OrElse oFrmBPTNCDEX.IsDisposed Then oFrmBPTNCDEX = New frmDevXReport
            oFrmBPTNCDEX.MdiParent = Me
            oFrmBPTNCDEX.ReportView = eReportViewType.BPTNCDEX
            mnuMyReports_EVNOBEX_NCDEX.Enabled = False
            oFrmBPTNCDEX.Title = mnuMyReports_EVNOBEX_NCDEX.Text
            Add2HT(oFrmBPTNCDEX, sender)
            oFrmBPTNCDEX.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_EVNOBEX_RMSReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_EVNOBEX_RMSReport.Click
        Try
            If ofrmBPTRMSReport Is Nothing OrElse ofrmBPTRMSReport.IsDisposed Then ofrmBPTRMSReport = New frmDevXReport
            ofrmBPTRMSReport.MdiParent = Me
            ofrmBPTRMSReport.ReportView = eReportViewType.BPTRMSReport
            mnuMyReports_EVNOBEX_RMSReport.Enabled = False
            ofrmBPTRMSReport.Title = mnuMyReports_EVNOBEX_RMSReport.Text
            Add2HT(ofrmBPTRMSReport, sender)
            ofrmBPTRMSReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_ElmeVex_MarginData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_ElmeVex_MarginData.Click
        Try
            If oFrmNBMgnData Is Nothing OrElse oFrmNBMgnData.IsDisposed Then oFrmNBMgnData = New frmRMSReports(eReportViewType.NBMARGIN)
            oFrmNBMgnData.MdiParent = Me
            mnuMyReports_ElmeVex_MarginData.Enabled = False
            oFrmNBMgnData.Title = mnuMyReports_ElmeVex_MarginData.Text
            Add2HT(oFrmNBMgnData, sender)
            oFrmNBMgnData.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Enrich_DayendM2Mreport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Enrich_DayendM2Mreport.Click
        Try
            If oFrmErichDayEndM2MReport Is Nothing OrElse oFrmErichDayEndM2MReport.IsDisposed Then oFrmErichDayEndM2MReport = New frmDevXReport
            oFrmErichDayEndM2MReport.MdiParent = Me
            oFrmErichDayEndM2MReport.ReportView = eReportViewType.ENRICHM2M_DAYEND
            mnuMyReports_Enrich_DayendM2Mreport.Enabled = False
            oFrmErichDayEndM2MReport.Title = mnuMyReports_Enrich_DayendM2Mreport.Text
            Add2HT(oFrmErichDayEndM2MReport, sender)
            oFrmErichDayEndM2MReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_FNOSummaryVen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_FNOSummaryVen.Click
        Try
            If ofrmFNOSummaryVenDetail Is Nothing OrElse ofrmFNOSummaryVenDetail.IsDisposed Then ofrmFNOSummaryVenDetail = New frmTradeFile
            ofrmFNOSummaryVenDetail.MdiParent = Me
            ofrmFNOSummaryVenDetail.ReportView = eReportViewType.M2MFNOSummaryVenDet
            mnuMyReports_FNOSummaryVen.Enabled = False
            ofrmFNOSummaryVenDetail.Title = mnuMyReports_FNOSummaryVen.Text
            Add2HT(ofrmFNOSummaryVenDetail, sender)
            ofrmFNOSummaryVenDetail.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ClWiseObligationDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ClWiseObligationDetails.Click
        Try
            If oFrmGlobeClWiseOblDetails Is Nothing OrElse oFrmGlobeClWiseOblDetails.IsDisposed Then oFrmGlobeClWiseOblDetails = New frmClientRealTime
            oFrmGlobeClWiseOblDetails.MdiParent = Me
            oFrmGlobeClWiseOblDetails.ReportView = eReportViewType.GLOBE_CL_WISE_OBLG_DETAILS
            mnuMyReports_Globe_ClWiseObligationDetails.Enabled = False
            oFrmGlobeClWiseOblDetails.Title = mnuMyReports_Globe_ClWiseObligationDetails.Text
            Add2HT(oFrmGlobeClWiseOblDetails, sender)
            oFrmGlobeClWiseOblDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_CombinedSummaryReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_CombinedSummaryReport.Click
        Try
            If oFrmGlobeCombinedSummary Is Nothing OrElse oFrmGlobeCombinedSummary.IsDisposed Then oFrmGlobeCombinedSummary = New frmClientRealTime
            oFrmGlobeCombinedSummary.MdiParent = Me
            oFrmGlobeCombinedSummary.ReportView = eReportViewType.GLOBE_COM_EXCH_COMB_SUMM
            mnuMyReports_Globe_CombinedSummaryReport.Enabled = False
            oFrmGlobeCombinedSummary.Title = mnuMyReports_Globe_CombinedSummaryReport.Text
            Add2HT(oFrmGlobeCombinedSummary, sender)
            oFrmGlobeCombinedSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_CombinedSummaryReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_CombinedSummaryReportNew.Click
        Try
            If oFrmGlobeCombinedSummaryNew Is Nothing OrElse oFrmGlobeCombinedSummaryNew.IsDisposed Then oFrmGlobeCombinedSummaryNew = New frmDevXReport
            oFrmGlobeCombinedSummaryNew.MdiParent = Me
            oFrmGlobeCombinedSummaryNew.ReportView = eReportViewType.GLOBE_COM_EXCH_COMB_SUMM_NEW
            mnuMyReports_Globe_CombinedSummaryReportNew.Enabled = False
            oFrmGlobeCombinedSummaryNew.Title = mnuMyReports_Globe_CombinedSummaryReportNew.Text
            Add2HT(oFrmGlobeCombinedSummaryNew, sender)
            oFrmGlobeCombinedSummaryNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ExchDebtChk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ExchDebtChk.Click
        Try
            If oFrmGlobeExchDebitChkReport Is Nothing OrElse oFrmGlobeExchDebitChkReport.IsDisposed Then oFrmGlobeExchDebitChkReport = New frmClientRealTime
            oFrmGlobeExchDebitChkReport.MdiParent = Me
            oFrmGlobeExchDebitChkReport.ReportView = eReportViewType.GLOBE_EXCH_DEBIT_CHKREPORT
            mnuMyReports_Globe_ExchDebtChk.Enabled = False
            oFrmGlobeExchDebitChkReport.Title = mnuMyReports_Globe_ExchDebtChk.Text
            Add2HT(oFrmGlobeExchDebitChkReport, sender)
            oFrmGlobeExchDebitChkReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Globe_ExchDebtChkNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Globe_ExchDebtChkNew.Click
        Try
            If oFrmGlobeExchDebitChkReportNew Is Nothing OrElse oFrmGlobeExchDebitChkReportNew.IsDisposed Then oFrmGlobeExchDebitChkReportNew = New frmDevXReport
            oFrmGlobeExchDebitChkReportNew.MdiParent = Me
            oFrmGlobeExchDebitChkReportNew.ReportView = eReportViewType.GLOBE_EXCH_DEBIT_CHKREPORT_NEW
            mnuMyReports_Globe_ExchDebtChkNew.Enabled = False
            oFrmGlobeExchDebitChkReportNew.Title = mnuMyReports_Globe_ExchDebtChkNew.Text
            Add2HT(oFrmGlobeExchDebitChkReportNew, sender)
            oFrmGlobeExchDebitChkReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' ofrmCASHNONCASHReport is also the window of WELTALIO Cash Non-Cash Report: this item is the one
    ''' disabled and given back on close (Add2HT gives the other one back).
    ''' </summary>
    Private Sub mnuMyReports_KIFS_CASHNONCASH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_KIFS_CASHNONCASH.Click
        Try
            If ofrmCASHNONCASHReport Is Nothing OrElse ofrmCASHNONCASHReport.IsDisposed Then ofrmCASHNONCASHReport = New frmdevx2
            ofrmCASHNONCASHReport.MdiParent = Me
            ofrmCASHNONCASHReport.ReportView = eReportViewType.CASHNONCASHReport
            mnuMyReports_KIFS_CASHNONCASH.Enabled = False
            ofrmCASHNONCASHReport.Title = mnuMyReports_KIFS_CASHNONCASH.Text
            Add2HT(ofrmCASHNONCASHReport, sender)
            ofrmCASHNONCASHReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Kot_ClientsTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Kot_ClientsTO.Click
        Try
            If ofrmKotClientsTO Is Nothing OrElse ofrmKotClientsTO.IsDisposed Then ofrmKotClientsTO = New frmKotClientsTO
            ofrmKotClientsTO.MdiParent = Me
            ofrmKotClientsTO.ReportView = eReportViewType.GetClientsTO
            mnuMyReports_Kot_ClientsTO.Enabled = False
            ofrmKotClientsTO.Title = mnuMyReports_Kot_ClientsTO.Text
            Add2HT(ofrmKotClientsTO, sender)
            ofrmKotClientsTO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_M2MReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_M2MReportNew.Click
        Try
            If ofrmGlobeM2MReportNew Is Nothing OrElse ofrmGlobeM2MReportNew.IsDisposed Then ofrmGlobeM2MReportNew = New frmDevXReport
            ofrmGlobeM2MReportNew.MdiParent = Me
            ofrmGlobeM2MReportNew.ReportView = eReportViewType.GlobeM2MReportNew
            mnuMyReports_M2MReportNew.Enabled = False
            ofrmGlobeM2MReportNew.Title = mnuMyReports_M2MReportNew.Text
            Add2HT(ofrmGlobeM2MReportNew, sender)
            ofrmGlobeM2MReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MINEZO_CombinedConsolidateReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MINEZO_CombinedConsolidateReport.Click
        Try
            If oFrmMINEZOCombConsolidatedReport Is Nothing OrElse oFrmMINEZOCombConsolidatedReport.IsDisposed Then oFrmMINEZOCombConsolidatedReport = New frmClientRealTime
            oFrmMINEZOCombConsolidatedReport.MdiParent = Me
            oFrmMINEZOCombConsolidatedReport.ReportView = eReportViewType.COMBINEDALMCONSOLI
            mnuMyReports_MINEZO_CombinedConsolidateReport.Enabled = False
            oFrmMINEZOCombConsolidatedReport.Title = mnuMyReports_MINEZO_CombinedConsolidateReport.Text
            Add2HT(oFrmMINEZOCombConsolidatedReport, sender)
            oFrmMINEZOCombConsolidatedReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MINEZO_CombinedConsolidateReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MINEZO_CombinedConsolidateReportNew.Click
        Try
            If oFrmMINEZOCombConsolidatedReportNew Is Nothing OrElse oFrmMINEZOCombConsolidatedReportNew.IsDisposed Then oFrmMINEZOCombConsolidatedReportNew = New frmDevXReport
            oFrmMINEZOCombConsolidatedReportNew.MdiParent = Me
            oFrmMINEZOCombConsolidatedReportNew.ReportView = eReportViewType.KNACOMB_CONSOLI_NEW
            mnuMyReports_MINEZO_CombinedConsolidateReportNew.Enabled = False
            oFrmMINEZOCombConsolidatedReportNew.Title = mnuMyReports_MINEZO_CombinedConsolidateReportNew.Text
            Add2HT(oFrmMINEZOCombConsolidatedReportNew, sender)
            oFrmMINEZOCombConsolidatedReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MINEZO_M2MSummReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MINEZO_M2MSummReport.Click
        Try
            If oFrmKNAM2MSummReport Is Nothing OrElse oFrmKNAM2MSummReport.IsDisposed Then oFrmKNAM2MSummReport = New frmClientRealTime
            oFrmKNAM2MSummReport.MdiParent = Me
            oFrmKNAM2MSummReport.ReportView = eReportViewType.CombinedM2MReportNew
            mnuMyReports_MINEZO_M2MSummReport.Enabled = False
            oFrmKNAM2MSummReport.Title = mnuMyReports_MINEZO_M2MSummReport.Text
            Add2HT(oFrmKNAM2MSummReport, sender)
            oFrmKNAM2MSummReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MINEZO_M2MSummReportNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MINEZO_M2MSummReportNew.Click
        Try
            If oFrmKNAM2MSummReportNew Is Nothing OrElse oFrmKNAM2MSummReportNew.IsDisposed Then oFrmKNAM2MSummReportNew = New frmDevXReport
            oFrmKNAM2MSummReportNew.MdiParent = Me
            oFrmKNAM2MSummReportNew.ReportView = eReportViewType.CombinedM2MReportNewNew
            mnuMyReports_MINEZO_M2MSummReportNew.Enabled = False
            oFrmKNAM2MSummReportNew.Title = mnuMyReports_MINEZO_M2MSummReportNew.Text
            Add2HT(oFrmKNAM2MSummReportNew, sender)
            oFrmKNAM2MSummReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_MINEZO_RMSSnapShotNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_MINEZO_RMSSnapShotNew.Click
        Try
            If oFrmKNARMSSnapShotNew Is Nothing OrElse oFrmKNARMSSnapShotNew.IsDisposed Then oFrmKNARMSSnapShotNew = New frmDevXReport
            oFrmKNARMSSnapShotNew.MdiParent = Me
            oFrmKNARMSSnapShotNew.ReportView = eReportViewType.RISKMONITORING_NEW
            mnuMyReports_MINEZO_RMSSnapShotNew.Enabled = False
            oFrmKNARMSSnapShotNew.Title = mnuMyReports_MINEZO_RMSSnapShotNew.Text
            Add2HT(oFrmKNARMSSnapShotNew, sender)
            oFrmKNARMSSnapShotNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_NirPriviNex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_NirPriviNex.Click
        Try
            If oFrmElmeVexPriviNex Is Nothing OrElse oFrmElmeVexPriviNex.IsDisposed Then oFrmElmeVexPriviNex = New frmDevXReport
            oFrmElmeVexPriviNex.MdiParent = Me
            oFrmElmeVexPriviNex.ReportView = eReportViewType.NirPriviNexBrClDetails
            mnuMyReports_NirPriviNex.Enabled = False
            oFrmElmeVexPriviNex.Title = mnuMyReports_NirPriviNex.Text
            Add2HT(oFrmElmeVexPriviNex, sender)
            oFrmElmeVexPriviNex.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_Raldavel_RealTimeRiskReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_Raldavel_RealTimeRiskReport.Click
        Try
            If oFrmVellemexRealTimeRiskReport Is Nothing OrElse oFrmVellemexRealTimeRiskReport.IsDisposed Then oFrmVellemexRealTimeRiskReport = New frmDevXReport
            oFrmVellemexRealTimeRiskReport.MdiParent = Me
            oFrmVellemexRealTimeRiskReport.ReportView = eReportViewType.EMKEYMTMREPORT
            mnuMyReports_Raldavel_RealTimeRiskReport.Enabled = False
            oFrmVellemexRealTimeRiskReport.Title = mnuMyReports_Raldavel_RealTimeRiskReport.Text
            Add2HT(oFrmVellemexRealTimeRiskReport, sender)
            oFrmVellemexRealTimeRiskReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' oFrmSummaryReport is also the window of Margin Reports › Summary Report (another view): one open
    ''' for the other item closes first, which gives that item back.
    ''' </summary>
    Private Sub mnuMyReports_SummaryReportPer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_SummaryReportPer.Click
        Try
            If oFrmSummaryReport IsNot Nothing AndAlso Not oFrmSummaryReport.IsDisposed Then oFrmSummaryReport.Close()
            If oFrmSummaryReport Is Nothing OrElse oFrmSummaryReport.IsDisposed Then oFrmSummaryReport = New frmDevXReport
            oFrmSummaryReport.MdiParent = Me
            oFrmSummaryReport.ReportView = eReportViewType.SummaryReportPer
            mnuMyReports_SummaryReportPer.Enabled = False
            oFrmSummaryReport.Title = mnuMyReports_SummaryReportPer.Text
            Add2HT(oFrmSummaryReport, sender)
            oFrmSummaryReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_dorlalixFinancialObli_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_dorlalixFinancialObli.Click
        Try
            If oFrmFinancialObli Is Nothing OrElse oFrmFinancialObli.IsDisposed Then oFrmFinancialObli = New frmDevXReport
            oFrmFinancialObli.MdiParent = Me
            oFrmFinancialObli.ReportView = eReportViewType.EVNOBEXFinObl
            mnuMyReports_dorlalixFinancialObli.Enabled = False
            oFrmFinancialObli.Title = mnuMyReports_dorlalixFinancialObli.Text
            Add2HT(oFrmFinancialObli, sender)
            oFrmFinancialObli.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMyReports_evnobex_PositionDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMyReports_evnobex_PositionDetails.Click
        Try
            If oFrmEVNOBEXPosnDetails Is Nothing OrElse oFrmEVNOBEXPosnDetails.IsDisposed Then oFrmEVNOBEXPosnDetails = New frmDevXReport
            oFrmEVNOBEXPosnDetails.MdiParent = Me
            oFrmEVNOBEXPosnDetails.ReportView = eReportViewType.BPTPOSNDETAILS
            mnuMyReports_evnobex_PositionDetails.Enabled = False
            oFrmEVNOBEXPosnDetails.Title = mnuMyReports_evnobex_PositionDetails.Text
            Add2HT(oFrmEVNOBEXPosnDetails, sender)
            oFrmEVNOBEXPosnDetails.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
