Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

    ' The report code a reply hands over after its table (see ShowReportCode).
    Private m_sReportCode As String = ""

#Region "Generic table report"
    ''' <summary>
    ''' Shows a server reply table in the report grid: the pattern the named Populate methods
    ''' follow (rebind, no editing, footer, saved layout on a fresh load, title and row count).
    ''' The grid layout file is named after the report view.
    ''' </summary>
    Public Sub PopulateDtData(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New dg_PopulateDtData(AddressOf PopulateDtData), New Object() {dtNew})
            Exit Sub
        End If
        Try
            If g_bCanReq4Data Then g_Timer.Enabled = g_bCanReq4Data
            m_bEnableAutoRefresh = True

            BindReportGrid(grdCtrlRMSReport, GridView1, dtNew)

            If Not m_bRefresh Then RestoreLayout(ReportLayoutPath)
            m_bRefresh = False
            If g_bCanReq4Data = False Then g_bCanReq4Data = True

            UpdateTitlePopulateDone()
            ShowEnableAutoRefresh()
            ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> " & Me.Title, False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The general view's display call: the same table display as PopulateDtData.
    ''' </summary>
    Public Sub PopulateDtDispData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    ' The layout file of the current report view, beside the other report layouts.
    Private ReadOnly Property ReportLayoutPath() As String
        Get
            Return System.Windows.Forms.Application.StartupPath & "\Output Files\" & m_ReportView.ToString
        End Get
    End Property
#End Region

#Region "Named table reports"
    Public Sub Populate23LegDtData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCashPeakMarginReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCommodityMTFReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCommOpenInterest(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCommTurnOver(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCustomerTrade(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateFNOCollateralReport(ByVal dt As DataTable)
        PopulateDtData(dt)
    End Sub

    Public Sub PopulateMarginDifferencereport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMTFLiveDtData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateOfflineOrders(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulatePeakMarginReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulatePledgeReportV(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRelianceAnalysisData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRelianceAnalysisDetails(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRelPositionConversionReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRiskManagement(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateSecurityMargin(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateTradingWithoutMoneyDtData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateTurnOverNewReport(ByVal dt As DataTable)
        PopulateDtData(dt)
    End Sub

    Public Sub PopulateVarMargin(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateVenMarginShortFallNew(ByVal dt As DataTable)
        PopulateDtData(dt)
    End Sub
#End Region

#Region "Filter lists"
    ''' <summary>
    ''' Fills the expiry filter from the reply's first column (like PopulatePledgeHistDates).
    ''' </summary>
    Public Sub PopulateCommExpiry(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New dg_PopulateCommExpiry(AddressOf PopulateCommExpiry), New Object() {dtNew})
            Exit Sub
        End If
        FillFilterList(cmbExpiry, dtNew)
    End Sub

    ''' <summary>
    ''' Fills the instrument/scrip filter from the reply's first column.
    ''' </summary>
    Public Sub PopulateCommScrips(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New dg_PopulateCommScrips(AddressOf PopulateCommScrips), New Object() {dtNew})
            Exit Sub
        End If
        FillFilterList(cmbInstrumentName, dtNew)
    End Sub

    Private Sub FillFilterList(ByVal cmb As ComboBox, ByVal dtNew As DataTable)
        Try
            cmb.Items.Clear()
            If dtNew Is Nothing OrElse dtNew.Columns.Count = 0 Then Exit Sub
            For Each oRow As DataRow In dtNew.Rows
                Dim sVal As String = oRow(0).ToString.Trim
                If sVal <> "" AndAlso Not cmb.Items.Contains(sVal) Then cmb.Items.Add(sVal)
            Next
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Packet counter, report code, errors"
    ''' <summary>
    ''' The caption shows how many packets of a paged reply are still to come; zero restores the
    ''' plain title.
    ''' </summary>
    Public Sub DisplayCounter(ByVal iPktcount As Integer)
        ShowPacketsLeft(Me, Title, iPktcount)
    End Sub

    ''' <summary>
    ''' Takes the report code a reply carries after its table and shows it in the status bar.
    ''' </summary>
    Public Sub ShowReportCode(ByVal sReportCode As String)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New Action(Of String)(AddressOf ShowReportCode), sReportCode)
                Exit Sub
            End If
            m_sReportCode = If(sReportCode, "").Trim
            If m_sReportCode <> "" Then stlActivity.Text = "Report Code : " & m_sReportCode
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' A server error for this report: the wait state ends and the message is shown.
    ''' </summary>
    Public Sub ShowErrMsg(ByVal sMsg As String)
        ShowReportError(Me, Title, sMsg, stlActivity)
    End Sub
#End Region

End Class
End Namespace
