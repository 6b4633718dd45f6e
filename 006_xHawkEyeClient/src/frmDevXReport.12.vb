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
        ShowCaption(Me, Title & " Refreshed at " & Now.ToString("dd-MMM-yyyy hh:mm:ss"), Cursors.Default)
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
            RestoreLayout(ReportLayoutPath)
            ShowEnableAutoRefresh()
            SendReq4ReportsRefresh()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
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
            SendClientPosnRequest(xtbClientCode.Text.Trim, oCode, m_sSeg)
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

    Public Sub btnRetrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrive.Click
        SendReq4ReportsRefresh()
    End Sub
#End Region

End Class
End Namespace
