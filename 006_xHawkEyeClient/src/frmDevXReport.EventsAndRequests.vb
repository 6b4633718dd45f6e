Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Title states"
    Public Sub UpdateTitleStartRequest()
        ShowCaption(Me, Title & " : Data Requested.... ", Cursors.WaitCursor)
    End Sub

    Public Sub UpdateTitlePopulatingData()
        ShowCaption(Me, Title & " : Populating Data.... ", Cursors.WaitCursor)
    End Sub

    Public Sub UpdateTitlePopulateDone()
        ShowCaption(Me, Title & " Refreshed at " & Now.ToString("dd-MMM-yyyy HH:mm:ss"), Cursors.Default)
    End Sub
#End Region

#Region "Grid look"
    ''' <summary>The green picture shows auto refresh on, the red one off.</summary>
    Private Sub ShowEnableAutoRefresh()
        ShowAutoRefreshState(PictrBoxGrefresh, PictrBoxRefresh, m_bEnableAutoRefresh, g_Timer)
    End Sub

    ''' <summary>The column layout the user saved for this report (a layout file under Output Files).</summary>
    Private Sub RestoreLayout(ByVal sLayoutPath As String)
        RestoreGridLayout(GridView1, sLayoutPath)
    End Sub

    ''' <summary>Footer sums under the numeric columns.</summary>
    Private Sub ShowColumnSummary(ByVal sName As String)
        ShowNumericColumnSums(grdCtrlRMSReport, GridView1)
    End Sub

    ''' <summary>Sums of the numeric columns in each group row as well.</summary>
    Private Sub AddGroupSummary(ByVal sName As String)
        Try
            GridView1.GroupSummary.Clear()
            For Each oCol As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                If IsNumericGridColumn(grdCtrlRMSReport, oCol) Then GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, oCol.FieldName, oCol, "{0:n2}")
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Amount format on the decimal columns, number format on the whole-number ones.</summary>
    Private Sub FormatColumnDevXCol(ByVal sName As String)
        Try
            For Each oCol As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                Dim oType As Type = GridColumnType(grdCtrlRMSReport, oCol)
                If oType Is GetType(Double) OrElse oType Is GetType(Decimal) OrElse oType Is GetType(Single) Then
                    FormatDevXCol(oCol, g_AMTFORMAT)
                ElseIf oType Is GetType(Integer) OrElse oType Is GetType(Long) OrElse oType Is GetType(Short) Then
                    FormatDevXCol(oCol, g_NUMFORMAT)
                End If
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Redraws the grid after a colour setting changed.</summary>
    Private Sub ApplyColorDevex()
        GridView1.RefreshData()
    End Sub

#End Region

#Region "Activity"
    Private Sub CallShowActivity(ByVal sName As String)
        ShowActivityMet()
    End Sub

    Private Sub ShowActivityMet()
        ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> " & Title & " (" & GridView1.RowCount & " rows)", False, False)
        tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
    End Sub
#End Region

#Region "Window events"
    ' The window asks for the report of its view as it opens, with the column layout the user saved.
    Private Sub frmDevXReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            SetSegBasedonReports()
            grdCtrlRMSReport.ContextMenuStrip = cmnuDevXReport
            RestoreLayout(ReportLayoutPath)
            ShowEnableAutoRefresh()
            SendReq4ReportsRefresh()
            ' Auto refresh: the login's setting turns it on, the config's value gives its seconds.
            If g_AutoRefresh = 1 AndAlso g_oUserINFO IsNot Nothing AndAlso g_oUserINFO.AutoRefreshVal > 0 Then
                MyTimer.SynchronizingObject = Me
                MyTimer.Interval = g_oUserINFO.AutoRefreshVal * 1000
                MyTimer.Start()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The timers stop and the column layout of a filled grid is kept for the next opening.</summary>
    Private Sub frmDevXReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            MyTimer.Stop()
            StopAutoRefresh()
            StopAutoSave()
            If GridView1.RowCount = 0 Then Exit Sub
            IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\Output Files")
            GridView1.SaveLayoutToXml(ReportLayoutPath & ".xml", DevExpress.Utils.OptionsLayoutBase.FullLayout)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>F5 asks for the report again (the Refresh command's key).</summary>
    Private Sub frmDevXReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then SendReq4ReportsRefresh() : e.Handled = True
    End Sub
#End Region

#Region "Save As"
    ''' <summary>
    ''' Save As: the grid's rows go to a file named after the report and the day, beside the saved
    ''' layouts (Output Files), and the user is told where. An empty grid saves nothing.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveCSV.Click, mnuSaveExcel.Click, mnuSaveTxt.Click
        Try
            If GridView1.RowCount = 0 Then Exit Sub
            Dim sFile As String = ReportLayoutPath & "_" & Now.ToString("ddMMMyyyy") & If(sender Is mnuSaveCSV, ".csv", If(sender Is mnuSaveExcel, ".xls", ".txt"))
            IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\Output Files")
            If sender Is mnuSaveCSV Then
                GridView1.ExportToCsv(sFile)
            ElseIf sender Is mnuSaveExcel Then
                GridView1.ExportToXls(sFile)
            Else
                GridView1.ExportToText(sFile)
            End If
            MessageBox.Show(Me, "File Created On :" & sFile, "xHawkeye Client", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Drill-downs"
    ''' <summary>
    ''' Opens the report window of the field for the client of the focused row, or asks the open one
    ''' again for that client. With no row or no client code nothing happens.
    ''' </summary>
    Private Sub OpenClientReport(ByRef oForm As frmDevXReport, ByVal oView As eReportViewType, ByVal sTitle As String)
        Try
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Dim oRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If oRow Is Nothing OrElse Not oRow.Table.Columns.Contains("ClientCode") Then Exit Sub
            Dim sClient As String = oRow("ClientCode").ToString.Trim
            If sClient = "" Then Exit Sub
            If oForm Is Nothing OrElse oForm.IsDisposed Then
                oForm = New frmDevXReport(oView)
                oForm.MdiParent = g_objMDIMain
                oForm.Title = sTitle
            End If
            oForm.xtbClientCode.Text = sClient
            If oForm.Visible Then oForm.SendReq4ReportsRefresh() Else oForm.Show()
            oForm.BringToFront()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub cmnuCLPosnMCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnMCX.Click
        OpenClientReport(ofrmMCXClpositionWithBODNew, eReportViewType.MCXClpositionWithBODNew, "MCX Client Position With BOD")
    End Sub

    Private Sub cmnuCLPosnSX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCLPosnSX.Click
        OpenClientReport(ofrmNSESXClpositionWithBODNew, eReportViewType.NSESXClpositionWithBODNew, "NSE-SX Client Position With BOD")
    End Sub

    Private Sub CmnuCashCollReportNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmnuCashCollReportNew.Click
        OpenClientReport(ofrmCashCollateralRepNew, eReportViewType.CashCollateralReportNew, "Cash Collateral Report NEW")
    End Sub

    Private Sub cmnuClientDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuClientDetails.Click
        OpenClientReport(ofrmclientDetails, eReportViewType.ClientDetails, "Client Details")
    End Sub
#End Region

#Region "Requests"
    ''' <summary>Before a refresh the columns take the amount and number formats again.</summary>
    Private Sub SetDataFormat()
        FormatColumnDevXCol(ReportLayoutPath)
    End Sub

    ''' <summary>
    ''' The report request of the view: the client (or all clients) of the client code box, in the
    ''' segment of the view, sent with the message code named like the view.
    ''' </summary>
    Private Sub SendReq2Serv()
        Try
            Dim oCode As xCommonStruct.mdlStructures1.MessageCodes
            If Not [Enum].TryParse(m_ReportView.ToString, True, oCode) Then Exit Sub
            UpdateTitleStartRequest()
            SendClientPosnRequest(xtbClientCode.Text.Trim, oCode, m_sSeg, , Me)
            ShowActivity(Now.TimeOfDay.ToString() & ": " & Title & " Request", False, False)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The client ledger balances shown under the report, for the client in the box.</summary>
    Private Sub SendClientReq2Serv()
        Try
            If xtbClientCode.Text.Trim = "" Then Exit Sub
            SendClientPosnRequest(xtbClientCode.Text.Trim, xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub MyReportsDataReq()
        SendReq2Serv()
    End Sub

    Private Sub ShowAllCheckChanged()
        SendReq2Serv()
    End Sub

    Public Sub btnRetrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrive.Click, cmnuRefresh.Click
        SendReq4ReportsRefresh()
    End Sub
#End Region

End Class
End Namespace
