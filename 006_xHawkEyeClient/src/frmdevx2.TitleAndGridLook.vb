Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Title states"
    Public Sub UpdateTitlePopulatingData()
        ShowCaption(Me, Title & " : Populating Data.... ", Cursors.WaitCursor)
    End Sub

    Public Sub UpdateTitlePopulateDone()
        ShowCaption(Me, Title, Cursors.Default)
    End Sub

    Public Sub UpdateTitlePopulateDoneTimer()
        ShowCaption(Me, Title & " Refreshed at " & Now.ToString("dd-MMM-yyyy HH:mm:ss"), Cursors.Default)
    End Sub
#End Region

#Region "Grid look"
    ''' <summary>The green picture shows auto refresh on, the red one off.</summary>
    Private Sub ShowEnableAutoRefresh()
        ShowAutoRefreshState(PictureBoxGRefresh, pictureBoxRefresh, m_bEnableAutoRefresh, g_Timer)
    End Sub

    ''' <summary>Footer sums under the upper grid's numeric columns.</summary>
    Private Sub ShowColumnSummary(ByVal sName As String)
        ShowNumericColumnSums(GridControl1, GridView1)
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
        RestoreGridLayout(GridView1, sLayoutPath)
    End Sub
#End Region

End Class
End Namespace
