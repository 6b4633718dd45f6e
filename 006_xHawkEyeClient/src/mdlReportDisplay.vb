Namespace xHawkEyeClient
''' <summary>
''' The display steps the report windows share: caption states, the packet counter, a server
''' error, a reply table in a grid and the look of a DevExpress report grid. Each window's member
''' of the same name calls in here with its own form, grid and title.
''' </summary>
Public Module mdlReportDisplay

    ''' <summary>Sets the window caption and cursor (through Invoke off the UI thread).</summary>
    Public Sub ShowCaption(ByVal frm As Form, ByVal sText As String, ByVal oCursor As Cursor)
        If frm.InvokeRequired Then
            frm.Invoke(New Action(Of Form, String, Cursor)(AddressOf ShowCaption), frm, sText, oCursor)
            Exit Sub
        End If
        frm.Text = sText
        frm.Cursor = oCursor
    End Sub

    ''' <summary>
    ''' The caption shows how many packets of a paged reply are still to come; zero restores the
    ''' plain title.
    ''' </summary>
    Public Sub ShowPacketsLeft(ByVal frm As Form, ByVal sTitle As String, ByVal iPktcount As Integer)
        Try
            If frm.InvokeRequired Then
                frm.Invoke(New Action(Of Form, String, Integer)(AddressOf ShowPacketsLeft), frm, sTitle, iPktcount)
            ElseIf iPktcount = 0 Then
                frm.Text = sTitle
            Else
                frm.Text = sTitle & "::- Data Remaining :" & CStr(iPktcount) & " Packets."
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' A server error for the report of the window: the wait state ends and the message is shown
    ''' (in the status label too, where the window has one).
    ''' </summary>
    Public Sub ShowReportError(ByVal frm As Form, ByVal sTitle As String, ByVal sMsg As String, Optional ByVal oStatus As ToolStripItem = Nothing)
        Try
            If frm.InvokeRequired Then
                frm.Invoke(New Action(Of Form, String, String, ToolStripItem)(AddressOf ShowReportError), frm, sTitle, sMsg, oStatus)
                Exit Sub
            End If
            frm.Cursor = Cursors.Default
            frm.Text = sTitle
            If oStatus IsNot Nothing Then oStatus.Text = sMsg
            MessageBox.Show(frm, sMsg, sTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Shows a reply table in a flex grid (read-only, columns sized to the data); done then ends
    ''' the window's wait state and the completion goes to the activity log.
    ''' </summary>
    Public Sub ShowTableInFlexGrid(ByVal frm As Form, ByVal grd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal dtNew As DataTable, ByVal sTitle As String, ByVal done As Action)
        If frm.InvokeRequired Then
            frm.Invoke(New Action(Of Form, C1.Win.C1FlexGrid.C1FlexGrid, DataTable, String, Action)(AddressOf ShowTableInFlexGrid), frm, grd, dtNew, sTitle, done)
            Exit Sub
        End If
        Try
            grd.DataSource = dtNew
            grd.AllowEditing = False
            grd.AutoSizeCols()
            done()
            ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> " & sTitle, False, False)
        Catch ex As Exception
            frm.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>True when iRow is a data row of the grid; otherwise the user is told to pick one.</summary>
    Public Function IsDataRowPicked(ByVal frm As Form, ByVal grd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal iRow As Integer) As Boolean
        If iRow >= grd.Rows.Fixed AndAlso iRow < grd.Rows.Count Then Return True
        MessageBox.Show(frm, "Select a row first.", frm.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

    ''' <summary>Binds a reply table to a DevExpress report grid: no column editing, a footer, no auto width.</summary>
    Public Sub BindReportGrid(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal dtNew As DataTable)
        grd.DataSource = Nothing
        grd.DataSource = dtNew
        gv.OptionsView.ColumnAutoWidth = False
        gv.OptionsView.ShowFooter = True
        For iCol As Integer = 0 To gv.Columns.Count - 1
            gv.Columns(iCol).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>The green picture shows auto refresh on (and the window's timer running), the red one off.</summary>
    Public Sub ShowAutoRefreshState(ByVal picOn As Control, ByVal picOff As Control, ByVal bEnableAutoRefresh As Boolean, ByVal oTimer As System.Timers.Timer)
        picOn.Visible = bEnableAutoRefresh AndAlso oTimer IsNot Nothing AndAlso oTimer.Enabled
        picOff.Visible = Not picOn.Visible
    End Sub

    ''' <summary>The column layout the user saved for a report (a layout file under Output Files).</summary>
    Public Sub RestoreGridLayout(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal sLayoutPath As String)
        Try
            If IO.File.Exists(sLayoutPath & ".xml") Then gv.RestoreLayoutFromXml(sLayoutPath & ".xml")
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Footer sums under the numeric columns of a report grid.</summary>
    Public Sub ShowNumericColumnSums(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            For Each oCol As DevExpress.XtraGrid.Columns.GridColumn In gv.Columns
                If IsNumericGridColumn(grd, oCol) Then
                    oCol.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    oCol.SummaryItem.DisplayFormat = "{0:n2}"
                End If
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The data type of a grid column in the bound table (String where the table lacks it).</summary>
    Public Function GridColumnType(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal oCol As DevExpress.XtraGrid.Columns.GridColumn) As Type
        Dim dtSrc As DataTable = TryCast(grd.DataSource, DataTable)
        If dtSrc Is Nothing OrElse Not dtSrc.Columns.Contains(oCol.FieldName) Then Return GetType(String)
        Return dtSrc.Columns(oCol.FieldName).DataType
    End Function

    Public Function IsNumericGridColumn(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal oCol As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim oType As Type = GridColumnType(grd, oCol)
        Return oType Is GetType(Double) OrElse oType Is GetType(Decimal) OrElse oType Is GetType(Single) _
            OrElse oType Is GetType(Integer) OrElse oType Is GetType(Long) OrElse oType Is GetType(Short)
    End Function

    ''' <summary>
    ''' Sends a client position request (the login of the data requests, the client, optionally
    ''' the segment and the zero-rows flag) with the given message code. A report window that asks
    ''' (oAsker) gets the reply under that same code when no arm of ProcessDataHawkEye routes it.
    ''' </summary>
    Public Sub SendClientPosnRequest(ByVal sClient As String, ByVal oCode As xCommonStruct.mdlStructures1.MessageCodes, Optional ByVal sSegment As String = Nothing, Optional ByVal iDataWithZero As Integer = 0, Optional ByVal oAsker As Form = Nothing)
        If oAsker IsNot Nothing Then RememberReportAsker(oCode, oAsker)
        Dim objReq As New ClientPosnRequest
        objReq.LoginID = GetLoginIDForDataReq().Trim
        objReq.ClientCode = sClient
        If sSegment IsNot Nothing Then objReq.Segment = sSegment
        objReq.DataWithZero = iDataWithZero
        SendData2Server(objReq, oCode, -1)
    End Sub

End Module
End Namespace
