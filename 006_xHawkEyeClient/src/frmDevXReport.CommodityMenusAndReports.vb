' Handles the commodity context-menu actions and the data-loading routines of the report form. The
' two menu handlers read the client code of the focused grid row, open a new child form in
' commodity position or commodity margin view, and send a request for that client to the server.
' The Populate methods each take a DataTable, move to the UI thread when called from another
' thread, rebind grdCtrlRMSReport to the table and give every column the same read-only,
' amount-formatted setup. Report5 data first passes through Formatdt, which zeroes repeated margin
' figures before binding.
#Region "Imports"

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.Utils
Imports System.Threading

Imports System.Data.OleDb

Imports Microsoft.Win32

Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports Microsoft.Office.Interop

Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Imports ClassLibrary.mdlCommon
Imports System.Timers
Imports UTIL.mdlLog
Imports xHawkeyeClientUtil.mdlClientUtil

#End Region ' Imports

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#Region "Variables"

#End Region ' Variables

#Region "Controls"
#End Region ' Controls


#End Region ' Declarations

    ''' <summary>
    ''' Opens the commodity client position view for the client in the focused row.
    ''' ofrmCommodityPosn acts as a single slot: a new form is created only when there is none or it
    ''' is disposed or hidden. A visible position form therefore blocks a second one and is not
    ''' brought forward. The four report views run identical steps, and any other m_ReportView does
    ''' nothing.
    ''' </summary>
    Private Sub cmnuCombinedPosn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCombinedPosn.Click
        Try
            Dim l_clientcode As String = Nothing
            Select Case m_ReportView
                Case eReportViewType.Report1
                    ' A missing focused row or a Code value that cannot become a String throws
                    ' here, so the Catch logs it and no form opens.
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityPosn Is Nothing OrElse ofrmCommodityPosn.IsDisposed = True) OrElse ofrmCommodityPosn.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ofrmCommodityPosn = New frmDevXReport(eReportViewType.CommodityPosn)
                            ' The form is parented to the main MDI window before Show, so it opens
                            ' as a child there.
                            ofrmCommodityPosn.MdiParent = g_objMDIMain
                            ofrmCommodityPosn.Title = "Commodity Client Position"
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ' The text box shows the trimmed code, while the request carries the
                            ' code exactly as read from the row.
                            ofrmCommodityPosn.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ' The form is shown and brought forward before SendData2Server runs,
                            ' so it already exists on screen when the request is sent.
                            ofrmCommodityPosn.Show()
                            ofrmCommodityPosn.BringToFront()
                            ' The position and margin handlers differ only in this message code,
                            ' the title and the view type given to the new form.
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityPosn, -1)
                        End If
                    End If

                ' The Report2, Report5 and report6 branches repeat the Report1 steps unchanged.
                Case eReportViewType.Report2
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityPosn Is Nothing OrElse ofrmCommodityPosn.IsDisposed = True) OrElse ofrmCommodityPosn.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ofrmCommodityPosn = New frmDevXReport(eReportViewType.CommodityPosn)
                            ofrmCommodityPosn.MdiParent = g_objMDIMain
                            ofrmCommodityPosn.Title = "Commodity Client Position"
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ofrmCommodityPosn.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ofrmCommodityPosn.Show()
                            ofrmCommodityPosn.BringToFront()
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityPosn, -1)
                        End If
                    End If

                Case eReportViewType.Report5
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityPosn Is Nothing OrElse ofrmCommodityPosn.IsDisposed = True) OrElse ofrmCommodityPosn.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ofrmCommodityPosn = New frmDevXReport(eReportViewType.CommodityPosn)
                            ofrmCommodityPosn.MdiParent = g_objMDIMain
                            ofrmCommodityPosn.Title = "Commodity Client Position"
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ofrmCommodityPosn.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ofrmCommodityPosn.Show()
                            ofrmCommodityPosn.BringToFront()
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityPosn, -1)
                        End If
                    End If

                Case eReportViewType.report6
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityPosn Is Nothing OrElse ofrmCommodityPosn.IsDisposed = True) OrElse ofrmCommodityPosn.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ofrmCommodityPosn = New frmDevXReport(eReportViewType.CommodityPosn)
                            ofrmCommodityPosn.MdiParent = g_objMDIMain
                            ofrmCommodityPosn.Title = "Commodity Client Position"
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ofrmCommodityPosn.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ofrmCommodityPosn.Show()
                            ofrmCommodityPosn.BringToFront()
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityPosn, -1)
                        End If
                    End If
            End Select
        Catch ex As Exception
            ' Errors are logged with the current method's identity and nothing is shown to the
            ' user, so a failing click simply has no effect.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the commodity combined margin view for the focused row's client. It follows the same
    ''' single-form rule as the position handler, using ofrmCommodityMargin as its own slot. Because
    ''' of this, a position form and a margin form can be open together.
    ''' </summary>
    Private Sub cmnuCommodityMargin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCommodityMargin.Click
        Try
            Dim l_clientcode As String = Nothing
            Select Case m_ReportView
                Case eReportViewType.Report1
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityMargin Is Nothing OrElse ofrmCommodityMargin.IsDisposed = True) OrElse ofrmCommodityMargin.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ' The form is built for the CommodityMargin view, and the request
                            ' below uses the matching message code.
                            ofrmCommodityMargin = New frmDevXReport(eReportViewType.CommodityMargin)
                            ofrmCommodityMargin.MdiParent = g_objMDIMain
                            ofrmCommodityMargin.Title = "Commodity Combined Margin"
                            ' The position request structure is reused for the margin request, and
                            ' only its client code is filled in.
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ofrmCommodityMargin.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ofrmCommodityMargin.Show()
                            ofrmCommodityMargin.BringToFront()
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityMargin, -1)
                        End If
                    End If

                Case eReportViewType.Report2
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityMargin Is Nothing OrElse ofrmCommodityMargin.IsDisposed = True) OrElse ofrmCommodityMargin.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ofrmCommodityMargin = New frmDevXReport(eReportViewType.CommodityMargin)
                            ofrmCommodityMargin.MdiParent = g_objMDIMain
                            ofrmCommodityMargin.Title = "Commodity Combined Margin"
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ofrmCommodityMargin.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ofrmCommodityMargin.Show()
                            ofrmCommodityMargin.BringToFront()
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityMargin, -1)
                        End If
                    End If

                Case eReportViewType.Report5
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityMargin Is Nothing OrElse ofrmCommodityMargin.IsDisposed = True) OrElse ofrmCommodityMargin.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ofrmCommodityMargin = New frmDevXReport(eReportViewType.CommodityMargin)
                            ofrmCommodityMargin.MdiParent = g_objMDIMain
                            ofrmCommodityMargin.Title = "Commodity Combined Margin"
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ofrmCommodityMargin.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ofrmCommodityMargin.Show()
                            ofrmCommodityMargin.BringToFront()
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityMargin, -1)
                        End If
                    End If

                Case eReportViewType.report6
                    l_clientcode = GridView1.GetDataRow(GridView1.FocusedRowHandle)("Code")
                    If (ofrmCommodityMargin Is Nothing OrElse ofrmCommodityMargin.IsDisposed = True) OrElse ofrmCommodityMargin.Visible = False Then
                        If (m_iCurrRow <> -1 Or m_iCurrRow <> 0) And l_clientcode.Trim <> "" Then
                            ofrmCommodityMargin = New frmDevXReport(eReportViewType.CommodityMargin)
                            ofrmCommodityMargin.MdiParent = g_objMDIMain
                            ofrmCommodityMargin.Title = "Commodity Combined Margin"
                            Dim l_ClientPosnRe As ClientPosnRequest
                            ofrmCommodityMargin.xtbClientCd.Text = l_clientcode.Trim
                            l_ClientPosnRe.ClientCode = l_clientcode
                            ofrmCommodityMargin.Show()
                            ofrmCommodityMargin.BringToFront()
                            SendData2Server(l_ClientPosnRe, MessageCodes.CommodityMargin, -1)
                        End If
                    End If
            End Select
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Expiry selection applies only to the first filter option. Any other choice, including no
    ''' selection (index -1), disables cmbExpiry.
    ''' </summary>
    Private Sub cmbFilter1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter1.SelectedIndexChanged
        Try
            If cmbFilter1.SelectedIndex = 0 Then
                cmbExpiry.Enabled = True
            Else
                cmbExpiry.Enabled = False
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#Region "DealMoneyReport"
    ''' <summary>
    ''' Binds the deal money table. When called from a worker thread, it re-enters itself on the UI
    ''' thread through a synchronous Invoke, so the caller waits until binding finishes.
    ''' </summary>
    Public Sub PopulateDealMoneyReport(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then

            Dim d As New dg_PopulateDealMoneyReport(AddressOf PopulateDealMoneyReport)
            Me.Invoke(d, New Object() {dtNew})
        Else
            Try
                ' Even and odd row appearances are switched off before each rebind, as in every
                ' Populate method here.
                GridView1.OptionsView.EnableAppearanceEvenRow = False
                GridView1.OptionsView.EnableAppearanceOddRow = False
                ' The old binding is dropped before the title shows the loading state and the new
                ' table is attached.
                grdCtrlRMSReport.DataSource = Nothing

                UpdateTitlePopulatingData()
                grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
                grdCtrlRMSReport.DataSource = dtNew
                UpdateTitlePopulateDone()
                GridView1.OptionsView.ShowAutoFilterRow = True
                ' Every column in the view is made read-only and given the shared amount format
                ' from mdlCommon.g_AMTFORMAT.
                For i As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(i).OptionsColumn.AllowEdit = False
                    FormatDevXCol(GridView1.Columns(i), mdlCommon.g_AMTFORMAT)
                Next
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> DealMoneyReport", False, False)
                ' The count is taken only after binding and formatting, so it describes the new
                ' table.
                tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
                ' Each Populate method passes its own report key here, so the settings of one
                ' report do not mix with another's.
                CallShowActivity(regKeyDealMoneyreport)
            Catch ex As Exception
                ' On a failed load, the cursor goes back to the default and the error is logged,
                ' and the grid may be left partly set up.
                Me.Cursor = Cursors.Default
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
    End Sub
#End Region


#Region "Report 1"
    ''' <summary>
    ''' Binds the Report1 table. It follows the same steps as the other loaders and adds timer
    ''' re-enabling, colour rules, saved layout restore, refresh flag reset and left-pinned identity
    ''' columns.
    ''' </summary>
    Public Sub PopulateReport1(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateReport1(AddressOf PopulateReport1)
            Me.Invoke(d, New Object() {dtNew})
        Else
            Try
                ' g_Timer is enabled only when g_bCanReq4Data is True. A False value leaves the
                ' timer as it is instead of stopping it.
                If g_bCanReq4Data Then g_Timer.Enabled = g_bCanReq4Data
                GridView1.OptionsView.EnableAppearanceEvenRow = False
                GridView1.OptionsView.EnableAppearanceOddRow = False
                grdCtrlRMSReport.DataSource = Nothing

                UpdateTitlePopulatingData()
                grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
                grdCtrlRMSReport.DataSource = dtNew
                UpdateTitlePopulateDone()
                GridView1.OptionsView.ShowAutoFilterRow = True
                For i As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(i).OptionsColumn.AllowEdit = False
                    FormatDevXCol(GridView1.Columns(i), mdlCommon.g_AMTFORMAT)
                Next
                ' The colour rules run after all columns have their format, so they act on the
                ' final column set.
                ApplyColorDevex()
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Report1", False, False)
                tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
                ' The saved layout is restored after binding and formatting, so stored column
                ' settings are laid over the defaults set above.
                RestoreLayout(regKeyreport1)
                ' m_bRefresh is cleared before ShowEnableAutoRefresh runs, so that call sees the
                ' load as finished.
                m_bRefresh = False
                ShowEnableAutoRefresh()
                ShowActivityMet()
                ' Identity columns are pinned only when dtNew contains them, and this runs after
                ' RestoreLayout, so the pinning holds whatever the saved layout says.
                If dtNew.Columns.IndexOf("ClientCode") <> -1 Then GridView1.Columns.ColumnByFieldName("ClientCode").Fixed = FixedStyle.Left
                If dtNew.Columns.IndexOf("ClientName") <> -1 Then GridView1.Columns.ColumnByFieldName("CLIENTNAME").Fixed = FixedStyle.Left
                If dtNew.Columns.IndexOf("BranchName") <> -1 Then GridView1.Columns.ColumnByFieldName("BRANCHNAME").Fixed = FixedStyle.Left
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Binds the Report2 table using exactly the deal money steps, with regKeyreport2 as its key.
    ''' </summary>
    Public Sub PopulateReport2(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateReport2(AddressOf PopulateReport2)
            Me.Invoke(d, New Object() {dtNew})
        Else
            Try
                GridView1.OptionsView.EnableAppearanceEvenRow = False
                GridView1.OptionsView.EnableAppearanceOddRow = False
                grdCtrlRMSReport.DataSource = Nothing

                UpdateTitlePopulatingData()
                grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
                grdCtrlRMSReport.DataSource = dtNew
                UpdateTitlePopulateDone()
                GridView1.OptionsView.ShowAutoFilterRow = True
                For i As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(i).OptionsColumn.AllowEdit = False
                    FormatDevXCol(GridView1.Columns(i), mdlCommon.g_AMTFORMAT)
                Next
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Report2", False, False)
                tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
                CallShowActivity(regKeyreport2)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Zeroes repeated margin figures so each client's margin shows once per run of matching rows.
    ''' It walks the rows in order and keeps the last kept client code and span margin. For example,
    ''' with rows (A,500), (A,500), (A,300), (B,300), only the second row has spanmgn, Exposuremgn
    ''' and AddMgn set to 0. The third row differs in span margin, and the fourth differs in client.
    ''' The rows must arrive grouped by client for this to work. The table is changed in place and
    ''' also returned.
    ''' </summary>
    Private Function Formatdt(ByVal dt As DataTable) As DataTable
        Formatdt = dt
        Try
            Dim ldblSpanmgn As Double = 0
            Dim l_clientcode As String = ""
            With dt
                ' If either column is absent, the table is returned untouched.
                If .Columns.Contains("Clientcode") AndAlso .Columns.Contains("Spanmgn") Then
                    For i As Integer = 0 To .Rows.Count - 1
                        ' A row is kept when its span margin or client code differs from the
                        ' tracked pair, and it then becomes the new reference.
                        If ldblSpanmgn <> Conv2Dbl(.Rows(i)("spanmgn")) OrElse l_clientcode <> Conv2Str(.Rows(i)("clientcode")) Then
                            l_clientcode = Conv2Str(.Rows(i)("clientcode"))
                            ldblSpanmgn = Conv2Dbl(.Rows(i)("spanmgn"))
                        Else
                            ' The Else branch leaves the trackers alone, so a run of identical
                            ' rows is always compared against the first row of that run.
                            .Rows(i)("spanmgn") = "0"
                            .Rows(i)("Exposuremgn") = "0"
                            .Rows(i)("AddMgn") = "0"
                        End If
                    Next
                    ' AcceptChanges commits the edits, so the grid receives these rows as
                    ' unchanged, not modified.
                    .AcceptChanges()
                    Formatdt = dt
                End If
            End With
        Catch ex As Exception
            ' On an error, the table is returned in whatever state the loop left it, because the
            ' result was set to dt at the start.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function

    Public Sub PopulateReport5(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateReport5(AddressOf PopulateReport5)
            Me.Invoke(d, New Object() {dtNew})
        Else
            Try
                GridView1.OptionsView.EnableAppearanceEvenRow = False
                GridView1.OptionsView.EnableAppearanceOddRow = False
                grdCtrlRMSReport.DataSource = Nothing
                UpdateTitlePopulatingData()
                grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
                ' Formatdt runs after the grid is cleared and before binding, so the grid only
                ' ever sees the zeroed margins.
                dtNew = Formatdt(dtNew)
                grdCtrlRMSReport.DataSource = dtNew
                UpdateTitlePopulateDone()

                GridView1.OptionsView.ShowAutoFilterRow = True
                For i As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(i).OptionsColumn.AllowEdit = False
                    FormatDevXCol(GridView1.Columns(i), mdlCommon.g_AMTFORMAT)
                Next
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Report5", False, False)
                tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
                CallShowActivity(regKeyreport5)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Binds the report6 table with the same steps as Report2, using regKeyreport6 as its key.
    ''' </summary>
    Public Sub Populatereport6(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_Populatereport6(AddressOf Populatereport6)
            Me.Invoke(d, New Object() {dtNew})
        Else
            Try
                GridView1.OptionsView.EnableAppearanceEvenRow = False
                GridView1.OptionsView.EnableAppearanceOddRow = False
                grdCtrlRMSReport.DataSource = Nothing

                UpdateTitlePopulatingData()
                grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
                grdCtrlRMSReport.DataSource = dtNew
                UpdateTitlePopulateDone()
                GridView1.OptionsView.ShowAutoFilterRow = True
                For i As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(i).OptionsColumn.AllowEdit = False
                    FormatDevXCol(GridView1.Columns(i), mdlCommon.g_AMTFORMAT)
                Next
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> report6", False, False)
                tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
                CallShowActivity(regKeyreport6)

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
    End Sub

End Class
End Namespace
