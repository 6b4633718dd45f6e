Imports System.Reflection
Imports UTIL.mdlLog

Namespace xHawkEyeClient
''' <summary>
''' Currency items whose report window field the code declares and its server messages
''' name: each opens its field's window with the view or report type named like the code its
''' error route names (where none, the code named like the field's view), so the window asks under
''' that code as it opens, captioned as the item; the item stays disabled while the window is open.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub mnuCurrency_BSECurrency_AllBSESXClientPosnBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_AllBSESXClientPosnBOD.Click
        Try
            If ofrmBSESXAllBSESXClientPosnBOD Is Nothing OrElse ofrmBSESXAllBSESXClientPosnBOD.IsDisposed Then ofrmBSESXAllBSESXClientPosnBOD = New frmDevXReport(eReportViewType.BseCurrAllClientPositionwithBOD_BODWISE)
            ofrmBSESXAllBSESXClientPosnBOD.MdiParent = Me
            mnuCurrency_BSECurrency_AllBSESXClientPosnBOD.Enabled = False
            ofrmBSESXAllBSESXClientPosnBOD.Title = mnuCurrency_BSECurrency_AllBSESXClientPosnBOD.Text
            Add2HT(ofrmBSESXAllBSESXClientPosnBOD, sender)
            ofrmBSESXAllBSESXClientPosnBOD.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_BSECurrency_ClientPosnBOD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_ClientPosnBOD.Click
        Try
            If ofrmBSESXClientPosnBOD Is Nothing OrElse ofrmBSESXClientPosnBOD.IsDisposed Then ofrmBSESXClientPosnBOD = New frmDevXReport(eReportViewType.BseCurrClientPositionwithBOD_BODWISE)
            ofrmBSESXClientPosnBOD.MdiParent = Me
            mnuCurrency_BSECurrency_ClientPosnBOD.Enabled = False
            ofrmBSESXClientPosnBOD.Title = mnuCurrency_BSECurrency_ClientPosnBOD.Text
            Add2HT(ofrmBSESXClientPosnBOD, sender)
            ofrmBSESXClientPosnBOD.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_BSECurrency_ClwiseTrade_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_ClwiseTrade.Click
        Try
            If ofrmBSESXClwiseTrade Is Nothing OrElse ofrmBSESXClwiseTrade.IsDisposed Then ofrmBSESXClwiseTrade = New frmDevXReport(eReportViewType.BseCurrClWiseTrade)
            ofrmBSESXClwiseTrade.MdiParent = Me
            mnuCurrency_BSECurrency_ClwiseTrade.Enabled = False
            ofrmBSESXClwiseTrade.Title = mnuCurrency_BSECurrency_ClwiseTrade.Text
            Add2HT(ofrmBSESXClwiseTrade, sender)
            ofrmBSESXClwiseTrade.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_BSECurrency_TerminalWiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_TerminalWiseSummary.Click
        Try
            If ofrmBSESXTerminalWiseSummary Is Nothing OrElse ofrmBSESXTerminalWiseSummary.IsDisposed Then ofrmBSESXTerminalWiseSummary = New frmDevXReport(eReportViewType.BseCurrTerminalSummary)
            ofrmBSESXTerminalWiseSummary.MdiParent = Me
            mnuCurrency_BSECurrency_TerminalWiseSummary.Enabled = False
            ofrmBSESXTerminalWiseSummary.Title = mnuCurrency_BSECurrency_TerminalWiseSummary.Text
            Add2HT(ofrmBSESXTerminalWiseSummary, sender)
            ofrmBSESXTerminalWiseSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_BSECurrency_ClWiseTerminalSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_BSECurrency_ClWiseTerminalSummary.Click
        Try
            If ofrmBSESXClWiseTerminalSummary Is Nothing OrElse ofrmBSESXClWiseTerminalSummary.IsDisposed Then ofrmBSESXClWiseTerminalSummary = New frmDevXReport(eReportViewType.BSESXClWiseTerminalSummary)
            ofrmBSESXClWiseTerminalSummary.MdiParent = Me
            mnuCurrency_BSECurrency_ClWiseTerminalSummary.Enabled = False
            ofrmBSESXClWiseTerminalSummary.Title = mnuCurrency_BSECurrency_ClWiseTerminalSummary.Text
            Add2HT(ofrmBSESXClWiseTerminalSummary, sender)
            ofrmBSESXClWiseTerminalSummary.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_MINEZO_CurrClWiseMktWidePosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_MINEZO_CurrClWiseMktWidePosn.Click
        Try
            If oFrmCLWiseCurrMktWidePosn Is Nothing OrElse oFrmCLWiseCurrMktWidePosn.IsDisposed Then oFrmCLWiseCurrMktWidePosn = New frmDevXReport(eReportViewType.ClWiseCurrMktWidePosnLimit)
            oFrmCLWiseCurrMktWidePosn.MdiParent = Me
            mnuCurrency_CombinedReports_MINEZO_CurrClWiseMktWidePosn.Enabled = False
            oFrmCLWiseCurrMktWidePosn.Title = mnuCurrency_CombinedReports_MINEZO_CurrClWiseMktWidePosn.Text
            Add2HT(oFrmCLWiseCurrMktWidePosn, sender)
            oFrmCLWiseCurrMktWidePosn.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_RCMData_ModifiedMCXSXTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_RCMData_ModifiedMCXSXTrades.Click
        Try
            If ofrmCurrModifiedMCXSXTrades Is Nothing OrElse ofrmCurrModifiedMCXSXTrades.IsDisposed Then ofrmCurrModifiedMCXSXTrades = New frmDevXReport(eReportViewType.CurrModifiedMCXSXTrades)
            ofrmCurrModifiedMCXSXTrades.MdiParent = Me
            mnuCurrency_CombinedReports_RCMData_ModifiedMCXSXTrades.Enabled = False
            ofrmCurrModifiedMCXSXTrades.Title = mnuCurrency_CombinedReports_RCMData_ModifiedMCXSXTrades.Text
            Add2HT(ofrmCurrModifiedMCXSXTrades, sender)
            ofrmCurrModifiedMCXSXTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_RCMData_ModifiedNSESXTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_RCMData_ModifiedNSESXTrades.Click
        Try
            If ofrmCurrModifiedNSESXTrades Is Nothing OrElse ofrmCurrModifiedNSESXTrades.IsDisposed Then ofrmCurrModifiedNSESXTrades = New frmDevXReport(eReportViewType.CurrModifiedNSESXTrades)
            ofrmCurrModifiedNSESXTrades.MdiParent = Me
            mnuCurrency_CombinedReports_RCMData_ModifiedNSESXTrades.Enabled = False
            ofrmCurrModifiedNSESXTrades.Title = mnuCurrency_CombinedReports_RCMData_ModifiedNSESXTrades.Text
            Add2HT(ofrmCurrModifiedNSESXTrades, sender)
            ofrmCurrModifiedNSESXTrades.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_ArbitrageIIICurr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_ArbitrageIIICurr.Click
        Try
            If ofrmArbitrageCurr3 Is Nothing OrElse ofrmArbitrageCurr3.IsDisposed Then ofrmArbitrageCurr3 = New frmCombinedClPosition
            ofrmArbitrageCurr3.MdiParent = Me
            ofrmArbitrageCurr3.ReportType = eReportType.ArbitrageCurr3
            mnuCurrency_CombinedReports_ArbitrageIIICurr.Enabled = False
            ofrmArbitrageCurr3.Title = mnuCurrency_CombinedReports_ArbitrageIIICurr.Text
            Add2HT(ofrmArbitrageCurr3, sender)
            ofrmArbitrageCurr3.Show()
            ofrmArbitrageCurr3.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_ArbritageICurr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_ArbritageICurr.Click
        Try
            If ofrmCurrArbritageI Is Nothing OrElse ofrmCurrArbritageI.IsDisposed Then ofrmCurrArbritageI = New frmCombinedClPosition
            ofrmCurrArbritageI.MdiParent = Me
            ofrmCurrArbritageI.ReportType = eReportType.CurrArbitrageReportISELL
            mnuCurrency_CombinedReports_ArbritageICurr.Enabled = False
            ofrmCurrArbritageI.Title = mnuCurrency_CombinedReports_ArbritageICurr.Text
            Add2HT(ofrmCurrArbritageI, sender)
            ofrmCurrArbritageI.Show()
            ofrmCurrArbritageI.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_BarnchwiseSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_BarnchwiseSummary.Click
        Try
            If ofrmCurrBrWiseSummary Is Nothing OrElse ofrmCurrBrWiseSummary.IsDisposed Then ofrmCurrBrWiseSummary = New frmCombinedClPosition
            ofrmCurrBrWiseSummary.MdiParent = Me
            ofrmCurrBrWiseSummary.ReportType = eReportType.CurrBrWiseSumm
            mnuCurrency_CombinedReports_BarnchwiseSummary.Enabled = False
            ofrmCurrBrWiseSummary.Title = mnuCurrency_CombinedReports_BarnchwiseSummary.Text
            Add2HT(ofrmCurrBrWiseSummary, sender)
            ofrmCurrBrWiseSummary.Show()
            ofrmCurrBrWiseSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_CrossTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_CrossTrades.Click
        Try
            If ofrmCurrCrossTrades Is Nothing OrElse ofrmCurrCrossTrades.IsDisposed Then ofrmCurrCrossTrades = New frmCombinedClPosition
            ofrmCurrCrossTrades.MdiParent = Me
            ofrmCurrCrossTrades.ReportType = eReportType.CurrCrossTradesNew_NSE
            mnuCurrency_CombinedReports_CrossTrades.Enabled = False
            ofrmCurrCrossTrades.Title = mnuCurrency_CombinedReports_CrossTrades.Text
            Add2HT(ofrmCurrCrossTrades, sender)
            ofrmCurrCrossTrades.Show()
            ofrmCurrCrossTrades.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_NSEMCXSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_NSEMCXSummary.Click
        Try
            If ofrmNSEMCXSummary Is Nothing OrElse ofrmNSEMCXSummary.IsDisposed Then ofrmNSEMCXSummary = New frmCombinedClPosition
            ofrmNSEMCXSummary.MdiParent = Me
            ofrmNSEMCXSummary.ReportType = eReportType.NSEMCXSummary
            mnuCurrency_CombinedReports_NSEMCXSummary.Enabled = False
            ofrmNSEMCXSummary.Title = mnuCurrency_CombinedReports_NSEMCXSummary.Text
            Add2HT(ofrmNSEMCXSummary, sender)
            ofrmNSEMCXSummary.Show()
            ofrmNSEMCXSummary.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_SelfTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_SelfTrades.Click
        Try
            If ofrmCurrSelfTrades Is Nothing OrElse ofrmCurrSelfTrades.IsDisposed Then ofrmCurrSelfTrades = New frmCombinedClPosition
            ofrmCurrSelfTrades.MdiParent = Me
            ofrmCurrSelfTrades.ReportType = eReportType.CurrSelfTradesNew_NSE
            mnuCurrency_CombinedReports_SelfTrades.Enabled = False
            ofrmCurrSelfTrades.Title = mnuCurrency_CombinedReports_SelfTrades.Text
            Add2HT(ofrmCurrSelfTrades, sender)
            ofrmCurrSelfTrades.Show()
            ofrmCurrSelfTrades.SendReportRequest()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuCurrency_CombinedReports_TurnOver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency_CombinedReports_TurnOver.Click
        Try
            If ofrmCurrTurnOver Is Nothing OrElse ofrmCurrTurnOver.IsDisposed Then ofrmCurrTurnOver = New frmClientRealTime
            ofrmCurrTurnOver.MdiParent = Me
            ofrmCurrTurnOver.ReportView = eReportViewType.CurrencyTurnOver
            mnuCurrency_CombinedReports_TurnOver.Enabled = False
            ofrmCurrTurnOver.Title = mnuCurrency_CombinedReports_TurnOver.Text
            Add2HT(ofrmCurrTurnOver, sender)
            ofrmCurrTurnOver.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
