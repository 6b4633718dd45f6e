' Binds report DataTables to one DevExpress grid (grdCtrlRMSReport, configured through GridView1)
' for several risk, pledge, commodity and open-interest reports, and fills the cmbExpiry list with
' pledge history dates. Every public Populate method first checks InvokeRequired and, from a
' background thread, re-runs itself on the UI thread through its matching delegate, so callers may
' pass tables from worker threads. The grid methods use one of two binding patterns: the risk
' monitor and commodity ITM/OTM ones keep the existing columns, unbind and rebind; the others
' clear the columns, bind an empty table, then bind the new table and best-fit the widths. After
' binding, each grid method shows the auto-filter row, makes all columns read-only and writes a
' status message and the row count to tlpTotalRows. Failures reset the cursor and are passed to
' ErrorLog_Common rather than rethrown.
Imports ClientServer.ClsGlobal
Imports ClientServer.clsUserInterface
Imports C1.Win.C1FlexGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports System.Threading
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.Office.Interop
Imports DevExpress.XtraPivotGrid
Imports System.Reflection
Imports UTIL
Imports UTIL.clsResize
Imports xHawkEyeClient.DXReportsGlobal

Imports DevExpress.XtraEditors.Repository

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid shared by every report method in this file, so each call replaces whatever report was
    ''' shown before; WithEvents lets handlers elsewhere in the class react to its events.
    ''' </summary>
    Private WithEvents grdCtrlRMSReport As DevExpress.XtraGrid.GridControl

#Region "Populate dg Report"
    ''' <summary>
    ''' Shows the online risk monitor table with amount and percentage formatting applied to named
    ''' columns, then turns on auto refresh for this report.
    ''' </summary>
    Public Sub PopulateOnlineRiskMonitor(ByVal dtNew As DataTable)
        ' Invoke is synchronous, so the worker thread waits until the UI-thread call has finished;
        ' Exit Sub stops the background call from touching controls itself.
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateOnlineRiskMonitor(AddressOf PopulateOnlineRiskMonitor)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            ' Turns off the even and odd row appearances so rows are not drawn with alternating
            ' styles for this report.
            GridView1.OptionsView.EnableAppearanceEvenRow = False
            GridView1.OptionsView.EnableAppearanceOddRow = False

            ' Unbinding first means the grid holds no data while the title shows the populating
            ' state; columns are not cleared here, unlike the rebuild pattern used by the pledge
            ' and combined reports.
            grdCtrlRMSReport.DataSource = Nothing
            Me.UpdateTitlePopulatingData()

            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            ' Runs after binding so it covers every column that exists once dtNew is attached;
            ' users can filter but cannot edit cells.
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            ' Formats are applied by column caption as text, so each name must match a column in
            ' dtNew exactly, including spaces, "%" and "/".
            FormatDevXCol(GridView1.Columns("BrokingLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("NBFCLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("SEBIMTFLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("BODLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("Unclearedchques"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("TodaysPayin/Payout"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrGrossColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrMezzColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrJMColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrVARColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrGroupIColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("TodaysCashTrade"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("ShortSelling"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CollateralINCDECR"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrSpan"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrExposure"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrAddExpMgn"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("FNOMTM"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("NetPremium"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("OptionMTM"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("OptLiqValue"), g_AMTFORMAT)

            ' Coverage columns use the percentage format instead of the amount format used for the
            ' ledger and collateral columns above.
            FormatDevXCol(GridView1.Columns("% GROSS COVERAGE"), g_PERFORMAT)
            FormatDevXCol(GridView1.Columns("% JM COVERAGE"), g_PERFORMAT)
            FormatDevXCol(GridView1.Columns("% VAR COVERAGE"), g_PERFORMAT)

            FormatDevXCol(GridView1.Columns("% MEZZ COVERAGE"), g_PERFORMAT)
            FormatDevXCol(GridView1.Columns("% Group1 COVERAGE"), g_PERFORMAT)


            ' The time of day prefixes the message so successive refreshes can be told apart in
            ' the activity log.
            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Online Risk Monitor Report", False, False)
            ' The count comes from the view just after binding; for example a 250-row table gives
            ' "Total Records --> 250".
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
            ' Records the activity under the online risk monitor registry key, the same key used
            ' by the family variant below.
            CallShowActivity(regKeyOnlineRiskMonitor)
            ' Only the two risk monitor methods call this, so only those reports re-enable auto
            ' refresh after a load.
            Call ShowEnableAutoRefresh()

        Catch ex As Exception
            ' The success path never changes the cursor, so this only undoes a wait cursor set
            ' elsewhere before the failure.
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as PopulateOnlineRiskMonitor but without the CurrMezzColl amount format, while
    ''' still formatting "% MEZZ COVERAGE"; it logs the same message and uses the same registry key,
    ''' so the activity log does not tell the two apart.
    ''' </summary>
    Public Sub PopulateOnlineRiskMonitorFamily(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateOnlineRiskMonitorFamily(AddressOf PopulateOnlineRiskMonitorFamily)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            GridView1.OptionsView.EnableAppearanceEvenRow = False
            GridView1.OptionsView.EnableAppearanceOddRow = False

            grdCtrlRMSReport.DataSource = Nothing
            Me.UpdateTitlePopulatingData()

            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            FormatDevXCol(GridView1.Columns("BrokingLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("NBFCLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("SEBIMTFLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("BODLedger"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("Unclearedchques"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("TodaysPayin/Payout"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrGrossColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrJMColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrVARColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrGroupIColl"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("TodaysCashTrade"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("ShortSelling"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CollateralINCDECR"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrSpan"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrExposure"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("CurrAddExpMgn"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("FNOMTM"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("NetPremium"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("OptionMTM"), g_AMTFORMAT)
            FormatDevXCol(GridView1.Columns("OptLiqValue"), g_AMTFORMAT)

            FormatDevXCol(GridView1.Columns("% GROSS COVERAGE"), g_PERFORMAT)
            FormatDevXCol(GridView1.Columns("% JM COVERAGE"), g_PERFORMAT)
            FormatDevXCol(GridView1.Columns("% VAR COVERAGE"), g_PERFORMAT)

            FormatDevXCol(GridView1.Columns("% MEZZ COVERAGE"), g_PERFORMAT)
            FormatDevXCol(GridView1.Columns("% Group1 COVERAGE"), g_PERFORMAT)


            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Online Risk Monitor Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
            CallShowActivity(regKeyOnlineRiskMonitor)
            Call ShowEnableAutoRefresh()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuild pattern: the view's columns are discarded so the new table's own columns are
    ''' generated instead of keeping the previous report's layout.
    ''' </summary>
    Public Sub PopulatePledgeHistory(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulatePledgeHistory(AddressOf PopulatePledgeHistory)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            ' Clearing the columns and populating from a plain Object leaves the view with no
            ' columns before the empty table is bound.
            GridView1.Columns.Clear()
            GridView1.PopulateColumns(New Object())
            ' Binding an empty table and refreshing makes the grid show nothing while the title
            ' reports that data is loading; the real table is bound only afterwards.
            grdCtrlRMSReport.DataSource = New DataTable()
            Me.UpdateTitlePopulatingData()
            grdCtrlRMSReport.RefreshDataSource()
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            ' A second refresh after attaching dtNew makes the view read the new rows before the
            ' widths are measured.
            grdCtrlRMSReport.RefreshDataSource()
            ' Fits column widths to the loaded content; no per-column number formats are applied
            ' in this pattern, so values show with their default formatting.
            GridView1.BestFitColumns()
            UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            ' Unlike the risk monitor methods, no registry activity key is recorded and auto
            ' refresh is not re-enabled here.
            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Pledge Historical Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cmbExpiry with one value/description pair per row, taking SrNo as the value and DataDt
    ''' as the text; the grid is not touched.
    ''' </summary>
    Public Sub PopulatePledgeHistDates(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulatePledgeHistDates(AddressOf PopulatePledgeHistDates)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Clearing first means an empty table leaves the list empty rather than showing dates
            ' from an earlier call.
            cmbExpiry.Items.Clear()

            For Idx As Integer = 0 To dtNew.Rows.Count - 1
                ' Both columns are read by name and converted with ToString; a missing column
                ' throws part way through and leaves the list partly filled, and a null table
                ' fails before any item is added, with both cases logged by the catch block.
                cmbExpiry.Items.Add(New ClassLibrary.clsValDescPair(dtNew.Rows(Idx)("SrNo").ToString, dtNew.Rows(Idx)("DataDt").ToString))
            Next

            ' Also reset in the catch block so a failure does not leave the wait cursor on the
            ' form.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps-columns pattern like the risk monitor reports but with no column formats; it logs
    ''' under the commodity ITM/OTM registry key and does not re-enable auto refresh.
    ''' </summary>
    Public Sub PopulateCommITMOTM(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateCommITMOTM(AddressOf PopulateCommITMOTM)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            GridView1.OptionsView.EnableAppearanceEvenRow = False
            GridView1.OptionsView.EnableAppearanceOddRow = False

            grdCtrlRMSReport.DataSource = Nothing
            Me.UpdateTitlePopulatingData()

            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Commodity ITM OTM Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
            CallShowActivity(regKeyCommITMOTM)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuild pattern for the online monitor table; its status message names the combined client
    ''' limit report, as do the two open-interest methods below.
    ''' </summary>
    Public Sub PopulateOnlineMonitor(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateOnlineMonitor(AddressOf PopulateOnlineMonitor)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            ' Clearing before binding means no column settings from the previous report survive
            ' into this one.
            GridView1.Columns.Clear()

            GridView1.PopulateColumns(New Object())
            grdCtrlRMSReport.DataSource = New DataTable()
            Call Me.UpdateTitlePopulatingData()
            grdCtrlRMSReport.RefreshDataSource()
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            grdCtrlRMSReport.RefreshDataSource()
            GridView1.BestFitColumns()
            Call UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            ' This status text is identical in three methods, so the activity log does not show
            ' which of those reports was loaded.
            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Combined Client Limit Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Identical to PopulateOnlineMonitor apart from its delegate type, including the status
    ''' message text.
    ''' </summary>
    Public Sub PopulateOmmOITMOIV(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateOmmOITMOIV(AddressOf PopulateOmmOITMOIV)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            GridView1.Columns.Clear()

            GridView1.PopulateColumns(New Object())
            grdCtrlRMSReport.DataSource = New DataTable()
            Call Me.UpdateTitlePopulatingData()
            grdCtrlRMSReport.RefreshDataSource()
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            grdCtrlRMSReport.RefreshDataSource()
            GridView1.BestFitColumns()
            Call UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Combined Client Limit Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same rebuild pattern and status message as PopulateOnlineMonitor, used for the client-wise
    ''' open interest table.
    ''' </summary>
    Public Sub PopulateOMMOIClientWise(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateOMMOIClientWise(AddressOf PopulateOMMOIClientWise)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            GridView1.Columns.Clear()

            GridView1.PopulateColumns(New Object())
            grdCtrlRMSReport.DataSource = New DataTable()
            Call Me.UpdateTitlePopulatingData()
            grdCtrlRMSReport.RefreshDataSource()
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            grdCtrlRMSReport.RefreshDataSource()
            GridView1.BestFitColumns()
            Call UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Combined Client Limit Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuild pattern for the commodity position table; only the status message, naming the
    ''' combined position report, differs from the other rebuild methods.
    ''' </summary>
    Public Sub PopulateCommodityPosnReq(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateCommodityPosnReq(AddressOf PopulateCommodityPosnReq)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            GridView1.Columns.Clear()

            GridView1.PopulateColumns(New Object())
            ' An empty table is bound first so the grid briefly shows nothing while the title
            ' reports loading, before dtNew replaces it.
            grdCtrlRMSReport.DataSource = New DataTable()
            Call Me.UpdateTitlePopulatingData()
            grdCtrlRMSReport.RefreshDataSource()
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            grdCtrlRMSReport.RefreshDataSource()
            GridView1.BestFitColumns()
            Call UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            ' No registry activity key is recorded for this report, unlike the risk monitor and
            ' commodity ITM/OTM methods.
            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Combined Position Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuild pattern for the commodity margin table; it logs the combined margin report message
    ''' and, like the position method, applies no number formats.
    ''' </summary>
    Public Sub PopulateCommodityMarginReq(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Dim d As New dg_PopulateCommodityMarginReq(AddressOf PopulateCommodityMarginReq)
            Me.Invoke(d, New Object() {dtNew})
            Exit Sub
        End If
        Try
            GridView1.Columns.Clear()

            GridView1.PopulateColumns(New Object())
            ' Same two-step binding as the position report: empty table and refresh first, then
            ' dtNew, another refresh and a best fit of the widths.
            grdCtrlRMSReport.DataSource = New DataTable()
            Call Me.UpdateTitlePopulatingData()
            grdCtrlRMSReport.RefreshDataSource()
            grdCtrlRMSReport.ShowOnlyPredefinedDetails = False
            grdCtrlRMSReport.DataSource = dtNew
            grdCtrlRMSReport.RefreshDataSource()
            GridView1.BestFitColumns()
            Call UpdateTitlePopulateDone()
            GridView1.OptionsView.ShowAutoFilterRow = True
            For i As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(i).OptionsColumn.AllowEdit = False
            Next

            Call mdlCommon.ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Combined Margin Report", False, False)
            tlpTotalRows.Text = "Total Records --> " & GridView1.RowCount
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub


#End Region

End Class

End Namespace
