Imports System.Reflection
Imports UTIL.mdlLog
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' Client Position, AMLA, Pledge, Margin Reports, Market Statistics, More Reports and More Utilities
''' items of the main menu: each opens the report window kept in its mdlRes_ClientCommon field, with
''' its view and the item's caption as title, and keeps the item disabled until the window closes
''' (the window's Disposed handler, or MdiChildRemoved through Add2HT, gives it back). A combined
''' client position window gets its report type instead of a view and asks once shown.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuAMLA_AgeingData_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_AgeingData.Click
        Try
            If ofrmAgeing Is Nothing OrElse ofrmAgeing.IsDisposed Then ofrmAgeing = New frmDevXReport
            ofrmAgeing.MdiParent = Me
            ofrmAgeing.ReportView = eReportViewType.AgeingReport
            mnuAMLA_AgeingData.Enabled = False
            ofrmAgeing.Title = mnuAMLA_AgeingData.Text
            Add2HT(ofrmAgeing, mnuAMLA_AgeingData)
            ofrmAgeing.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuAMLA_AntimoneyLaundering_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_AntimoneyLaundering.Click
        Try
            If ofrmAntimoneyLaundering Is Nothing OrElse ofrmAntimoneyLaundering.IsDisposed Then ofrmAntimoneyLaundering = New frmAntimoneyLaundering
            ofrmAntimoneyLaundering.MdiParent = Me
            ofrmAntimoneyLaundering.ReportView = eReportViewType.AntimoneyLaundering
            mnuAMLA_AntimoneyLaundering.Enabled = False
            ofrmAntimoneyLaundering.Title = mnuAMLA_AntimoneyLaundering.Text
            Add2HT(ofrmAntimoneyLaundering, mnuAMLA_AntimoneyLaundering)
            ofrmAntimoneyLaundering.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuAMLA_DebitClientTrading_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_DebitClientTrading.Click
        Try
            If ofrmDebitClientTrading Is Nothing OrElse ofrmDebitClientTrading.IsDisposed Then ofrmDebitClientTrading = New frmNewDevx2
            ofrmDebitClientTrading.MdiParent = Me
            ofrmDebitClientTrading.ReportView = eReportViewType.DebitClientTrading
            mnuAMLA_DebitClientTrading.Enabled = False
            ofrmDebitClientTrading.Title = mnuAMLA_DebitClientTrading.Text
            Add2HT(ofrmDebitClientTrading, mnuAMLA_DebitClientTrading)
            ofrmDebitClientTrading.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuAMLA_GlobalServ_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_GlobalServ.Click
        Try
            If ofrmGlobalSurveillance Is Nothing OrElse ofrmGlobalSurveillance.IsDisposed Then ofrmGlobalSurveillance = New frmNewDevx2
            ofrmGlobalSurveillance.MdiParent = Me
            ofrmGlobalSurveillance.ReportView = eReportViewType.GlobalSurveillance
            mnuAMLA_GlobalServ.Enabled = False
            ofrmGlobalSurveillance.Title = mnuAMLA_GlobalServ.Text
            Add2HT(ofrmGlobalSurveillance, mnuAMLA_GlobalServ)
            ofrmGlobalSurveillance.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuAMLA_OpenInterestAnalysis_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_OpenInterestAnalysis.Click
        Try
            If ofrmOpenInterestAnalysis Is Nothing OrElse ofrmOpenInterestAnalysis.IsDisposed Then ofrmOpenInterestAnalysis = New frmOpenInterestAnalysis
            ofrmOpenInterestAnalysis.MdiParent = Me
            ofrmOpenInterestAnalysis.ReportView = eReportViewType.OpenInterestAnalysis
            mnuAMLA_OpenInterestAnalysis.Enabled = False
            ofrmOpenInterestAnalysis.Title = mnuAMLA_OpenInterestAnalysis.Text
            Add2HT(ofrmOpenInterestAnalysis, mnuAMLA_OpenInterestAnalysis)
            ofrmOpenInterestAnalysis.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuAMLA_RelianceAnalysis_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_RelianceAnalysis.Click
        Try
            If oFrmAgeingReport Is Nothing OrElse oFrmAgeingReport.IsDisposed Then oFrmAgeingReport = New frmdevx2
            oFrmAgeingReport.MdiParent = Me
            oFrmAgeingReport.ReportView = eReportViewType.RelianceAnalysis
            mnuAMLA_RelianceAnalysis.Enabled = False
            oFrmAgeingReport.Title = mnuAMLA_RelianceAnalysis.Text
            Add2HT(oFrmAgeingReport, mnuAMLA_RelianceAnalysis)
            oFrmAgeingReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuAMLA_ScripConcentAnalysis_Click(sender As System.Object, e As System.EventArgs) Handles mnuAMLA_ScripConcentAnalysis.Click
        Try
            If ofrmScripConcentAnalysis Is Nothing OrElse ofrmScripConcentAnalysis.IsDisposed Then ofrmScripConcentAnalysis = New frmAnalysisNew
            ofrmScripConcentAnalysis.MdiParent = Me
            ofrmScripConcentAnalysis.ReportView = eReportViewType.ScripConcentAnalysis
            mnuAMLA_ScripConcentAnalysis.Enabled = False
            ofrmScripConcentAnalysis.Title = mnuAMLA_ScripConcentAnalysis.Text
            Add2HT(ofrmScripConcentAnalysis, mnuAMLA_ScripConcentAnalysis)
            ofrmScripConcentAnalysis.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllCash_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllCash.Click
        Try
            If oFrmAllCash Is Nothing OrElse oFrmAllCash.IsDisposed Then oFrmAllCash = New frmClientRealTime
            oFrmAllCash.MdiParent = Me
            oFrmAllCash.ReportView = eReportViewType.AllCash
            mnuCLPosition_AllClients_AllCash.Enabled = False
            oFrmAllCash.Title = mnuCLPosition_AllClients_AllCash.Text
            oFrmAllCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllCashII_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllCashII.Click
        Try
            If oFrmAllCashII Is Nothing OrElse oFrmAllCashII.IsDisposed Then oFrmAllCashII = New frmClientRealTime
            oFrmAllCashII.MdiParent = Me
            oFrmAllCashII.ReportView = eReportViewType.AllBseCash
            mnuCLPosition_AllClients_AllCashII.Enabled = False
            oFrmAllCashII.Title = mnuCLPosition_AllClients_AllCashII.Text
            oFrmAllCashII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllFNO.Click
        Try
            If oFrmAllFno Is Nothing OrElse oFrmAllFno.IsDisposed Then oFrmAllFno = New frmClientRealTime
            oFrmAllFno.MdiParent = Me
            oFrmAllFno.ReportView = eReportViewType.AllFno
            mnuCLPosition_AllClients_AllFNO.Enabled = False
            oFrmAllFno.Title = mnuCLPosition_AllClients_AllFNO.Text
            oFrmAllFno.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllFNOQty_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllFNOQty.Click
        Try
            If oFrmAllFNOQty Is Nothing OrElse oFrmAllFNOQty.IsDisposed Then oFrmAllFNOQty = New frmDevXReport
            oFrmAllFNOQty.MdiParent = Me
            oFrmAllFNOQty.ReportView = eReportViewType.AllFnoQty
            mnuCLPosition_AllClients_AllFNOQty.Enabled = False
            oFrmAllFNOQty.Title = mnuCLPosition_AllClients_AllFNOQty.Text
            oFrmAllFNOQty.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllIntaMCXSXFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllIntaMCXSXFNO.Click
        Try
            If oFrmAllIntraMCXSXFNO Is Nothing OrElse oFrmAllIntraMCXSXFNO.IsDisposed Then oFrmAllIntraMCXSXFNO = New frmClientRealTime
            oFrmAllIntraMCXSXFNO.MdiParent = Me
            oFrmAllIntraMCXSXFNO.ReportView = eReportViewType.AllIntraMCXSXFNO
            mnuCLPosition_AllClients_AllIntaMCXSXFNO.Enabled = False
            oFrmAllIntraMCXSXFNO.Title = mnuCLPosition_AllClients_AllIntaMCXSXFNO.Text
            Add2HT(oFrmAllIntraMCXSXFNO, mnuCLPosition_AllClients_AllIntaMCXSXFNO)
            oFrmAllIntraMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllIntra_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllIntra.Click
        Try
            If oFrmAllIntra Is Nothing OrElse oFrmAllIntra.IsDisposed Then oFrmAllIntra = New frmClientRealTime
            oFrmAllIntra.MdiParent = Me
            oFrmAllIntra.ReportView = eReportViewType.AllIntra
            mnuCLPosition_AllClients_AllIntra.Enabled = False
            oFrmAllIntra.Title = mnuCLPosition_AllClients_AllIntra.Text
            oFrmAllIntra.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllIntraBse_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllIntraBse.Click
        Try
            If oFrmAllIntraBse Is Nothing OrElse oFrmAllIntraBse.IsDisposed Then oFrmAllIntraBse = New frmClientRealTime
            oFrmAllIntraBse.MdiParent = Me
            oFrmAllIntraBse.ReportView = eReportViewType.AllIntraBse
            mnuCLPosition_AllClients_AllIntraBse.Enabled = False
            oFrmAllIntraBse.Title = mnuCLPosition_AllClients_AllIntraBse.Text
            oFrmAllIntraBse.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllIntraCash_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllIntraCash.Click
        Try
            If oFrmAllIntraCash Is Nothing OrElse oFrmAllIntraCash.IsDisposed Then oFrmAllIntraCash = New frmClientRealTime
            oFrmAllIntraCash.MdiParent = Me
            oFrmAllIntraCash.ReportView = eReportViewType.AllIntraCash
            mnuCLPosition_AllClients_AllIntraCash.Enabled = False
            oFrmAllIntraCash.Title = mnuCLPosition_AllClients_AllIntraCash.Text
            oFrmAllIntraCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllIntraFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllIntraFNO.Click
        Try
            If oFrmAllIntraFNO Is Nothing OrElse oFrmAllIntraFNO.IsDisposed Then oFrmAllIntraFNO = New frmClientRealTime
            oFrmAllIntraFNO.MdiParent = Me
            oFrmAllIntraFNO.ReportView = eReportViewType.AllIntraFNO
            mnuCLPosition_AllClients_AllIntraFNO.Enabled = False
            oFrmAllIntraFNO.Title = mnuCLPosition_AllClients_AllIntraFNO.Text
            oFrmAllIntraFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllIntraNse_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllIntraNse.Click
        Try
            If oFrmAllIntraNse Is Nothing OrElse oFrmAllIntraNse.IsDisposed Then oFrmAllIntraNse = New frmClientRealTime
            oFrmAllIntraNse.MdiParent = Me
            oFrmAllIntraNse.ReportView = eReportViewType.AllIntraNse
            mnuCLPosition_AllClients_AllIntraNse.Enabled = False
            oFrmAllIntraNse.Title = mnuCLPosition_AllClients_AllIntraNse.Text
            oFrmAllIntraNse.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllMCXSXFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllMCXSXFNO.Click
        Try
            If oFrmAllMCXSXFno Is Nothing OrElse oFrmAllMCXSXFno.IsDisposed Then oFrmAllMCXSXFno = New frmClientRealTime
            oFrmAllMCXSXFno.MdiParent = Me
            oFrmAllMCXSXFno.ReportView = eReportViewType.AllMCXSXFno
            mnuCLPosition_AllClients_AllMCXSXFNO.Enabled = False
            oFrmAllMCXSXFno.Title = mnuCLPosition_AllClients_AllMCXSXFNO.Text
            Add2HT(oFrmAllMCXSXFno, mnuCLPosition_AllClients_AllMCXSXFNO)
            oFrmAllMCXSXFno.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllMCXSXFNOQty_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllMCXSXFNOQty.Click
        Try
            If oFrmAllMCXSXFNOQty Is Nothing OrElse oFrmAllMCXSXFNOQty.IsDisposed Then oFrmAllMCXSXFNOQty = New frmClientRealTime
            oFrmAllMCXSXFNOQty.MdiParent = Me
            oFrmAllMCXSXFNOQty.ReportView = eReportViewType.AllMCXSXFnoQty
            mnuCLPosition_AllClients_AllMCXSXFNOQty.Enabled = False
            oFrmAllMCXSXFNOQty.Title = mnuCLPosition_AllClients_AllMCXSXFNOQty.Text
            Add2HT(oFrmAllMCXSXFNOQty, mnuCLPosition_AllClients_AllMCXSXFNOQty)
            oFrmAllMCXSXFNOQty.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllPosn_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllPosn.Click
        Try
            If oFrmAllPosn Is Nothing OrElse oFrmAllPosn.IsDisposed Then oFrmAllPosn = New frmClientRealTime
            oFrmAllPosn.MdiParent = Me
            oFrmAllPosn.ReportView = eReportViewType.AllPosn
            mnuCLPosition_AllClients_AllPosn.Enabled = False
            oFrmAllPosn.Title = mnuCLPosition_AllClients_AllPosn.Text
            oFrmAllPosn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_AllPosnNew_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_AllPosnNew.Click
        Try
            If ofrmAllPosnNew Is Nothing OrElse ofrmAllPosnNew.IsDisposed Then ofrmAllPosnNew = New frmDevXReport
            ofrmAllPosnNew.MdiParent = Me
            ofrmAllPosnNew.ReportView = eReportViewType.AllPosnNew
            mnuCLPosition_AllClients_AllPosnNew.Enabled = False
            ofrmAllPosnNew.Title = mnuCLPosition_AllClients_AllPosnNew.Text
            Add2HT(ofrmAllPosnNew, mnuCLPosition_AllClients_AllPosnNew)
            ofrmAllPosnNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_MappedClients_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_MappedClients.Click
        Try
            If ofrmMappedClients Is Nothing OrElse ofrmMappedClients.IsDisposed Then ofrmMappedClients = New frmDevXReport
            ofrmMappedClients.MdiParent = Me
            ofrmMappedClients.ReportView = eReportViewType.MappedClients
            mnuCLPosition_AllClients_MappedClients.Enabled = False
            ofrmMappedClients.Title = mnuCLPosition_AllClients_MappedClients.Text
            Add2HT(ofrmMappedClients, mnuCLPosition_AllClients_MappedClients)
            ofrmMappedClients.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_AllClients_allposnbodall_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_AllClients_allposnbodall.Click
        Try
            If ofrmAllPosnNew1 Is Nothing OrElse ofrmAllPosnNew1.IsDisposed Then ofrmAllPosnNew1 = New frmDevXReport
            ofrmAllPosnNew1.MdiParent = Me
            ofrmAllPosnNew1.ReportView = eReportViewType.AllPosnNew1
            mnuCLPosition_AllClients_allposnbodall.Enabled = False
            ofrmAllPosnNew1.Title = mnuCLPosition_AllClients_allposnbodall.Text
            Add2HT(ofrmAllPosnNew1, mnuCLPosition_AllClients_allposnbodall)
            ofrmAllPosnNew1.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReport6_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReport6.Click
        Try
            If oFrmArbitrageReportVI Is Nothing OrElse oFrmArbitrageReportVI.IsDisposed Then oFrmArbitrageReportVI = New frmDevXReport
            oFrmArbitrageReportVI.MdiParent = Me
            oFrmArbitrageReportVI.ReportView = eReportViewType.ArbitrageReportVI
            mnuCLPosition_ArbitrageReports_ArbitrageReport6.Enabled = False
            oFrmArbitrageReportVI.Title = mnuCLPosition_ArbitrageReports_ArbitrageReport6.Text
            Add2HT(oFrmArbitrageReportVI, mnuCLPosition_ArbitrageReports_ArbitrageReport6)
            oFrmArbitrageReportVI.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReport7_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReport7.Click
        Try
            If oFrmArbitrageReportVII Is Nothing OrElse oFrmArbitrageReportVII.IsDisposed Then oFrmArbitrageReportVII = New frmDevXReport
            oFrmArbitrageReportVII.MdiParent = Me
            oFrmArbitrageReportVII.ReportView = eReportViewType.ArbitrageReportVII
            mnuCLPosition_ArbitrageReports_ArbitrageReport7.Enabled = False
            oFrmArbitrageReportVII.Title = mnuCLPosition_ArbitrageReports_ArbitrageReport7.Text
            Add2HT(oFrmArbitrageReportVII, mnuCLPosition_ArbitrageReports_ArbitrageReport7)
            oFrmArbitrageReportVII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise.Click
        Try
            If oFrmArbitrageReportISectorWise Is Nothing OrElse oFrmArbitrageReportISectorWise.IsDisposed Then oFrmArbitrageReportISectorWise = New frmCombinedClPosition
            oFrmArbitrageReportISectorWise.MdiParent = Me
            oFrmArbitrageReportISectorWise.ReportType = eReportType.ArbitrageReportISectorWise
            mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise.Enabled = False
            oFrmArbitrageReportISectorWise.Title = mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise.Text
            Add2HT(oFrmArbitrageReportISectorWise, mnuCLPosition_ArbitrageReports_ArbitrageReportISectorWise)
            oFrmArbitrageReportISectorWise.Show()
            oFrmArbitrageReportISectorWise.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII.Click
        Try
            If ofrmGroupWiseArbitrageReport Is Nothing OrElse ofrmGroupWiseArbitrageReport.IsDisposed Then ofrmGroupWiseArbitrageReport = New frmCombinedClPosition
            ofrmGroupWiseArbitrageReport.MdiParent = Me
            ofrmGroupWiseArbitrageReport.ReportType = eReportType.GroupWiseArbitrageReportIII
            mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII.Enabled = False
            ofrmGroupWiseArbitrageReport.Title = mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII.Text
            Add2HT(ofrmGroupWiseArbitrageReport, mnuCLPosition_ArbitrageReports_GroupWiseArbitrageReportIII)
            ofrmGroupWiseArbitrageReport.Show()
            ofrmGroupWiseArbitrageReport.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport.Click
        Try
            If oFrmTotalSecuritiesNewreport Is Nothing OrElse oFrmTotalSecuritiesNewreport.IsDisposed Then oFrmTotalSecuritiesNewreport = New frmDevXReport
            oFrmTotalSecuritiesNewreport.MdiParent = Me
            oFrmTotalSecuritiesNewreport.ReportView = eReportViewType.TotalSecuritiesNewreport
            mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport.Enabled = False
            oFrmTotalSecuritiesNewreport.Title = mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport.Text
            Add2HT(oFrmTotalSecuritiesNewreport, mnuCLPosition_ArbitrageReports_TotalSecuritiesNewreport)
            oFrmTotalSecuritiesNewreport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_BODTM_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_BODTM.Click
        Try
            If ofrmCLPosnBODTM Is Nothing OrElse ofrmCLPosnBODTM.IsDisposed Then ofrmCLPosnBODTM = New frmDevXReport
            ofrmCLPosnBODTM.MdiParent = Me
            ofrmCLPosnBODTM.ReportView = eReportViewType.CmpCLPosnBODTMNEW
            mnuCLPosition_BODTM.Enabled = False
            ofrmCLPosnBODTM.Title = mnuCLPosition_BODTM.Text
            Add2HT(ofrmCLPosnBODTM, mnuCLPosition_BODTM)
            ofrmCLPosnBODTM.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_CashCollateralDetail_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_CashCollateralDetail.Click
        Try
            If ofrmCashCollateralDetail Is Nothing OrElse ofrmCashCollateralDetail.IsDisposed Then ofrmCashCollateralDetail = New frmDevXReport
            ofrmCashCollateralDetail.MdiParent = Me
            ofrmCashCollateralDetail.ReportView = eReportViewType.CashCollateralDetail
            mnuCLPosition_CashCollateralDetail.Enabled = False
            ofrmCashCollateralDetail.Title = mnuCLPosition_CashCollateralDetail.Text
            Add2HT(ofrmCashCollateralDetail, mnuCLPosition_CashCollateralDetail)
            ofrmCashCollateralDetail.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_CashHoldingDetail_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_CashHoldingDetail.Click
        Try
            If ofrmCashHoldingDetail Is Nothing OrElse ofrmCashHoldingDetail.IsDisposed Then ofrmCashHoldingDetail = New frmDevXReport
            ofrmCashHoldingDetail.MdiParent = Me
            ofrmCashHoldingDetail.ReportView = eReportViewType.CashHoldingDetail
            mnuCLPosition_CashHoldingDetail.Enabled = False
            ofrmCashHoldingDetail.Title = mnuCLPosition_CashHoldingDetail.Text
            Add2HT(ofrmCashHoldingDetail, mnuCLPosition_CashHoldingDetail)
            ofrmCashHoldingDetail.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ClientPosition_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ClientPosition.Click
        Try
            If oFrmClientPosition Is Nothing OrElse oFrmClientPosition.IsDisposed Then oFrmClientPosition = New frmDevXReport
            oFrmClientPosition.MdiParent = Me
            oFrmClientPosition.ReportView = eReportViewType.ClientPosition
            mnuCLPosition_ClientPosition.Enabled = False
            oFrmClientPosition.Title = mnuCLPosition_ClientPosition.Text
            Add2HT(oFrmClientPosition, mnuCLPosition_ClientPosition)
            oFrmClientPosition.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ClientPositionSLBM_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ClientPositionSLBM.Click
        Try
            If ofrmClientpositionSLBM Is Nothing OrElse ofrmClientpositionSLBM.IsDisposed Then ofrmClientpositionSLBM = New frmDevXReport
            ofrmClientpositionSLBM.MdiParent = Me
            ofrmClientpositionSLBM.ReportView = eReportViewType.ClientPositionSLBM
            mnuCLPosition_ClientPositionSLBM.Enabled = False
            ofrmClientpositionSLBM.Title = mnuCLPosition_ClientPositionSLBM.Text
            Add2HT(ofrmClientpositionSLBM, mnuCLPosition_ClientPositionSLBM)
            ofrmClientpositionSLBM.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_CombinedBOD_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_CombinedBOD.Click
        Try
            If ofrmCombinedClientPosition Is Nothing OrElse ofrmCombinedClientPosition.IsDisposed Then ofrmCombinedClientPosition = New frmRMSReports(eReportViewType.CombinedClientPosition)
            ofrmCombinedClientPosition.MdiParent = Me
            mnuCLPosition_CombinedBOD.Enabled = False
            ofrmCombinedClientPosition.Title = mnuCLPosition_CombinedBOD.Text
            Add2HT(ofrmCombinedClientPosition, mnuCLPosition_CombinedBOD)
            ofrmCombinedClientPosition.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport.Click
        Try
            If oFrmDealerWiseNetPosnReport Is Nothing OrElse oFrmDealerWiseNetPosnReport.IsDisposed Then oFrmDealerWiseNetPosnReport = New frmClientRealTime
            oFrmDealerWiseNetPosnReport.MdiParent = Me
            oFrmDealerWiseNetPosnReport.ReportView = eReportViewType.DealerWiseNetPosnReport
            mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport.Enabled = False
            oFrmDealerWiseNetPosnReport.Title = mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport.Text
            Add2HT(oFrmDealerWiseNetPosnReport, mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport)
            oFrmDealerWiseNetPosnReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_FamilyReports_NBFCAllPosnNew_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_FamilyReports_NBFCAllPosnNew.Click
        Try
            If ofrmNBFCAllPosn Is Nothing OrElse ofrmNBFCAllPosn.IsDisposed Then ofrmNBFCAllPosn = New frmDevXReport
            ofrmNBFCAllPosn.MdiParent = Me
            ofrmNBFCAllPosn.ReportView = eReportViewType.NBFCAllPosn
            mnuCLPosition_FamilyReports_NBFCAllPosnNew.Enabled = False
            ofrmNBFCAllPosn.Title = mnuCLPosition_FamilyReports_NBFCAllPosnNew.Text
            Add2HT(ofrmNBFCAllPosn, mnuCLPosition_FamilyReports_NBFCAllPosnNew)
            ofrmNBFCAllPosn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_IntMCXSXFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_IntMCXSXFNO.Click
        Try
            If ofrmClientpositionIntraMCXSXFNO Is Nothing OrElse ofrmClientpositionIntraMCXSXFNO.IsDisposed Then ofrmClientpositionIntraMCXSXFNO = New frmClientRealTime
            ofrmClientpositionIntraMCXSXFNO.MdiParent = Me
            ofrmClientpositionIntraMCXSXFNO.ReportView = eReportViewType.ClientPositionIntraMCXSXFNO
            mnuCLPosition_IntMCXSXFNO.Enabled = False
            ofrmClientpositionIntraMCXSXFNO.Title = mnuCLPosition_IntMCXSXFNO.Text
            Add2HT(ofrmClientpositionIntraMCXSXFNO, mnuCLPosition_IntMCXSXFNO)
            ofrmClientpositionIntraMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_MCXSXFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_MCXSXFNO.Click
        Try
            If ofrmClientpositionMCXSXFNO Is Nothing OrElse ofrmClientpositionMCXSXFNO.IsDisposed Then ofrmClientpositionMCXSXFNO = New frmClientRealTime
            ofrmClientpositionMCXSXFNO.MdiParent = Me
            ofrmClientpositionMCXSXFNO.ReportView = eReportViewType.ClientPositionMCXSXFNO
            mnuCLPosition_MCXSXFNO.Enabled = False
            ofrmClientpositionMCXSXFNO.Title = mnuCLPosition_MCXSXFNO.Text
            Add2HT(ofrmClientpositionMCXSXFNO, mnuCLPosition_MCXSXFNO)
            ofrmClientpositionMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_RMDashBoard_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_RMDashBoard.Click
        Try
            If ofrmRMDashBoard Is Nothing OrElse ofrmRMDashBoard.IsDisposed Then ofrmRMDashBoard = New frmRMDashBoard
            ofrmRMDashBoard.MdiParent = Me
            mnuCLPosition_RMDashBoard.Enabled = False
            ofrmRMDashBoard.Text = mnuCLPosition_RMDashBoard.Text
            Add2HT(ofrmRMDashBoard, mnuCLPosition_RMDashBoard)
            ofrmRMDashBoard.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_RiskObservation_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_RiskObservation.Click
        Try
            If ofrmRiskObservation Is Nothing OrElse ofrmRiskObservation.IsDisposed Then ofrmRiskObservation = New frmDevXReport
            ofrmRiskObservation.MdiParent = Me
            ofrmRiskObservation.ReportView = eReportViewType.RiskObservation
            mnuCLPosition_RiskObservation.Enabled = False
            ofrmRiskObservation.Title = mnuCLPosition_RiskObservation.Text
            Add2HT(ofrmRiskObservation, mnuCLPosition_RiskObservation)
            ofrmRiskObservation.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ScripDashboard_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ScripDashboard.Click
        Try
            If ofrmScripDashboard Is Nothing OrElse ofrmScripDashboard.IsDisposed Then ofrmScripDashboard = New frmScripDashboard
            ofrmScripDashboard.MdiParent = Me
            ofrmScripDashboard.ReportView = eReportViewType.ScripDashboard
            mnuCLPosition_ScripDashboard.Enabled = False
            ofrmScripDashboard.Title = mnuCLPosition_ScripDashboard.Text
            Add2HT(ofrmScripDashboard, mnuCLPosition_ScripDashboard)
            ofrmScripDashboard.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ScripwiseClientPosition_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ScripwiseClientPosition.Click
        Try
            If oFrmScripwiseClientPosition Is Nothing OrElse oFrmScripwiseClientPosition.IsDisposed Then oFrmScripwiseClientPosition = New frmDevXReport
            oFrmScripwiseClientPosition.MdiParent = Me
            oFrmScripwiseClientPosition.ReportView = eReportViewType.ScripwiseClientPosition
            mnuCLPosition_ScripwiseClientPosition.Enabled = False
            oFrmScripwiseClientPosition.Title = mnuCLPosition_ScripwiseClientPosition.Text
            Add2HT(oFrmScripwiseClientPosition, mnuCLPosition_ScripwiseClientPosition)
            oFrmScripwiseClientPosition.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ShortageReports_NakedShortMCXSXFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ShortageReports_NakedShortMCXSXFNO.Click
        Try
            If oFrmNakedShortMCXSXFNO Is Nothing OrElse oFrmNakedShortMCXSXFNO.IsDisposed Then oFrmNakedShortMCXSXFNO = New frmRMSReports(eReportViewType.NakedShortMCXSXFNO)
            oFrmNakedShortMCXSXFNO.MdiParent = Me
            mnuCLPosition_ShortageReports_NakedShortMCXSXFNO.Enabled = False
            oFrmNakedShortMCXSXFNO.Title = mnuCLPosition_ShortageReports_NakedShortMCXSXFNO.Text
            Add2HT(oFrmNakedShortMCXSXFNO, mnuCLPosition_ShortageReports_NakedShortMCXSXFNO)
            oFrmNakedShortMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_ShortageReports_Ven_NakedSell_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_ShortageReports_Ven_NakedSell.Click
        Try
            If oFrmVenNakedSell Is Nothing OrElse oFrmVenNakedSell.IsDisposed Then oFrmVenNakedSell = New frmClientRealTime
            oFrmVenNakedSell.MdiParent = Me
            oFrmVenNakedSell.ReportView = eReportViewType.VenNakedSell
            mnuCLPosition_ShortageReports_Ven_NakedSell.Enabled = False
            oFrmVenNakedSell.Title = mnuCLPosition_ShortageReports_Ven_NakedSell.Text
            Add2HT(oFrmVenNakedSell, mnuCLPosition_ShortageReports_Ven_NakedSell)
            oFrmVenNakedSell.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_Syn_MgnMonitorClient_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_Syn_MgnMonitorClient.Click
        Try
            If ofrmMgnMonitorClient Is Nothing OrElse ofrmMgnMonitorClient.IsDisposed Then ofrmMgnMonitorClient = New frmDevXReport
            ofrmMgnMonitorClient.MdiParent = Me
            ofrmMgnMonitorClient.ReportView = eReportViewType.MgnMonitorClient
            mnuCLPosition_Syn_MgnMonitorClient.Enabled = False
            ofrmMgnMonitorClient.Title = mnuCLPosition_Syn_MgnMonitorClient.Text
            Add2HT(ofrmMgnMonitorClient, mnuCLPosition_Syn_MgnMonitorClient)
            ofrmMgnMonitorClient.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_VenClientPosn_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_VenClientPosn.Click
        Try
            If ofrmVenClientPosn Is Nothing OrElse ofrmVenClientPosn.IsDisposed Then ofrmVenClientPosn = New frmDevXReport
            ofrmVenClientPosn.MdiParent = Me
            ofrmVenClientPosn.ReportView = eReportViewType.VenClientPosition
            mnuCLPosition_VenClientPosn.Enabled = False
            ofrmVenClientPosn.Title = mnuCLPosition_VenClientPosn.Text
            Add2HT(ofrmVenClientPosn, mnuCLPosition_VenClientPosn)
            ofrmVenClientPosn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_WithBODAllSegments_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_WithBODAllSegments.Click
        Try
            If ofrmClientpositionWithBODAllSegments Is Nothing OrElse ofrmClientpositionWithBODAllSegments.IsDisposed Then ofrmClientpositionWithBODAllSegments = New frmDevXReport
            ofrmClientpositionWithBODAllSegments.MdiParent = Me
            ofrmClientpositionWithBODAllSegments.ReportView = eReportViewType.ClientPositionWithBODAllSegments
            mnuCLPosition_WithBODAllSegments.Enabled = False
            ofrmClientpositionWithBODAllSegments.Title = mnuCLPosition_WithBODAllSegments.Text
            Add2HT(ofrmClientpositionWithBODAllSegments, mnuCLPosition_WithBODAllSegments)
            ofrmClientpositionWithBODAllSegments.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCLPosition_riskanalysis_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_riskanalysis.Click
        Try
            If ofrmRiskAnalysis Is Nothing OrElse ofrmRiskAnalysis.IsDisposed Then ofrmRiskAnalysis = New frmLiveMargin
            ofrmRiskAnalysis.MdiParent = Me
            ofrmRiskAnalysis.ReportView = eReportViewType.RiskAnalysis
            mnuCLPosition_riskanalysis.Enabled = False
            ofrmRiskAnalysis.Title = mnuCLPosition_riskanalysis.Text
            Add2HT(ofrmRiskAnalysis, mnuCLPosition_riskanalysis)
            ofrmRiskAnalysis.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuPledge1_Click(sender As System.Object, e As System.EventArgs) Handles mnuPledge1.Click
        Try
            If g_ofrmPledge1 Is Nothing OrElse g_ofrmPledge1.IsDisposed Then g_ofrmPledge1 = New frmdevx2
            g_ofrmPledge1.MdiParent = Me
            g_ofrmPledge1.ReportView = eReportViewType.Pledge1
            mnuPledge1.Enabled = False
            g_ofrmPledge1.Title = mnuPledge1.Text
            Add2HT(g_ofrmPledge1, mnuPledge1)
            g_ofrmPledge1.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuPledge2_Click(sender As System.Object, e As System.EventArgs) Handles mnuPledge2.Click
        Try
            If g_ofrmPledge2 Is Nothing OrElse g_ofrmPledge2.IsDisposed Then g_ofrmPledge2 = New frmdevx2
            g_ofrmPledge2.MdiParent = Me
            mnuPledge2.Enabled = False
            g_ofrmPledge2.Title = mnuPledge2.Text
            Add2HT(g_ofrmPledge2, mnuPledge2)
            g_ofrmPledge2.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_BSEFNOLatestSpan_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_BSEFNOLatestSpan.Click
        Try
            If oFrmBSEFNOLatestSPAN Is Nothing OrElse oFrmBSEFNOLatestSPAN.IsDisposed Then oFrmBSEFNOLatestSPAN = New frmClientRealTime
            oFrmBSEFNOLatestSPAN.MdiParent = Me
            oFrmBSEFNOLatestSPAN.ReportView = eReportViewType.BSEFNOLatestSPAN
            mnuMarginReports_BSEFNOLatestSpan.Enabled = False
            oFrmBSEFNOLatestSPAN.Title = mnuMarginReports_BSEFNOLatestSpan.Text
            Add2HT(oFrmBSEFNOLatestSPAN, mnuMarginReports_BSEFNOLatestSpan)
            oFrmBSEFNOLatestSPAN.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_ClientMargin_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_ClientMargin.Click
        Try
            If oFrmClientMargin Is Nothing OrElse oFrmClientMargin.IsDisposed Then oFrmClientMargin = New frmDevXReport
            oFrmClientMargin.MdiParent = Me
            oFrmClientMargin.ReportView = eReportViewType.ClientMargin
            mnuMarginReports_ClientMargin.Enabled = False
            oFrmClientMargin.Title = mnuMarginReports_ClientMargin.Text
            oFrmClientMargin.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_ClientWiseScripMargin_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_ClientWiseScripMargin.Click
        Try
            If oFrmClientWiseScripMargin Is Nothing OrElse oFrmClientWiseScripMargin.IsDisposed Then oFrmClientWiseScripMargin = New frmClientRealTime
            oFrmClientWiseScripMargin.MdiParent = Me
            oFrmClientWiseScripMargin.ReportView = eReportViewType.ClientWiseScripMargin
            mnuMarginReports_ClientWiseScripMargin.Enabled = False
            oFrmClientWiseScripMargin.Title = mnuMarginReports_ClientWiseScripMargin.Text
            Add2HT(oFrmClientWiseScripMargin, mnuMarginReports_ClientWiseScripMargin)
            oFrmClientWiseScripMargin.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_CombMgnMonitor_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_CombMgnMonitor.Click
        Try
            If oFrmCombMgnMonitor Is Nothing OrElse oFrmCombMgnMonitor.IsDisposed Then oFrmCombMgnMonitor = New frmDevXReport
            oFrmCombMgnMonitor.MdiParent = Me
            oFrmCombMgnMonitor.ReportView = eReportViewType.CombMgnMonitor
            mnuMarginReports_CombMgnMonitor.Enabled = False
            oFrmCombMgnMonitor.Title = mnuMarginReports_CombMgnMonitor.Text
            Add2HT(oFrmCombMgnMonitor, mnuMarginReports_CombMgnMonitor)
            oFrmCombMgnMonitor.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_CombineMargin2_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_CombineMargin2.Click
        Try
            If ofrmCombineMargin2 Is Nothing OrElse ofrmCombineMargin2.IsDisposed Then ofrmCombineMargin2 = New frmDevXReport
            ofrmCombineMargin2.MdiParent = Me
            ofrmCombineMargin2.ReportView = eReportViewType.CombineMargin2
            mnuMarginReports_CombineMargin2.Enabled = False
            ofrmCombineMargin2.Title = mnuMarginReports_CombineMargin2.Text
            Add2HT(ofrmCombineMargin2, mnuMarginReports_CombineMargin2)
            ofrmCombineMargin2.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_CombineMarginReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_CombineMarginReport.Click
        Try
            If oFrmCombineMarginReport Is Nothing OrElse oFrmCombineMarginReport.IsDisposed Then oFrmCombineMarginReport = New frmDevXReport
            oFrmCombineMarginReport.MdiParent = Me
            oFrmCombineMarginReport.ReportView = eReportViewType.CombineMarginReport
            mnuMarginReports_CombineMarginReport.Enabled = False
            oFrmCombineMarginReport.Title = mnuMarginReports_CombineMarginReport.Text
            Add2HT(oFrmCombineMarginReport, mnuMarginReports_CombineMarginReport)
            oFrmCombineMarginReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_FnoBseM2MSummaryIII_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_FnoBseM2MSummaryIII.Click
        Try
            If oFrmFNOBSEM2MSummaryIII Is Nothing OrElse oFrmFNOBSEM2MSummaryIII.IsDisposed Then oFrmFNOBSEM2MSummaryIII = New frmClientRealTime
            oFrmFNOBSEM2MSummaryIII.MdiParent = Me
            oFrmFNOBSEM2MSummaryIII.ReportView = eReportViewType.FNOBSEM2MSummaryIII
            mnuMarginReports_FnoBseM2MSummaryIII.Enabled = False
            oFrmFNOBSEM2MSummaryIII.Title = mnuMarginReports_FnoBseM2MSummaryIII.Text
            Add2HT(oFrmFNOBSEM2MSummaryIII, mnuMarginReports_FnoBseM2MSummaryIII)
            oFrmFNOBSEM2MSummaryIII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_M2MBSEFNOSummaryV_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_M2MBSEFNOSummaryV.Click
        Try
            If oFrmM2MBSEFnoSummaryV Is Nothing OrElse oFrmM2MBSEFnoSummaryV.IsDisposed Then oFrmM2MBSEFnoSummaryV = New frmCombinedClPosition
            oFrmM2MBSEFnoSummaryV.MdiParent = Me
            oFrmM2MBSEFnoSummaryV.ReportType = eReportType.FNOM2MBSEFnoSummaryV
            mnuMarginReports_M2MBSEFNOSummaryV.Enabled = False
            oFrmM2MBSEFnoSummaryV.Title = mnuMarginReports_M2MBSEFNOSummaryV.Text
            Add2HT(oFrmM2MBSEFnoSummaryV, mnuMarginReports_M2MBSEFNOSummaryV)
            oFrmM2MBSEFnoSummaryV.Show()
            oFrmM2MBSEFnoSummaryV.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MCXSXFNOLatestSpan_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MCXSXFNOLatestSpan.Click
        Try
            If oFrmMCXSXFNOLatestSPAN Is Nothing OrElse oFrmMCXSXFNOLatestSPAN.IsDisposed Then oFrmMCXSXFNOLatestSPAN = New frmClientRealTime
            oFrmMCXSXFNOLatestSPAN.MdiParent = Me
            oFrmMCXSXFNOLatestSPAN.ReportView = eReportViewType.MCXSXFNOLatestSPAN
            mnuMarginReports_MCXSXFNOLatestSpan.Enabled = False
            oFrmMCXSXFNOLatestSPAN.Title = mnuMarginReports_MCXSXFNOLatestSpan.Text
            Add2HT(oFrmMCXSXFNOLatestSPAN, mnuMarginReports_MCXSXFNOLatestSpan)
            oFrmMCXSXFNOLatestSPAN.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MCXSXFNOM2MSummaryV_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MCXSXFNOM2MSummaryV.Click
        Try
            If oFrmMCXSXM2MFnoSummaryV Is Nothing OrElse oFrmMCXSXM2MFnoSummaryV.IsDisposed Then oFrmMCXSXM2MFnoSummaryV = New frmCombinedClPosition
            oFrmMCXSXM2MFnoSummaryV.MdiParent = Me
            oFrmMCXSXM2MFnoSummaryV.ReportType = eReportType.MCXSXFnoM2MSummVSDet
            mnuMarginReports_MCXSXFNOM2MSummaryV.Enabled = False
            oFrmMCXSXM2MFnoSummaryV.Title = mnuMarginReports_MCXSXFNOM2MSummaryV.Text
            Add2HT(oFrmMCXSXM2MFnoSummaryV, mnuMarginReports_MCXSXFNOM2MSummaryV)
            oFrmMCXSXM2MFnoSummaryV.Show()
            oFrmMCXSXM2MFnoSummaryV.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MCXSXFNOScripWiseClMgn_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MCXSXFNOScripWiseClMgn.Click
        Try
            If oFrmMCXSXFNOScripClMgn Is Nothing OrElse oFrmMCXSXFNOScripClMgn.IsDisposed Then oFrmMCXSXFNOScripClMgn = New frmClientRealTime
            oFrmMCXSXFNOScripClMgn.MdiParent = Me
            oFrmMCXSXFNOScripClMgn.ReportView = eReportViewType.MCXSXFNOScripClientWiseMgn
            mnuMarginReports_MCXSXFNOScripWiseClMgn.Enabled = False
            oFrmMCXSXFNOScripClMgn.Title = mnuMarginReports_MCXSXFNOScripWiseClMgn.Text
            Add2HT(oFrmMCXSXFNOScripClMgn, mnuMarginReports_MCXSXFNOScripWiseClMgn)
            oFrmMCXSXFNOScripClMgn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MCXSXFNOScripWiseMgn_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MCXSXFNOScripWiseMgn.Click
        Try
            If oFrmMCXSXFNOScripWiseMgn Is Nothing OrElse oFrmMCXSXFNOScripWiseMgn.IsDisposed Then oFrmMCXSXFNOScripWiseMgn = New frmClientRealTime
            oFrmMCXSXFNOScripWiseMgn.MdiParent = Me
            oFrmMCXSXFNOScripWiseMgn.ReportView = eReportViewType.MCXSXFNOScripWiseMgn
            mnuMarginReports_MCXSXFNOScripWiseMgn.Enabled = False
            oFrmMCXSXFNOScripWiseMgn.Title = mnuMarginReports_MCXSXFNOScripWiseMgn.Text
            Add2HT(oFrmMCXSXFNOScripWiseMgn, mnuMarginReports_MCXSXFNOScripWiseMgn)
            oFrmMCXSXFNOScripWiseMgn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MCXSXM2MFNOSummaryIII_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MCXSXM2MFNOSummaryIII.Click
        Try
            If oFrmMCXSXFNOM2MSummaryIII Is Nothing OrElse oFrmMCXSXFNOM2MSummaryIII.IsDisposed Then oFrmMCXSXFNOM2MSummaryIII = New frmDevXReport
            oFrmMCXSXFNOM2MSummaryIII.MdiParent = Me
            oFrmMCXSXFNOM2MSummaryIII.ReportView = eReportViewType.MCXSXFNOM2MSummaryIII
            mnuMarginReports_MCXSXM2MFNOSummaryIII.Enabled = False
            oFrmMCXSXFNOM2MSummaryIII.Title = mnuMarginReports_MCXSXM2MFNOSummaryIII.Text
            Add2HT(oFrmMCXSXFNOM2MSummaryIII, mnuMarginReports_MCXSXM2MFNOSummaryIII)
            oFrmMCXSXFNOM2MSummaryIII.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MarginCalc_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MarginCalc.Click
        Try
            If ofrmMarginCalc Is Nothing OrElse ofrmMarginCalc.IsDisposed Then ofrmMarginCalc = New frmMarginCalc
            ofrmMarginCalc.MdiParent = Me
            ofrmMarginCalc.ReportView = eReportViewType.MarginCalc
            mnuMarginReports_MarginCalc.Enabled = False
            ofrmMarginCalc.Title = mnuMarginReports_MarginCalc.Text
            ofrmMarginCalc.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MarginShortFallNew_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MarginShortFallNew.Click
        Try
            If oFrmMarginShortfallNew Is Nothing OrElse oFrmMarginShortfallNew.IsDisposed Then oFrmMarginShortfallNew = New frmDevXReport
            oFrmMarginShortfallNew.MdiParent = Me
            oFrmMarginShortfallNew.ReportView = eReportViewType.MarginShortfallNew
            mnuMarginReports_MarginShortFallNew.Enabled = False
            oFrmMarginShortfallNew.Title = mnuMarginReports_MarginShortFallNew.Text
            Add2HT(oFrmMarginShortfallNew, mnuMarginReports_MarginShortFallNew)
            oFrmMarginShortfallNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MarginShortfall_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MarginShortfall.Click
        Try
            If oFrmMarginShortfall Is Nothing OrElse oFrmMarginShortfall.IsDisposed Then oFrmMarginShortfall = New frmDevXReport
            oFrmMarginShortfall.MdiParent = Me
            oFrmMarginShortfall.ReportView = eReportViewType.MarginShortfall
            mnuMarginReports_MarginShortfall.Enabled = False
            oFrmMarginShortfall.Title = mnuMarginReports_MarginShortfall.Text
            Add2HT(oFrmMarginShortfall, mnuMarginReports_MarginShortfall)
            oFrmMarginShortfall.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_MtmReportSummary_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_MtmReportSummary.Click
        Try
            If ofrmMTMReportSummary Is Nothing OrElse ofrmMTMReportSummary.IsDisposed Then ofrmMTMReportSummary = New frmDevXReport
            ofrmMTMReportSummary.MdiParent = Me
            ofrmMTMReportSummary.ReportView = eReportViewType.MTMReportSummary
            mnuMarginReports_MtmReportSummary.Enabled = False
            ofrmMTMReportSummary.Title = mnuMarginReports_MtmReportSummary.Text
            Add2HT(ofrmMTMReportSummary, mnuMarginReports_MtmReportSummary)
            ofrmMTMReportSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_NewMTMReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_NewMTMReport.Click
        Try
            If oFrmNewMTMReport Is Nothing OrElse oFrmNewMTMReport.IsDisposed Then oFrmNewMTMReport = New frmDevXReport
            oFrmNewMTMReport.MdiParent = Me
            oFrmNewMTMReport.ReportView = eReportViewType.NewMTMReport
            mnuMarginReports_NewMTMReport.Enabled = False
            oFrmNewMTMReport.Title = mnuMarginReports_NewMTMReport.Text
            Add2HT(oFrmNewMTMReport, mnuMarginReports_NewMTMReport)
            oFrmNewMTMReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_XM2MReportNew_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_XM2MReportNew.Click
        Try
            If oFrmXM2MReportNew Is Nothing OrElse oFrmXM2MReportNew.IsDisposed Then oFrmXM2MReportNew = New frmDevXReport
            oFrmXM2MReportNew.MdiParent = Me
            oFrmXM2MReportNew.ReportView = eReportViewType.XM2MReportNew
            mnuMarginReports_XM2MReportNew.Enabled = False
            oFrmXM2MReportNew.Title = mnuMarginReports_XM2MReportNew.Text
            Add2HT(oFrmXM2MReportNew, mnuMarginReports_XM2MReportNew)
            oFrmXM2MReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarginReports_uFamilyWiseMarginShortfall_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_uFamilyWiseMarginShortfall.Click
        Try
            If oFrmFamilyWiseMarginShortfall Is Nothing OrElse oFrmFamilyWiseMarginShortfall.IsDisposed Then oFrmFamilyWiseMarginShortfall = New frmDevXReport
            oFrmFamilyWiseMarginShortfall.MdiParent = Me
            oFrmFamilyWiseMarginShortfall.ReportView = eReportViewType.FamilyWiseMarginShortfall
            mnuMarginReports_uFamilyWiseMarginShortfall.Enabled = False
            oFrmFamilyWiseMarginShortfall.Title = mnuMarginReports_uFamilyWiseMarginShortfall.Text
            Add2HT(oFrmFamilyWiseMarginShortfall, mnuMarginReports_uFamilyWiseMarginShortfall)
            oFrmFamilyWiseMarginShortfall.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_DerivativesTrends_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarketStatistics_DerivativesTrends.Click
        Try
            If oFrmDerivativesTrends Is Nothing OrElse oFrmDerivativesTrends.IsDisposed Then oFrmDerivativesTrends = New frmDevXReport
            oFrmDerivativesTrends.MdiParent = Me
            oFrmDerivativesTrends.ReportView = eReportViewType.DerivativesTrends
            mnuMarketStatistics_DerivativesTrends.Enabled = False
            oFrmDerivativesTrends.Title = mnuMarketStatistics_DerivativesTrends.Text
            Add2HT(oFrmDerivativesTrends, mnuMarketStatistics_DerivativesTrends)
            oFrmDerivativesTrends.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_MarketTurnOver_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarketStatistics_MarketTurnOver.Click
        Try
            If oFrmMarketTurnOver Is Nothing OrElse oFrmMarketTurnOver.IsDisposed Then oFrmMarketTurnOver = New frmDevXReport
            oFrmMarketTurnOver.MdiParent = Me
            oFrmMarketTurnOver.ReportView = eReportViewType.MarketTurnOver
            mnuMarketStatistics_MarketTurnOver.Enabled = False
            oFrmMarketTurnOver.Title = mnuMarketStatistics_MarketTurnOver.Text
            Add2HT(oFrmMarketTurnOver, mnuMarketStatistics_MarketTurnOver)
            oFrmMarketTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_StockHighLow_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarketStatistics_StockHighLow.Click
        Try
            If oFrmStockHighLow Is Nothing OrElse oFrmStockHighLow.IsDisposed Then oFrmStockHighLow = New frmDevXReport
            oFrmStockHighLow.MdiParent = Me
            oFrmStockHighLow.ReportView = eReportViewType.StockHighLow
            mnuMarketStatistics_StockHighLow.Enabled = False
            oFrmStockHighLow.Title = mnuMarketStatistics_StockHighLow.Text
            Add2HT(oFrmStockHighLow, mnuMarketStatistics_StockHighLow)
            oFrmStockHighLow.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_StockTrends_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarketStatistics_StockTrends.Click
        Try
            If oFrmStockTrends Is Nothing OrElse oFrmStockTrends.IsDisposed Then oFrmStockTrends = New frmDevXReport
            oFrmStockTrends.MdiParent = Me
            oFrmStockTrends.ReportView = eReportViewType.StockTrends
            mnuMarketStatistics_StockTrends.Enabled = False
            oFrmStockTrends.Title = mnuMarketStatistics_StockTrends.Text
            Add2HT(oFrmStockTrends, mnuMarketStatistics_StockTrends)
            oFrmStockTrends.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMarketStatistics_UnusualVolumeStocks_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarketStatistics_UnusualVolumeStocks.Click
        Try
            If oFrmUnusualVolumeStocks Is Nothing OrElse oFrmUnusualVolumeStocks.IsDisposed Then oFrmUnusualVolumeStocks = New frmDevXReport
            oFrmUnusualVolumeStocks.MdiParent = Me
            oFrmUnusualVolumeStocks.ReportView = eReportViewType.UnusualVolumeStocks
            mnuMarketStatistics_UnusualVolumeStocks.Enabled = False
            oFrmUnusualVolumeStocks.Title = mnuMarketStatistics_UnusualVolumeStocks.Text
            Add2HT(oFrmUnusualVolumeStocks, mnuMarketStatistics_UnusualVolumeStocks)
            oFrmUnusualVolumeStocks.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_AllSegcombinedreport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_AllSegcombinedreport.Click
        Try
            If ofrmAllSegCombinedReport Is Nothing OrElse ofrmAllSegCombinedReport.IsDisposed Then ofrmAllSegCombinedReport = New frmDevXReport
            ofrmAllSegCombinedReport.MdiParent = Me
            ofrmAllSegCombinedReport.ReportView = eReportViewType.AllSegCombinedReport
            mnuMoreReports_AllSegcombinedreport.Enabled = False
            ofrmAllSegCombinedReport.Title = mnuMoreReports_AllSegcombinedreport.Text
            Add2HT(ofrmAllSegCombinedReport, mnuMoreReports_AllSegcombinedreport)
            ofrmAllSegCombinedReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_CapitalManagement_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_CapitalManagement.Click
        Try
            If ofrmCapitalManagement Is Nothing OrElse ofrmCapitalManagement.IsDisposed Then ofrmCapitalManagement = New frmDevXReport
            ofrmCapitalManagement.MdiParent = Me
            ofrmCapitalManagement.ReportView = eReportViewType.CapitalManagement
            mnuMoreReports_CapitalManagement.Enabled = False
            ofrmCapitalManagement.Title = mnuMoreReports_CapitalManagement.Text
            Add2HT(ofrmCapitalManagement, mnuMoreReports_CapitalManagement)
            ofrmCapitalManagement.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_CircuitObservation_CircuitObservation2_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_CircuitObservation_CircuitObservation2.Click
        Try
            If ofrmCircuitObservation2 Is Nothing OrElse ofrmCircuitObservation2.IsDisposed Then ofrmCircuitObservation2 = New frmdevx2
            ofrmCircuitObservation2.MdiParent = Me
            ofrmCircuitObservation2.ReportView = eReportViewType.CircuitObservation2
            mnuMoreReports_CircuitObservation_CircuitObservation2.Enabled = False
            ofrmCircuitObservation2.Title = mnuMoreReports_CircuitObservation_CircuitObservation2.Text
            Add2HT(ofrmCircuitObservation2, mnuMoreReports_CircuitObservation_CircuitObservation2)
            ofrmCircuitObservation2.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_CrossTrades_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_CrossTrades.Click
        Try
            If ofrmCrossTrades Is Nothing OrElse ofrmCrossTrades.IsDisposed Then ofrmCrossTrades = New frmCombinedClPosition
            ofrmCrossTrades.MdiParent = Me
            ofrmCrossTrades.ReportType = eReportType.CrossTrades
            mnuMoreReports_CrossTrades.Enabled = False
            ofrmCrossTrades.Title = mnuMoreReports_CrossTrades.Text
            Add2HT(ofrmCrossTrades, mnuMoreReports_CrossTrades)
            ofrmCrossTrades.Show()
            ofrmCrossTrades.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_HistoricalData_BrWiseLedBalHistory_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_HistoricalData_BrWiseLedBalHistory.Click
        Try
            If ofrmBrWiseLedBalHistory Is Nothing OrElse ofrmBrWiseLedBalHistory.IsDisposed Then ofrmBrWiseLedBalHistory = New frmCombinedClPosition
            ofrmBrWiseLedBalHistory.MdiParent = Me
            ofrmBrWiseLedBalHistory.ReportType = eReportType.BrWiseLedBalHistory
            mnuMoreReports_HistoricalData_BrWiseLedBalHistory.Enabled = False
            ofrmBrWiseLedBalHistory.Title = mnuMoreReports_HistoricalData_BrWiseLedBalHistory.Text
            Add2HT(ofrmBrWiseLedBalHistory, mnuMoreReports_HistoricalData_BrWiseLedBalHistory)
            ofrmBrWiseLedBalHistory.Show()
            ofrmBrWiseLedBalHistory.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_HistoricalData_ClientLedBalHistory_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_HistoricalData_ClientLedBalHistory.Click
        Try
            If ofrmClientLedBalHistory Is Nothing OrElse ofrmClientLedBalHistory.IsDisposed Then ofrmClientLedBalHistory = New frmClientRealTime
            ofrmClientLedBalHistory.MdiParent = Me
            ofrmClientLedBalHistory.ReportView = eReportViewType.ClientLedBalHistory
            mnuMoreReports_HistoricalData_ClientLedBalHistory.Enabled = False
            ofrmClientLedBalHistory.Title = mnuMoreReports_HistoricalData_ClientLedBalHistory.Text
            Add2HT(ofrmClientLedBalHistory, mnuMoreReports_HistoricalData_ClientLedBalHistory)
            ofrmClientLedBalHistory.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_HistoricalData_ClientPosnHistory_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_HistoricalData_ClientPosnHistory.Click
        Try
            If ofrmClientPosnHistory Is Nothing OrElse ofrmClientPosnHistory.IsDisposed Then ofrmClientPosnHistory = New frmClientRealTime
            ofrmClientPosnHistory.MdiParent = Me
            ofrmClientPosnHistory.ReportView = eReportViewType.ClientPosnHistory
            mnuMoreReports_HistoricalData_ClientPosnHistory.Enabled = False
            ofrmClientPosnHistory.Title = mnuMoreReports_HistoricalData_ClientPosnHistory.Text
            Add2HT(ofrmClientPosnHistory, mnuMoreReports_HistoricalData_ClientPosnHistory)
            ofrmClientPosnHistory.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_IlliquidScrips_TradedMCXSX_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_IlliquidScrips_TradedMCXSX.Click
        Try
            If ofrmIlliquidScripsMCXSX Is Nothing OrElse ofrmIlliquidScripsMCXSX.IsDisposed Then ofrmIlliquidScripsMCXSX = New frmClientRealTime
            ofrmIlliquidScripsMCXSX.MdiParent = Me
            ofrmIlliquidScripsMCXSX.ReportView = eReportViewType.IlliquidScripsMCXSX
            mnuMoreReports_IlliquidScrips_TradedMCXSX.Enabled = False
            ofrmIlliquidScripsMCXSX.Title = mnuMoreReports_IlliquidScrips_TradedMCXSX.Text
            Add2HT(ofrmIlliquidScripsMCXSX, mnuMoreReports_IlliquidScrips_TradedMCXSX)
            ofrmIlliquidScripsMCXSX.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_LongShort_Client_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_LongShort_Client.Click
        Try
            If oFrmLongShort Is Nothing OrElse oFrmLongShort.IsDisposed Then oFrmLongShort = New frmClientRealTime
            oFrmLongShort.MdiParent = Me
            oFrmLongShort.ReportView = eReportViewType.LongShort
            mnuMoreReports_LongShort_Client.Enabled = False
            oFrmLongShort.Title = mnuMoreReports_LongShort_Client.Text
            Add2HT(oFrmLongShort, mnuMoreReports_LongShort_Client)
            oFrmLongShort.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_LongShort_MCXSXClient_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_LongShort_MCXSXClient.Click
        Try
            If oFrmMCXSXLongShort Is Nothing OrElse oFrmMCXSXLongShort.IsDisposed Then oFrmMCXSXLongShort = New frmClientRealTime
            oFrmMCXSXLongShort.MdiParent = Me
            oFrmMCXSXLongShort.ReportView = eReportViewType.MCXSXLongShort
            mnuMoreReports_LongShort_MCXSXClient.Enabled = False
            oFrmMCXSXLongShort.Title = mnuMoreReports_LongShort_MCXSXClient.Text
            Add2HT(oFrmMCXSXLongShort, mnuMoreReports_LongShort_MCXSXClient)
            oFrmMCXSXLongShort.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_LongShort_MCXSXScrips_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_LongShort_MCXSXScrips.Click
        Try
            If oFrmMCXSXLongShortScrip Is Nothing OrElse oFrmMCXSXLongShortScrip.IsDisposed Then oFrmMCXSXLongShortScrip = New frmClientRealTime
            oFrmMCXSXLongShortScrip.MdiParent = Me
            oFrmMCXSXLongShortScrip.ReportView = eReportViewType.MCXSXLongShortScrip
            mnuMoreReports_LongShort_MCXSXScrips.Enabled = False
            oFrmMCXSXLongShortScrip.Title = mnuMoreReports_LongShort_MCXSXScrips.Text
            Add2HT(oFrmMCXSXLongShortScrip, mnuMoreReports_LongShort_MCXSXScrips)
            oFrmMCXSXLongShortScrip.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_LongShort_Scrip_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_LongShort_Scrip.Click
        Try
            If oFrmLongShortScrip Is Nothing OrElse oFrmLongShortScrip.IsDisposed Then oFrmLongShortScrip = New frmClientRealTime
            oFrmLongShortScrip.MdiParent = Me
            oFrmLongShortScrip.ReportView = eReportViewType.LongShortScrip
            mnuMoreReports_LongShort_Scrip.Enabled = False
            oFrmLongShortScrip.Title = mnuMoreReports_LongShort_Scrip.Text
            Add2HT(oFrmLongShortScrip, mnuMoreReports_LongShort_Scrip)
            oFrmLongShortScrip.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_MCXSXFNOBanSecurities_MCXSX_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_MCXSXFNOBanSecurities_MCXSX.Click
        Try
            If ofrmMCXSXBanScripsTrades Is Nothing OrElse ofrmMCXSXBanScripsTrades.IsDisposed Then ofrmMCXSXBanScripsTrades = New frmClientRealTime
            ofrmMCXSXBanScripsTrades.MdiParent = Me
            ofrmMCXSXBanScripsTrades.ReportView = eReportViewType.MCXSXBanScripsTrades
            mnuMoreReports_MCXSXFNOBanSecurities_MCXSX.Enabled = False
            ofrmMCXSXBanScripsTrades.Title = mnuMoreReports_MCXSXFNOBanSecurities_MCXSX.Text
            Add2HT(ofrmMCXSXBanScripsTrades, mnuMoreReports_MCXSXFNOBanSecurities_MCXSX)
            ofrmMCXSXBanScripsTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary.Click
        Try
            If ofrmMCXSXBanScripsummary Is Nothing OrElse ofrmMCXSXBanScripsummary.IsDisposed Then ofrmMCXSXBanScripsummary = New frmClientRealTime
            ofrmMCXSXBanScripsummary.MdiParent = Me
            ofrmMCXSXBanScripsummary.ReportView = eReportViewType.MCXSXBanScripsummary
            mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary.Enabled = False
            ofrmMCXSXBanScripsummary.Title = mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary.Text
            Add2HT(ofrmMCXSXBanScripsummary, mnuMoreReports_MCXSXFNOBanSecurities_MCXSXSummary)
            ofrmMCXSXBanScripsummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded.Click
        Try
            If ofrmMCXSXBanScrips Is Nothing OrElse ofrmMCXSXBanScrips.IsDisposed Then ofrmMCXSXBanScrips = New frmClientRealTime
            ofrmMCXSXBanScrips.MdiParent = Me
            ofrmMCXSXBanScrips.ReportView = eReportViewType.MCXSXBanScrips
            mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded.Enabled = False
            ofrmMCXSXBanScrips.Title = mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded.Text
            Add2HT(ofrmMCXSXBanScrips, mnuMoreReports_MCXSXFNOBanSecurities_MCXSXTraded)
            ofrmMCXSXBanScrips.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_NBFCReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_NBFCReport.Click
        Try
            If ofrmNBFCReport Is Nothing OrElse ofrmNBFCReport.IsDisposed Then ofrmNBFCReport = New frmTradeReconcile
            ofrmNBFCReport.MdiParent = Me
            ofrmNBFCReport.ReportView = eReportViewType.NBFCReport
            mnuMoreReports_NBFCReport.Enabled = False
            ofrmNBFCReport.Title = mnuMoreReports_NBFCReport.Text
            Add2HT(ofrmNBFCReport, mnuMoreReports_NBFCReport)
            ofrmNBFCReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_OurMktPosn_Cash_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_OurMktPosn_Cash.Click
        Try
            If oFrmOurMktPosnCash Is Nothing OrElse oFrmOurMktPosnCash.IsDisposed Then oFrmOurMktPosnCash = New frmClientRealTime
            oFrmOurMktPosnCash.MdiParent = Me
            oFrmOurMktPosnCash.ReportView = eReportViewType.OurMktPositionCash
            mnuMoreReports_OurMktPosn_Cash.Enabled = False
            oFrmOurMktPosnCash.Title = mnuMoreReports_OurMktPosn_Cash.Text
            Add2HT(oFrmOurMktPosnCash, mnuMoreReports_OurMktPosn_Cash)
            oFrmOurMktPosnCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_OurMktPosn_FNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_OurMktPosn_FNO.Click
        Try
            If oFrmOurMktPosnFNO Is Nothing OrElse oFrmOurMktPosnFNO.IsDisposed Then oFrmOurMktPosnFNO = New frmClientRealTime
            oFrmOurMktPosnFNO.MdiParent = Me
            oFrmOurMktPosnFNO.ReportView = eReportViewType.OurMktPositionFNO
            mnuMoreReports_OurMktPosn_FNO.Enabled = False
            oFrmOurMktPosnFNO.Title = mnuMoreReports_OurMktPosn_FNO.Text
            Add2HT(oFrmOurMktPosnFNO, mnuMoreReports_OurMktPosn_FNO)
            oFrmOurMktPosnFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_OurMktPosn_MCXSXCash_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_OurMktPosn_MCXSXCash.Click
        Try
            If oFrmOurMktPosnMCXSXCash Is Nothing OrElse oFrmOurMktPosnMCXSXCash.IsDisposed Then oFrmOurMktPosnMCXSXCash = New frmClientRealTime
            oFrmOurMktPosnMCXSXCash.MdiParent = Me
            oFrmOurMktPosnMCXSXCash.ReportView = eReportViewType.OurMktPositionMCXSXCash
            mnuMoreReports_OurMktPosn_MCXSXCash.Enabled = False
            oFrmOurMktPosnMCXSXCash.Title = mnuMoreReports_OurMktPosn_MCXSXCash.Text
            Add2HT(oFrmOurMktPosnMCXSXCash, mnuMoreReports_OurMktPosn_MCXSXCash)
            oFrmOurMktPosnMCXSXCash.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_OurMktPosn_MCXSXFNO_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_OurMktPosn_MCXSXFNO.Click
        Try
            If oFrmOurMktPosnMCXSXFNO Is Nothing OrElse oFrmOurMktPosnMCXSXFNO.IsDisposed Then oFrmOurMktPosnMCXSXFNO = New frmClientRealTime
            oFrmOurMktPosnMCXSXFNO.MdiParent = Me
            oFrmOurMktPosnMCXSXFNO.ReportView = eReportViewType.OurMktPositionMCXSXFNO
            mnuMoreReports_OurMktPosn_MCXSXFNO.Enabled = False
            oFrmOurMktPosnMCXSXFNO.Title = mnuMoreReports_OurMktPosn_MCXSXFNO.Text
            Add2HT(oFrmOurMktPosnMCXSXFNO, mnuMoreReports_OurMktPosn_MCXSXFNO)
            oFrmOurMktPosnMCXSXFNO.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PhysicalDelivery_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PhysicalDelivery.Click
        Try
            If oFrmPhysicalDelivery Is Nothing OrElse oFrmPhysicalDelivery.IsDisposed Then oFrmPhysicalDelivery = New frmCombinedClPosition
            oFrmPhysicalDelivery.MdiParent = Me
            oFrmPhysicalDelivery.ReportType = eReportType.PhysicalDelivery
            mnuMoreReports_PhysicalDelivery.Enabled = False
            oFrmPhysicalDelivery.Title = mnuMoreReports_PhysicalDelivery.Text
            Add2HT(oFrmPhysicalDelivery, mnuMoreReports_PhysicalDelivery)
            oFrmPhysicalDelivery.Show()
            oFrmPhysicalDelivery.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV.Click
        Try
            If g_ofrmPledgereportIV Is Nothing OrElse g_ofrmPledgereportIV.IsDisposed Then g_ofrmPledgereportIV = New frmDevXReport
            g_ofrmPledgereportIV.MdiParent = Me
            g_ofrmPledgereportIV.ReportView = eReportViewType.PledgeReportIV
            mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV.Enabled = False
            g_ofrmPledgereportIV.Title = mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV.Text
            Add2HT(g_ofrmPledgereportIV, mnuMoreReports_PledgeUnpledge_PledgeAnalysisIV)
            g_ofrmPledgereportIV.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_PledgeAnalysisV_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_PledgeAnalysisV.Click
        Try
            If g_ofrmPledgereportV Is Nothing OrElse g_ofrmPledgereportV.IsDisposed Then g_ofrmPledgereportV = New frmDevXReport
            g_ofrmPledgereportV.MdiParent = Me
            g_ofrmPledgereportV.ReportView = eReportViewType.PledgeReportV
            mnuMoreReports_PledgeUnpledge_PledgeAnalysisV.Enabled = False
            g_ofrmPledgereportV.Title = mnuMoreReports_PledgeUnpledge_PledgeAnalysisV.Text
            Add2HT(g_ofrmPledgereportV, mnuMoreReports_PledgeUnpledge_PledgeAnalysisV)
            g_ofrmPledgereportV.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_PledgeAnalysysI_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_PledgeAnalysysI.Click
        Try
            If g_ofrmPledgeReportI Is Nothing OrElse g_ofrmPledgeReportI.IsDisposed Then g_ofrmPledgeReportI = New frmCombinedClPosition
            g_ofrmPledgeReportI.MdiParent = Me
            g_ofrmPledgeReportI.ReportType = eReportType.PledgeReportI
            mnuMoreReports_PledgeUnpledge_PledgeAnalysysI.Enabled = False
            g_ofrmPledgeReportI.Title = mnuMoreReports_PledgeUnpledge_PledgeAnalysysI.Text
            Add2HT(g_ofrmPledgeReportI, mnuMoreReports_PledgeUnpledge_PledgeAnalysysI)
            g_ofrmPledgeReportI.Show()
            g_ofrmPledgeReportI.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_PledgeAnalysysII_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_PledgeAnalysysII.Click
        Try
            If g_ofrmPledgereportII Is Nothing OrElse g_ofrmPledgereportII.IsDisposed Then g_ofrmPledgereportII = New frmCombinedClPosition
            g_ofrmPledgereportII.MdiParent = Me
            g_ofrmPledgereportII.ReportType = eReportType.PledgeReportII
            mnuMoreReports_PledgeUnpledge_PledgeAnalysysII.Enabled = False
            g_ofrmPledgereportII.Title = mnuMoreReports_PledgeUnpledge_PledgeAnalysysII.Text
            Add2HT(g_ofrmPledgereportII, mnuMoreReports_PledgeUnpledge_PledgeAnalysysII)
            g_ofrmPledgereportII.Show()
            g_ofrmPledgereportII.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_PledgeHistory_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_PledgeHistory.Click
        Try
            If oFrmPledgeHistory Is Nothing OrElse oFrmPledgeHistory.IsDisposed Then oFrmPledgeHistory = New frmDevXReport
            oFrmPledgeHistory.MdiParent = Me
            oFrmPledgeHistory.ReportView = eReportViewType.PledgeHistory
            mnuMoreReports_PledgeUnpledge_PledgeHistory.Enabled = False
            oFrmPledgeHistory.Title = mnuMoreReports_PledgeUnpledge_PledgeHistory.Text
            Add2HT(oFrmPledgeHistory, mnuMoreReports_PledgeUnpledge_PledgeHistory)
            oFrmPledgeHistory.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_PledgeReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_PledgeReport.Click
        Try
            If g_ofrmPledgereport Is Nothing OrElse g_ofrmPledgereport.IsDisposed Then g_ofrmPledgereport = New frmdevx2
            g_ofrmPledgereport.MdiParent = Me
            g_ofrmPledgereport.ReportView = eReportViewType.PledgeReport
            mnuMoreReports_PledgeUnpledge_PledgeReport.Enabled = False
            g_ofrmPledgereport.Title = mnuMoreReports_PledgeUnpledge_PledgeReport.Text
            Add2HT(g_ofrmPledgereport, mnuMoreReports_PledgeUnpledge_PledgeReport)
            g_ofrmPledgereport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_PledgeReportNew_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_PledgeReportNew.Click
        Try
            If ofrmPledgeReportNew Is Nothing OrElse ofrmPledgeReportNew.IsDisposed Then ofrmPledgeReportNew = New frmNewDevx2
            ofrmPledgeReportNew.MdiParent = Me
            ofrmPledgeReportNew.ReportView = eReportViewType.PledgeNew
            mnuMoreReports_PledgeUnpledge_PledgeReportNew.Enabled = False
            ofrmPledgeReportNew.Title = mnuMoreReports_PledgeUnpledge_PledgeReportNew.Text
            Add2HT(ofrmPledgeReportNew, mnuMoreReports_PledgeUnpledge_PledgeReportNew)
            ofrmPledgeReportNew.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_PledgeUnpledge_UnpledgeI_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_PledgeUnpledge_UnpledgeI.Click
        Try
            If g_ofrmUnpledgereportI Is Nothing OrElse g_ofrmUnpledgereportI.IsDisposed Then g_ofrmUnpledgereportI = New frmdevx2
            g_ofrmUnpledgereportI.MdiParent = Me
            g_ofrmUnpledgereportI.ReportView = eReportViewType.UnPledgeReportI
            mnuMoreReports_PledgeUnpledge_UnpledgeI.Enabled = False
            g_ofrmUnpledgereportI.Title = mnuMoreReports_PledgeUnpledge_UnpledgeI.Text
            Add2HT(g_ofrmUnpledgereportI, mnuMoreReports_PledgeUnpledge_UnpledgeI)
            g_ofrmUnpledgereportI.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_SquareOfReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_SquareOfReport.Click
        Try
            If g_oFrmSquareOfReport Is Nothing OrElse g_oFrmSquareOfReport.IsDisposed Then g_oFrmSquareOfReport = New frmDevXReport
            g_oFrmSquareOfReport.MdiParent = Me
            g_oFrmSquareOfReport.ReportView = eReportViewType.SquareOfReport
            mnuMoreReports_SquareOfReport.Enabled = False
            g_oFrmSquareOfReport.Title = mnuMoreReports_SquareOfReport.Text
            Add2HT(g_oFrmSquareOfReport, mnuMoreReports_SquareOfReport)
            g_oFrmSquareOfReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_StakeReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_StakeReport.Click
        Try
            If ofrmStakeReport Is Nothing OrElse ofrmStakeReport.IsDisposed Then ofrmStakeReport = New frmClientRealTime
            ofrmStakeReport.MdiParent = Me
            ofrmStakeReport.ReportView = eReportViewType.StakeReport
            mnuMoreReports_StakeReport.Enabled = False
            ofrmStakeReport.Title = mnuMoreReports_StakeReport.Text
            Add2HT(ofrmStakeReport, mnuMoreReports_StakeReport)
            ofrmStakeReport.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_VarMargin_BSE_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_VarMargin_BSE.Click
        Try
            If g_ofrmVarMarginBSE Is Nothing OrElse g_ofrmVarMarginBSE.IsDisposed Then g_ofrmVarMarginBSE = New frmDevXReport
            g_ofrmVarMarginBSE.MdiParent = Me
            g_ofrmVarMarginBSE.ReportView = eReportViewType.VarMArginBSE
            mnuMoreReports_VarMargin_BSE.Enabled = False
            g_ofrmVarMarginBSE.Title = mnuMoreReports_VarMargin_BSE.Text
            Add2HT(g_ofrmVarMarginBSE, mnuMoreReports_VarMargin_BSE)
            g_ofrmVarMarginBSE.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_VarMargin_BSE_NSE_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_VarMargin_BSE_NSE.Click
        Try
            If g_ofrmVarMarginBSE_NSE Is Nothing OrElse g_ofrmVarMarginBSE_NSE.IsDisposed Then g_ofrmVarMarginBSE_NSE = New frmDevXReport
            g_ofrmVarMarginBSE_NSE.MdiParent = Me
            g_ofrmVarMarginBSE_NSE.ReportView = eReportViewType.VarMargin
            mnuMoreReports_VarMargin_BSE_NSE.Enabled = False
            g_ofrmVarMarginBSE_NSE.Title = mnuMoreReports_VarMargin_BSE_NSE.Text
            Add2HT(g_ofrmVarMarginBSE_NSE, mnuMoreReports_VarMargin_BSE_NSE)
            g_ofrmVarMarginBSE_NSE.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreReports_VarMargin_NSE_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_VarMargin_NSE.Click
        Try
            If g_ofrmVarMarginNSE Is Nothing OrElse g_ofrmVarMarginNSE.IsDisposed Then g_ofrmVarMarginNSE = New frmDevXReport
            g_ofrmVarMarginNSE.MdiParent = Me
            g_ofrmVarMarginNSE.ReportView = eReportViewType.VarMarginNSE
            mnuMoreReports_VarMargin_NSE.Enabled = False
            g_ofrmVarMarginNSE.Title = mnuMoreReports_VarMargin_NSE.Text
            Add2HT(g_ofrmVarMarginNSE, mnuMoreReports_VarMargin_NSE)
            g_ofrmVarMarginNSE.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO.Click
        Try
            If oFrmcliwntexchfo Is Nothing OrElse oFrmcliwntexchfo.IsDisposed Then oFrmcliwntexchfo = New frmDevXReport
            oFrmcliwntexchfo.MdiParent = Me
            oFrmcliwntexchfo.ReportView = eReportViewType.ClPositionIntraCashSegWiseNewforho
            mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO.Enabled = False
            oFrmcliwntexchfo.Title = mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO.Text
            Add2HT(oFrmcliwntexchfo, mnuMoreUtilities_ClientIntradayCashExchangeWiseNEWForHO)
            oFrmcliwntexchfo.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreUtilities_MCXCOMMOFFLINEORDERS_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreUtilities_MCXCOMMOFFLINEORDERS.Click
        Try
            If ofrmMCXAllPosnNewoffline Is Nothing OrElse ofrmMCXAllPosnNewoffline.IsDisposed Then ofrmMCXAllPosnNewoffline = New frmDevXReport
            ofrmMCXAllPosnNewoffline.MdiParent = Me
            ofrmMCXAllPosnNewoffline.ReportView = eReportViewType.MCXAllPosnNewoffline
            mnuMoreUtilities_MCXCOMMOFFLINEORDERS.Enabled = False
            ofrmMCXAllPosnNewoffline.Title = mnuMoreUtilities_MCXCOMMOFFLINEORDERS.Text
            Add2HT(ofrmMCXAllPosnNewoffline, mnuMoreUtilities_MCXCOMMOFFLINEORDERS)
            ofrmMCXAllPosnNewoffline.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuMoreUtilities_mnudailyalerts_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreUtilities_mnudailyalerts.Click
        Try
            If ofrmDailyAlerts Is Nothing OrElse ofrmDailyAlerts.IsDisposed Then ofrmDailyAlerts = New frmDailyAlerts
            ofrmDailyAlerts.MdiParent = Me
            ofrmDailyAlerts.ReportView = eReportViewType.DailyAlerts
            mnuMoreUtilities_mnudailyalerts.Enabled = False
            ofrmDailyAlerts.Title = mnuMoreUtilities_mnudailyalerts.Text
            Add2HT(ofrmDailyAlerts, mnuMoreUtilities_mnudailyalerts)
            ofrmDailyAlerts.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
