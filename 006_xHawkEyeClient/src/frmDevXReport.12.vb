Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Title states"
    Public Sub UpdateTitleStartRequest()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateTitleStartRequest))
            Exit Sub
        End If
        Me.Text = Title & " : Data Requested.... "
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Public Sub UpdateTitlePopulatingData()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateTitlePopulatingData))
            Exit Sub
        End If
        Me.Text = Title & " : Populating Data.... "
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Public Sub UpdateTitlePopulateDone()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateTitlePopulateDone))
            Exit Sub
        End If
        Me.Text = Title & " Refreshed at " & Now.ToString("dd-MMM-yyyy hh:mm:ss")
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Grid look"
    ''' <summary>The green picture shows auto refresh on, the red one off.</summary>
    Private Sub ShowEnableAutoRefresh()
        PictrBoxGrefresh.Visible = m_bEnableAutoRefresh AndAlso g_Timer.Enabled
        PictrBoxRefresh.Visible = Not PictrBoxGrefresh.Visible
    End Sub

    ''' <summary>The column layout the user saved for this report (a layout file under Output Files).</summary>
    Private Sub RestoreLayout(ByVal sLayoutPath As String)
        Try
            If IO.File.Exists(sLayoutPath & ".xml") Then GridView1.RestoreLayoutFromXml(sLayoutPath & ".xml")
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Footer sums under the numeric columns.</summary>
    Private Sub ShowColumnSummary(ByVal sName As String)
        Try
            For Each oCol As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                If IsNumericColumn(oCol) Then
                    oCol.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    oCol.SummaryItem.DisplayFormat = "{0:n2}"
                End If
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Sums of the numeric columns in each group row as well.</summary>
    Private Sub AddGroupSummary(ByVal sName As String)
        Try
            GridView1.GroupSummary.Clear()
            For Each oCol As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                If IsNumericColumn(oCol) Then GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, oCol.FieldName, oCol, "{0:n2}")
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Amount format on the decimal columns, number format on the whole-number ones.</summary>
    Private Sub FormatColumnDevXCol(ByVal sName As String)
        Try
            For Each oCol As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                Dim oType As Type = ColumnType(oCol)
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

    Private Function ColumnType(ByVal oCol As DevExpress.XtraGrid.Columns.GridColumn) As Type
        Dim dtSrc As DataTable = TryCast(grdCtrlRMSReport.DataSource, DataTable)
        If dtSrc Is Nothing OrElse Not dtSrc.Columns.Contains(oCol.FieldName) Then Return GetType(String)
        Return dtSrc.Columns(oCol.FieldName).DataType
    End Function

    Private Function IsNumericColumn(ByVal oCol As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim oType As Type = ColumnType(oCol)
        Return oType Is GetType(Double) OrElse oType Is GetType(Decimal) OrElse oType Is GetType(Single) _
            OrElse oType Is GetType(Integer) OrElse oType Is GetType(Long) OrElse oType Is GetType(Short)
    End Function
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
            If Not [Enum].TryParse(m_ReportView.ToString, oCode) Then Exit Sub
            Dim objReq As New ClientPosnRequest
            objReq.LoginID = GetLoginIDForDataReq().Trim
            objReq.ClientCode = xtbClientCode.Text.Trim
            objReq.Segment = m_sSeg
            UpdateTitleStartRequest()
            SendData2Server(objReq, oCode, -1)
            ShowActivity(Now.TimeOfDay.ToString() & ": " & Title & " Request", False, False)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The client ledger balances shown under the report, for the client in the box.</summary>
    Private Sub SendClientReq2Serv()
        Try
            If xtbClientCode.Text.Trim = "" Then Exit Sub
            Dim objReq As New ClientPosnRequest
            objReq.LoginID = GetLoginIDForDataReq().Trim
            objReq.ClientCode = xtbClientCode.Text.Trim
            SendData2Server(objReq, xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST, -1)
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
