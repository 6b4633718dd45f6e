Namespace xHawkEyeClient
Partial Public Class frmCombinedClPosition
    Inherits System.Windows.Forms.Form

    ''' <summary>The segment of the client position the window asks for ("N", "B", ...).</summary>
    Public sSegment As String = ""
    Private m_sTitle As String = ""
    Private m_ReportType As eReportType
    ' Net quantity styles of the lower grid rows: short positions (negative) and long ones.
    Private m_ShortStyle As C1.Win.C1FlexGrid.CellStyle
    Private m_LongStyle As C1.Win.C1FlexGrid.CellStyle

#Region "Properties the openers set"
    ''' <summary>The window caption; the request and populate steps append their state to it.</summary>
    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal value As String)
            m_sTitle = value
            Me.Text = value
        End Set
    End Property

    ''' <summary>Which combined report this window shows.</summary>
    Public Property ReportType() As eReportType
        Get
            Return m_ReportType
        End Get
        Set(ByVal value As eReportType)
            m_ReportType = value
        End Set
    End Property
#End Region

#Region "Requests"
    ''' <summary>
    ''' Asks for the report of the window's type (the MessageCodes member named like it, else the
    ''' client position) for the client (sClientCd, or the client code box) in the window's
    ''' segment; the drill-down callers add the scrip-wise request of the lower grid.
    ''' </summary>
    Public Sub SendReportRequest()
        Try
            Dim sClient As String = If(String.IsNullOrEmpty(sClientCd), xtbClientCode.Text, sClientCd).Trim
            Dim oCode As xCommonStruct.mdlStructures1.MessageCodes
            If Not [Enum].TryParse(m_ReportType.ToString, True, oCode) Then oCode = xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST
            xtbClientCode.Text = sClient
            UpdateTitleStartRequest()
            SendClientPosnRequest(sClient, oCode, sSegment, , Me)
            ShowActivity(Now.TimeOfDay.ToString & ": " & Title & " Request :: " & sClient, False, False)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The client request of the drill-downs: the same client position request.</summary>
    Public Sub SendClientRequest()
        SendReportRequest()
    End Sub

    Private Sub btnRetrieve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrieve.Click
        sClientCd = xtbClientCode.Text.Trim
        SendReportRequest()
    End Sub

    Private Sub cmnuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuRefresh.Click
        SendReportRequest()
    End Sub
#End Region

#Region "Title states"
    Public Sub UpdateTitleStartRequest()
        ShowCaption(Me, Title & " : Data Requested.... ", Cursors.WaitCursor)
    End Sub

    Public Sub UpdateTitlePopulatingData()
        ShowCaption(Me, Title & " : Populating Data.... ", Cursors.WaitCursor)
    End Sub

    Public Sub UpdateTitlePopulateDone()
        ShowCaption(Me, Title, Cursors.Default)
    End Sub

    Public Sub ShowDivideDone()
        ShowCaption(Me, Title & " :  Figures In '" & g_iAmtDivideFactor & "'", Cursors.Default)
    End Sub
#End Region

#Region "Lower grid helpers"
    ''' <summary>Short (negative) net quantities in red, long ones in the grid's colour.</summary>
    Private Function ApplyStyle(ByVal oNetQty As Object) As C1.Win.C1FlexGrid.CellStyle
        If m_ShortStyle Is Nothing Then
            m_ShortStyle = c1fgLowerGrid.Styles.Add("ShortQty")
            m_ShortStyle.ForeColor = Color.Red
            m_LongStyle = c1fgLowerGrid.Styles.Add("LongQty")
            m_LongStyle.ForeColor = Color.Blue
        End If
        Dim dQty As Double = 0
        Double.TryParse(Convert.ToString(oNetQty), dQty)
        Return If(dQty < 0, m_ShortStyle, m_LongStyle)
    End Function

    ''' <summary>A total row under the lower grid's numeric columns.</summary>
    Private Sub DispTotals()
        With c1fgLowerGrid
            If .Rows.Count <= .Rows.Fixed Then Exit Sub
            Dim oTotal As C1.Win.C1FlexGrid.Row = .Rows.Add()
            Dim iLast As Integer = .Rows.Count - 1
            .Item(iLast, .Cols.Fixed) = "Total"
            For iCol As Integer = .Cols.Fixed + 1 To .Cols.Count - 1
                Dim dSum As Double = 0, bNum As Boolean = False
                For iRow As Integer = .Rows.Fixed To iLast - 1
                    Dim dVal As Double
                    If .Item(iRow, iCol) IsNot Nothing AndAlso Not TypeOf .Item(iRow, iCol) Is String _
                       AndAlso Double.TryParse(Convert.ToString(.Item(iRow, iCol)), dVal) Then
                        dSum += dVal
                        bNum = True
                    End If
                Next
                If bNum Then .Item(iLast, iCol) = dSum
            Next
        End With
    End Sub

    ''' <summary>After a refresh the lower grid is sorted again on the column the user sorted.</summary>
    Private Sub sortafterrefresh(ByVal iCols As Integer)
        Try
            With c1fgLowerGrid
                If .SortColumn IsNot Nothing AndAlso .SortColumn.Index < .Cols.Count Then
                    .Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, .SortColumn.Index)
                End If
            End With
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Table replies"
    ''' <summary>A table reply shown in the upper grid, read-only, columns sized to the data.</summary>
    Public Sub PopulateUpperTable(ByVal dtNew As DataTable)
        ShowTableInFlexGrid(Me, c1fgUpperGrid, dtNew, Title, AddressOf UpdateTitlePopulateDone)
    End Sub

    ''' <summary>A reply that no arm routes comes back to the window that asked: the upper grid shows it.</summary>
    Public Sub PopulateDtData(ByVal dtNew As DataTable)
        PopulateUpperTable(dtNew)
    End Sub

    Public Sub PopulateParamRequest(ByVal dtNew As DataTable)
        PopulateUpperTable(dtNew)
    End Sub

    Public Sub PopulateScripProdet(ByVal dtNew As DataTable)
        PopulateUpperTable(dtNew)
    End Sub

    ''' <summary>The arbitrage report file reply: its first table in the upper grid, the second (if any) in the lower.</summary>
    Public Sub PopulateArbitrageReport1File(ByVal dsNew As DataSet)
        If dsNew Is Nothing OrElse dsNew.Tables.Count = 0 Then Exit Sub
        PopulateUpperTable(dsNew.Tables(0))
        If dsNew.Tables.Count > 1 Then
            If Me.InvokeRequired Then
                Me.Invoke(New Action(Of DataTable)(Sub(dt) c1fgLowerGrid.DataSource = dt), dsNew.Tables(1))
            Else
                c1fgLowerGrid.DataSource = dsNew.Tables(1)
            End If
        End If
    End Sub
#End Region

#Region "Detail replies"
    ''' <summary>A detail reply table shown in the lower grid, read-only, with a total row.</summary>
    Public Sub PopulateLowerTable(ByVal dtNew As DataTable)
        ShowTableInFlexGrid(Me, c1fgLowerGrid, dtNew, Title, AddressOf UpdateTitlePopulateDone)
    End Sub

    ''' <summary>
    ''' The caption shows how many packets of a paged reply are still to come; zero restores the
    ''' plain title.
    ''' </summary>
    Public Sub DisplayCounter(ByVal iPktcount As Integer)
        ShowPacketsLeft(Me, Title, iPktcount)
    End Sub

    Public Sub ShowErrMsg(ByVal sErrMsg As String)
        ShowReportError(Me, Title, sErrMsg)
    End Sub
#End Region

End Class
End Namespace
