Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

#Region "Properties the openers set"
    ''' <summary>
    ''' The window caption; the request and populate steps append their state to it.
    ''' </summary>
    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal value As String)
            m_sTitle = value
            Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Which report this window shows; SendSummaryRquest sends the request of this view.
    ''' </summary>
    Public Property ReportView() As eReportViewType
        Get
            Return m_ReportView
        End Get
        Set(ByVal value As eReportViewType)
            m_ReportView = value
        End Set
    End Property
#End Region

#Region "Retrieve"
    ''' <summary>
    ''' Sends the request of the report view (drill-down windows call this after setting the
    ''' client code, the Retrieve button does the same).
    ''' </summary>
    Public Sub PerformRetriveData()
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_PerformRetriveData(AddressOf PerformRetriveData))
            Else
                SendSummaryRquest()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub btnRetrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrive.Click, cmnuRefresh.Click, tmrClRealTime.Tick
        PerformRetriveData()
    End Sub

    ''' <summary>
    ''' As the window opens: the grid takes its menu (Refresh on F5, the drill-downs), the
    ''' auto-refresh timer runs when the login has auto refresh on, and the report is asked for.
    ''' </summary>
    Private Sub frmClientRealTime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            c1fgClientRealTime.ContextMenuStrip = cmnuClntRealTime
            If g_bAutoRefreshEnabled AndAlso g_iAutoRefreshIntvl > 0 Then
                tmrClRealTime.Interval = g_iAutoRefreshIntvl
                tmrClRealTime.Start()
            End If
            PerformRetriveData()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The auto refresh stops with the window (its timer would go on asking after the close).</summary>
    Private Sub frmClientRealTime_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        tmrClRealTime.Stop()
    End Sub
#End Region

    ''' <summary>
    ''' A double click takes the grid row under the cursor as the row the drill-down menus act on.
    ''' </summary>
    Private Sub c1fgClientRealTime_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fgClientRealTime.DoubleClick
        Try
            If c1fgClientRealTime.Row >= c1fgClientRealTime.Rows.Fixed Then MouseRow = c1fgClientRealTime.Row
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Shows the client's ledger balances (kept in the g_*ledBal fields) in the status bar.
    ''' </summary>
    Public Sub PopulateLedBal()
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_PopulateLedBal(AddressOf PopulateLedBal))
                Exit Sub
            End If
            tlpCashLedBal.Text = "Cash LedBal : " & g_CashledBal.ToString("##,##0.00")
            tlpFNOLedBal.Text = "FNO LedBal : " & g_FNOledBal.ToString("##,##0.00")
            tlpCombLedBal.Text = "Combined LedBal : " & g_CombinedledBal.ToString("##,##0.00")
            tlpCurrencyLedBal.Text = "Currency LedBal : " & g_CurrledBal.ToString("##,##0.00")
            tlpNCDEXLedBal.Text = "NCDEX LedBal : " & g_NCDEXledBal.ToString("##,##0.00")
            tlpMCXLedbal.Text = "MCX LedBal : " & g_MCXledBal.ToString("##,##0.00")
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>True when the drill-down row (MouseRow) is a data row of c1fgClientRealTime; otherwise the user is told to pick one.</summary>
    Private Function validselect() As Boolean
        Return IsDataRowPicked(Me, c1fgClientRealTime, MouseRow)
    End Function

#Region "Table replies"
    ' Column of the client code in the M2M report grid (the total row's caption goes there).
    Private Enum eGlobeM2MReport
        ClientCode = 0
    End Enum

    ''' <summary>
    ''' Shows a server reply table in the report grid (read-only, columns sized to the data), with
    ''' the row count in the status bar.
    ''' </summary>
    Public Sub PopulateDtData(ByVal dtNew As DataTable)
        ShowTableInFlexGrid(Me, c1fgClientRealTime, dtNew, Title,
            Sub()
                If g_bCanReq4Data = False Then g_bCanReq4Data = True
                tlpTotalRows.Text = CStr(c1fgClientRealTime.Rows.Count - c1fgClientRealTime.Rows.Fixed)
                UpdateTitlePopulateDone()
            End Sub)
    End Sub

    ''' <summary>
    ''' The caption shows how many packets of a paged reply are still to come; zero restores the
    ''' plain title.
    ''' </summary>
    Public Sub DisplayCounter(ByVal iPktcount As Integer)
        ShowPacketsLeft(Me, Title, iPktcount)
    End Sub

    ''' <summary>
    ''' The server has no more risky clients of this level (temporary ban lifted): their rows
    ''' (Risk column) leave the grid.
    ''' </summary>
    Public Sub ClearRiskyClient(ByVal sRisk As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf ClearRiskyClient), sRisk)
            Exit Sub
        End If
        Try
            Dim dtRisk As DataTable = TryCast(c1fgClientRealTime.DataSource, DataTable)
            If dtRisk Is Nothing OrElse Not dtRisk.Columns.Contains("Risk") Then Exit Sub
            For Each oRow As DataRow In dtRisk.Select()
                If String.Equals(Convert.ToString(oRow("Risk")), sRisk, StringComparison.OrdinalIgnoreCase) Then dtRisk.Rows.Remove(oRow)
            Next
            tlpTotalRows.Text = CStr(c1fgClientRealTime.Rows.Count - c1fgClientRealTime.Rows.Fixed)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>A server error for this report: the wait state ends and the message is shown.</summary>
    Public Sub ShowErrMsg(ByVal sErrMsg As String)
        ShowReportError(Me, Title, sErrMsg)
    End Sub
#End Region

#Region "Report requests"
    ''' <summary>
    ''' The request of the report view: the client of the window (or all clients), sent with the
    ''' message code named like the view (letter case aside). A view the server has no such code for is noted in the
    ''' activity log and nothing is sent.
    ''' </summary>
    Private Sub SendViewRequest(Optional ByVal iDataWithZero As Integer = 0)
        Try
            Dim oCode As xCommonStruct.mdlStructures1.MessageCodes
            If Not [Enum].TryParse(m_ReportView.ToString, True, oCode) Then
                Me.Cursor = Cursors.Default
                ShowActivity(Now.TimeOfDay.ToString() & ": " & Title & " : no server request for this report", False, False)
                Exit Sub
            End If
            UpdateTitleStartRequest()
            SendClientPosnRequest(xtbClientCode.Text.Trim, oCode, , iDataWithZero, Me)
            ShowActivity(Now.TimeOfDay.ToString() & ": " & Title & " Request", False, False)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The request with or without the zero rows, as the show-all box says.</summary>
    Private Sub ShowAllCheckChanged()
        SendViewRequest(If(chkShowAll.Checked, 1, 0))
    End Sub

    Private Sub SendRequestforReport()
        SendViewRequest()
    End Sub

    Private Sub MarginReportsDataRequest()
        SendViewRequest()
    End Sub

    Private Sub TradesDataRequest()
        SendViewRequest()
    End Sub

    Private Sub RCMTradesDataRequest()
        SendViewRequest()
    End Sub

    Private Sub ClientDataRequest()
        SendViewRequest()
    End Sub

    Private Sub MoreReportsDataRequest()
        SendViewRequest()
    End Sub

    ''' <summary>The user's own reports window (view MyReports) asks for its report here.</summary>
    Private Sub SendRequest4MyReports()
        If m_ReportView = eReportViewType.MyReports Then SendViewRequest()
    End Sub
#End Region

End Class
End Namespace
