Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Window events"
    ''' <summary>
    ''' As it opens, the window makes the tables its report's populate methods fill, readies its
    ''' auto-refresh timer and asks for the report of its view.
    ''' </summary>
    Private Sub frmdevx2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            MakeReportTables()
            g_Timer = New System.Timers.Timer(If(g_iAutoRefreshIntvl > 0, g_iAutoRefreshIntvl, Integer.MaxValue))
            AddHandler g_Timer.Elapsed, AddressOf RefreshReports
            ShowEnableAutoRefresh()
            SendReq4ReportsRefresh()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub frmdevx2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If g_Timer IsNot Nothing Then g_Timer.Dispose()
    End Sub

    Private Sub cmnuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuRefresh.Click
        SendReq4ReportsRefresh()
    End Sub

    ''' <summary>An auto-refresh tick asks again once the last reply is in (g_bCanReq4Data).</summary>
    Private Sub RefreshReports(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        If Not g_bCanReq4Data Then Exit Sub
        g_bCanReq4Data = False
        SendReq4ReportsRefresh()
    End Sub
#End Region

#Region "Requests"
    ''' <summary>The report request of the view, sent from the window's own thread.</summary>
    Public Sub SendReq4ReportsRefresh()
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_SendReq4ReportsRefresh(AddressOf SendReq4ReportsRefresh))
            Else
                SendReq2Serv()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Every client's rows of the view's report, sent with the message code of the view (see
    ''' RequestCode); the server answers with the upper and lower grids' replies.
    ''' </summary>
    Private Sub SendReq2Serv()
        Try
            Dim oCode As xCommonStruct.mdlStructures1.MessageCodes
            If Not RequestCode(oCode) Then Exit Sub
            ShowCaption(Me, Title & " : Data Requested.... ", Cursors.WaitCursor)
            SendClientPosnRequest("", oCode, , , Me)
            ShowActivity(Now.TimeOfDay.ToString() & ": " & Title & " Request", False, False)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The request code of the view: the MessageCodes member named like it.</summary>
    Protected Overridable Function RequestCode(ByRef oCode As xCommonStruct.mdlStructures1.MessageCodes) As Boolean
        Return [Enum].TryParse(m_ReportView.ToString, True, oCode)
    End Function
#End Region

#Region "Report tables"
    ''' <summary>
    ''' The upper (dt) and lower (dt1) tables of the views whose populate methods fill them row by
    ''' row, with the columns those methods write (a name ending in $ is text, the rest numbers).
    ''' </summary>
    Private Sub MakeReportTables()
        Select Case m_ReportView
            Case eReportViewType.ClientWiseScripWiseLongShortDetails
                dt = ReportTable("ClientCode$|ScripCodeNse$|Long Futures|Short Futures|Long Call|Short Call|Long Put|Short Put|Net|Long Future Amt|Short Future Amt|Long Call Amt|Short Call Amt|Long Put Amt|Short Put Amt|Net Amt|NOofClients")
                dt1 = ReportTable("ClientCode$|ClientName$|ScripCode$|SymbolSeries$|BOD|Rate|LastRate|StrikePrice|BuyQty|BuyAvgRate|BuyValue|SellQty|SellAvgRate|SellValue|NetValue|Booked|M2M|Booked+M2M|NetQty|SPAN Mgn|Exp Mgn|AddExpMgn|TotalMargin")
            Case eReportViewType.ScripWisePhysicalDeliveryDetails
                dt = ReportTable("ScripName$|NoOfPosition|NOofClients")
                dt1 = ReportTable("ClientCode$|ClientName$|BranchCode$|BranchName$|ScripName$|SymbolSeries$|InstrumentType$|StrikePrice$|Product$|Position|SettlementPrice|DeliveryPosition (Contract Level)|DeliveryValue (Contract Level)|DeliveryPosition (Client Level)|DeliveryValue (Client Level)|DeliveryPositionNetContractLevel|DeliveryValueNetContractLevel|Risk|Risk1|DeliveryMargin|Collateral|VAR|ELM|Sum_of_DelMarg|shorfall_Del_margin| LedBal ")
            Case eReportViewType.CombinePeakMarginReport
                dt = ReportTable("ClientCode$|ClientName$| LedBal |CashPeakMgn|CashMgn|FNOPeakMgn|FNOMgn|SXPeakMgn|SXMgn|MCXPeakMgn|MCXMgn|NCDEXPeakMgn|NCDEXMgn|TotalPeakMgn|CASH M2M|FNO M2M|SXM2M|MCXM2M|TOTAL M2M|ShortFall|Collateral|EarlyPayin|PeakCashTotalTime$|PeakFNOTotalTime$|PeakSXTotalTime$|PeakMCXTotalTime$")
                dt1 = ReportTable("ClientCode$|ClientName$|ScripName$|SymbolSeries$|StrikePrice$|BOD|Rate|LastRate|BuyQty|BuyAvgRate|BuyValue|SellQty|SellAvgRate|SellValue|NetQty|NetValue|Booked|M2M|PeakVar|PeakELM|PeakAddl|PeakSpanFNO|PeakExpFNO|PeakAddMgnFNO|PeakSpanSX|PeakExpSX|PeakSpanMCX|PeakExpMCX|PeakCashMgn")
            Case eReportViewType.CASHNONCASHReport
                dt = ReportTable("Type$|CASH|NON CASH|TOTAL DEPOSIT")
                dt1 = ReportTable("Type$|FDBGID $|ISIN$|BankName$|Symbol$|GrossAmount|NetAmount|BlockAmount |MaturityDate$|Available |Quantity ")
        End Select
    End Sub

    Private Shared Function ReportTable(ByVal sColumns As String) As DataTable
        Dim dtNew As New DataTable
        For Each sCol As String In sColumns.Split("|"c)
            If sCol.EndsWith("$") Then dtNew.Columns.Add(sCol.TrimEnd("$"c), GetType(String)) Else dtNew.Columns.Add(sCol, GetType(Double))
        Next
        Return dtNew
    End Function
#End Region

End Class
End Namespace
