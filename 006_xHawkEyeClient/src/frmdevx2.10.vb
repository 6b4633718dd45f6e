Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Title states"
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
        Me.Text = Title
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub UpdateTitlePopulateDoneTimer()
        If Me.InvokeRequired Then
            Me.Invoke(New dg_UpdateTitlePopulateDoneTimer(AddressOf UpdateTitlePopulateDoneTimer))
            Exit Sub
        End If
        Me.Text = Title & " Refreshed at " & Now.ToString("dd-MMM-yyyy hh:mm:ss")
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Grid look"
    ''' <summary>The green picture shows auto refresh on, the red one off.</summary>
    Private Sub ShowEnableAutoRefresh()
        PictureBoxGRefresh.Visible = m_bEnableAutoRefresh AndAlso g_Timer IsNot Nothing AndAlso g_Timer.Enabled
        pictureBoxRefresh.Visible = Not PictureBoxGRefresh.Visible
    End Sub

    ''' <summary>Footer sums under the upper grid's numeric columns.</summary>
    Private Sub ShowColumnSummary(ByVal sName As String)
        Try
            Dim dtSrc As DataTable = TryCast(GridControl1.DataSource, DataTable)
            If dtSrc Is Nothing Then Exit Sub
            For Each oCol As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                If dtSrc.Columns.Contains(oCol.FieldName) Then
                    Dim oType As Type = dtSrc.Columns(oCol.FieldName).DataType
                    If oType Is GetType(Double) OrElse oType Is GetType(Decimal) OrElse oType Is GetType(Single) _
                       OrElse oType Is GetType(Integer) OrElse oType Is GetType(Long) OrElse oType Is GetType(Short) Then
                        oCol.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                        oCol.SummaryItem.DisplayFormat = "{0:n2}"
                    End If
                End If
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>A numeric display format on one column; a column the report lacks is skipped.</summary>
    Private Sub FormatDevXCol(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn, ByVal sFormat As String)
        Try
            If Not IsNothing(Col) Then
                Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Col.DisplayFormat.FormatString = sFormat
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The column layout the user saved for this report (a layout file under Output Files).</summary>
    Private Sub RestoreLayoutXML(ByVal sLayoutPath As String)
        Try
            If IO.File.Exists(sLayoutPath & ".xml") Then GridView1.RestoreLayoutFromXml(sLayoutPath & ".xml")
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

End Class
End Namespace
