' Declares the delegate types this form uses to move report-population calls onto its UI thread,
' and holds two of those population methods. Each Populate method first checks InvokeRequired. On
' a worker thread it calls itself again through the matching delegate with Invoke, so the real
' work always runs on the thread that owns the grids. The combined peak-margin details method
' flattens an ArrayList of response structures into the reused table dt1 and binds it to
' GridControl2. The long/short roll-over method binds a ready DataTable to GridControl1 and keeps
' it in m_dt. A small state class for System.Threading.Timer callbacks follows the form.
Imports System.Data.OleDb
Imports xHawkEyeStructures.mdlStructures
Imports C1.Win.C1FlexGrid
Imports UTIL.mdlLog
Imports xHawkEyeClient.mdlCommon
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports ClientServer

Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each delegate's signature matches one Populate or UI-update method, so that method can wrap
    ''' itself and be passed to Invoke with its argument in an Object array.
    ''' </summary>
    Private Delegate Sub dgPopulateAllClient(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dgPopulateAllClientBODForAll(ByVal alRealTimeClientRes As ArrayList)
    Private Delegate Sub dg_PopulateBranchwiseClient(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateBranchwiseTurnoverupper(ByVal alCashQtyRes As ArrayList)
    Private Delegate Sub dg_PopulatePledge1Details(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePledge1uppergrid(ByVal alCashQtyRes As ArrayList)
    Private Delegate Sub dg_PopulatePledge2(ByVal alCashQtyRes As ArrayList)
    Private Delegate Sub dg_PopulatePledge2Details(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePledgeReportIII(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulatePledgeReportIIIDetails(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateReport3Details(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateUnPledgeReportI(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateUnPledgeReportIDetails(ByVal dtNew As DataTable)
    Private Delegate Sub dg_Populatereport3(ByVal dtNew As DataTable)
    Delegate Sub dg_ShowErrMsg(ByVal sErrMsg As String)
    Private Delegate Sub dg_PopulateTenderMarginMCX(ByVal alTenderObv As ArrayList)
    Private Delegate Sub dg_PopulateTenderMarginMCXDetails(ByVal alElmeVexSumm As ArrayList)
    Private Delegate Sub dg_PopulateDGCXSummary(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateDGCXSummaryDetails(ByVal alMCXSumm As ArrayList)
    Private Delegate Sub dg_PopulateScripWisePhysicalDeliveryReport(ByVal alLSData As ArrayList)
    Private Delegate Sub dg_PopulateScripWisePhysicalDeliveryReportDetails(ByVal alTCResp As ArrayList)
    Private Delegate Sub dg_PopulateDorlalixDualReportuppergrid(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulateDorlalixDualReportlowergrid(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulateDorlalixtimer(ByVal str As String)
    Private Delegate Sub dgDisplayCounter(ByVal iPktcount As Integer)
    Private Delegate Sub dg_PopulateIssuedCapitalDualReport(ByVal alCashDualObv As ArrayList)
    Private Delegate Sub dg_PopulateIssuedCapitalDualReportDetails(ByVal alCashDualObv As ArrayList)

    Private Delegate Sub dg_PopulateCASHNONCASHREPORT(ByVal alCashDualObv As ArrayList)
    Private Delegate Sub dg_PopulateCASHNONCASHDetailsReport(ByVal alCashDualDetailsObv As ArrayList)

    Private Delegate Sub dg_PopulateBSESXM2MSummary(ByVal alCurrM2MResp As ArrayList)
    Private Delegate Sub dg_PopulateBSESXM2MSummaryDetails(ByVal alFNOSumm As ArrayList)

    Private Delegate Sub dg_PopulateFNOM2MSummaryVNewDetails(ByVal alFNOSumm As ArrayList)
    Private Delegate Sub dg_PopulateM2MFnoSummaryVNew(ByVal alTCResp As ArrayList)

    Private Delegate Sub dg_PopulateOnlineRiskMonitorDetails(ByVal alRealTimeClientRes As ArrayList)

    Private Delegate Sub dg_PopulateCircuitObservation2(ByVal alFNOSumm As ArrayList)

    Private Delegate Sub dg_PopulateofrmCircuitObservation2(ByVal dtNew As DataTable)

    Private Delegate Sub dg_PopulatePMLA(ByVal dtNew As DataTable)

    Private Delegate Sub dg_PopulatePMLA1(ByVal dtNew As DataTable)

    Private Delegate Sub dg_UpdateTitlePopulateDoneTimer()
    Private Delegate Sub dg_PopulatePMLA2(ByVal dtNew As DataTable)
    Private Delegate Sub dg_ShowAllCheckChanged()
    Private Delegate Sub dg_ShowEnableAutoRefresh()
    Private Delegate Sub dg_PopulateSquareOfReport(ByVal dtNew As DataTable)

    Private Delegate Sub dg_PopulateORSDoubleGrid(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateSquareOfReportDetails(ByVal dtNew As DataTable)

    Private Delegate Sub dg_PopulateSquareOfReportupper(ByVal alCashQtyRes As ArrayList)

    Private Delegate Sub dg_PopulateRaldavelNBFCReport(ByVal dtNew As DataTable)
    Private Delegate Sub dg_PopulateRaldavelNBFCReport1(ByVal dtNew As DataTable)
    Delegate Sub dg_SendReq4ReportsRefresh()
    Private Delegate Sub dg_PopulateNewAgeingData(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Unlike most delegates here this one is Public and takes a Long, so it can be used as a
    ''' handler type outside the form.
    ''' </summary>
    Public Delegate Sub UpdLineCountEventHandler(ByVal iCnt As Long)
    Private Delegate Sub dg_PopulateAgeingTradesData(ByVal alCNDTResp As ArrayList)

    Private Delegate Sub dg_PopulateLedgerBalDate(ByVal dtNew As DataTable)

    Private Delegate Sub dg_PopulatePaytmOnlineRiskReport(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulatePaytmOnlineRiskReportDetails(ByVal dt1 As DataTable)

    Private Delegate Sub dg_PopulateClientWiseScripWiseLongShortDetails(ByVal alLSData As ArrayList)
    Private Delegate Sub dg_PopulateClientWiseScripWiseLongShort(ByVal alLSData As ArrayList)
    Private Delegate Sub dg_PopulateCashMarginDualDetailsReport(ByVal alCashDualDetailsObv As ArrayList)
    Private Delegate Sub dg_PopulateCashMarginDualReport(ByVal alCashDualObv As ArrayList)

    Private Delegate Sub dg_PopulateLongShortRollOverReport(ByVal dt As DataTable)
    Private Delegate Sub dg_PopulateCombinePeakMgnReportDetails(ByVal CombinePeakMgnReportDetailsData As ArrayList)
    Private Delegate Sub dg_PopulateCombinePeakMgnReport(ByVal CombinePeakMgnReportData As ArrayList)

    ''' <summary>
    ''' Receives a list of stPeakMgnReportResDetails responses, each carrying an array of per-client
    ''' rows, and loads every non-blank row into dt1 for the lower grid.
    ''' </summary>
    Public Sub PopulateCombinePeakMgnReportDetails(ByVal CombinePeakMgnReportDetailsData As ArrayList)
        Try
            ' Invoke blocks the calling thread until the UI thread has run this same method with
            ' the same list, so the caller resumes only after the grid is filled.
            If InvokeRequired Then
                Dim d As New dg_PopulateCombinePeakMgnReportDetails(AddressOf PopulateCombinePeakMgnReportDetails)
                Invoke(d, New Object() {CombinePeakMgnReportDetailsData})
            Else

                ' The wait cursor is set before loading; the catch block restores the default
                ' cursor if anything throws.
                Me.Cursor = Cursors.WaitCursor

                UpdateTitlePopulatingData()
                ' dt1 is reused across calls, so clearing it makes each response replace the
                ' previous one instead of appending to it.
                dt1.Rows.Clear()

                Dim CombinePeakMgnReportAllArrCollCount As Integer
                Dim CombinePeakMgnReportDetailsArrCollCount As Integer
                Dim stPeakMgnReportResDetails As New stPeakMgnReportResDetails
                ' Count - 1 is the last index; an empty list gives -1, the loop never runs, and an
                ' empty table is still bound and formatted.
                CombinePeakMgnReportAllArrCollCount = CombinePeakMgnReportDetailsData.Count - 1
                For i As Integer = 0 To CombinePeakMgnReportAllArrCollCount
                    ' Each item is converted to the structure by late binding; an item of another
                    ' type throws, and the catch below logs it.
                    stPeakMgnReportResDetails = CombinePeakMgnReportDetailsData.Item(i)
                    ' GetUpperBound(0) is the last valid index of the inner array, so every inner
                    ' element is visited; an inner array that is Nothing throws here.
                    CombinePeakMgnReportDetailsArrCollCount = stPeakMgnReportResDetails.stPeakMgnReportDataDetails.GetUpperBound(0)
                    For j As Integer = 0 To CombinePeakMgnReportDetailsArrCollCount
                        ' Entries with an empty ClientCode are skipped. VB string comparison
                        ' treats Nothing as "", so a Nothing code is skipped too. For example,
                        ' five inner entries with two blank codes give three rows.
                        If stPeakMgnReportResDetails.stPeakMgnReportDataDetails(j).ClientCode <> "" Then

                            If (stPeakMgnReportResDetails.stPeakMgnReportDataDetails(j).ClientCode) <> "" Then


                                ' NewRow takes dt1's schema, so dt1 must already contain every
                                ' column name assigned below, or the Item assignment throws.
                                Dim drCombine As DataRow = dt1.NewRow()
                                With stPeakMgnReportResDetails.stPeakMgnReportDataDetails(j)
                                    ' Text fields are trimmed before storing; numeric fields are
                                    ' copied unchanged. Symbol is stored in SymbolSeries and LTP
                                    ' in LastRate.
                                    drCombine.Item("ClientCode") = .ClientCode.Trim()
                                    drCombine.Item("ClientName") = .ClientName.Trim()
                                    drCombine.Item("ScripName") = .ScripName.Trim()
                                    drCombine.Item("SymbolSeries") = .Symbol.Trim()
                                    drCombine.Item("BOD") = .BOD
                                    drCombine.Item("Rate") = .Rate
                                    drCombine.Item("LastRate") = .LTP
                                    drCombine.Item("StrikePrice") = .StrikePrice.Trim()
                                    drCombine.Item("BuyQty") = .BuyQty
                                    drCombine.Item("BuyAvgRate") = .BuyAvgRate
                                    drCombine.Item("SellQty") = .SellQty
                                    drCombine.Item("SellAvgRate") = .SellAvgRate
                                    drCombine.Item("NetQty") = .NETQTY
                                    drCombine.Item("SellValue") = .SellValue
                                    drCombine.Item("BuyValue") = .BuyValue
                                    drCombine.Item("NetValue") = .NetValue
                                    drCombine.Item("Booked") = .BOOKED

                                    drCombine.Item("M2M") = .M2M
                                    drCombine.Item("PeakVar") = .PeakVar
                                    drCombine.Item("PeakELM") = .PeakELM
                                    drCombine.Item("PeakAddl") = .PeakAddl
                                    drCombine.Item("PeakSpanFNO") = .PeakSpanFNO
                                    drCombine.Item("PeakExpFNO") = .PeakExpFNO
                                    drCombine.Item("PeakAddMgnFNO") = .PeakAddMgnFNO
                                    drCombine.Item("PeakSpanSX") = .PeakSpanSX
                                    drCombine.Item("PeakExpSX") = .PeakExpSX
                                    drCombine.Item("PeakSpanMCX") = .PeakSpanMCX
                                    drCombine.Item("PeakExpMCX") = .PeakExpMCX
                                    drCombine.Item("PeakCashMgn") = .PeakCashMgn
                                End With
                                dt1.Rows.Add(drCombine)

                            Else
                                Exit For
                            End If

                        End If

                    Next

                Next
                ' AcceptChanges marks all added rows as Unchanged before the table is bound.
                dt1.AcceptChanges()

                ' Binding happens after the loop, so the grid sees the complete table at once.
                GridControl2.DataSource = dt1

                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Combine PeakMgn Report  Details  ", False, False)
                UpdateTitlePopulateDone()
                ' Every column of the lower grid is made read-only, so the report cannot be edited
                ' in place.
                For col As Integer = 0 To GridView2.Columns.Count - 1
                    GridView2.Columns(col).OptionsColumn.AllowEdit = False
                Next
                GridView2.OptionsView.ShowFooter = True
                ' The first column is pinned to the left so it stays visible while the wide margin
                ' columns scroll.
                GridView2.Columns(0).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
                ' Formatting and footer summaries are keyed by the report's registry key. They run
                ' after binding, because the columns exist only once DataSource is set.
                FormatColumnDevXCol(regkeyCombinePeakMgnReportDetails)
                ShowLowerGridColumnSummary(regkeyCombinePeakMgnReportDetails)
                UpdateTitlePopulateDone()

            End If
        Catch ex As Exception
            ' The exception is logged together with the current method and not rethrown, so a
            ' caller that used Invoke continues normally.
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Shows an already built roll-over DataTable in the upper grid, with filtering, footer, amount
    ''' formatting and a saved layout.
    ''' </summary>
    Public Sub PopulateLongShortRollOverReport(dt As DataTable)
        Try
            If InvokeRequired Then
                Dim d As New dg_PopulateLongShortRollOverReport(AddressOf PopulateLongShortRollOverReport)
                Invoke(d, New Object() {dt})
            Else
                ' The table is kept in m_dt so other members of the form can reach the data
                ' currently on screen.
                m_dt = dt

                ' Clearing the columns lets the grid rebuild them from the new table's schema
                ' instead of keeping columns from an earlier report.
                GridView1.Columns.Clear()

                UpdateTitlePopulatingData()

                GridView1.ActiveFilterEnabled = True
                GridView1.OptionsCustomization.AllowFilter = True
                GridView1.OptionsFilter.AllowFilterEditor = True
                ' Setting DataSource to Nothing first forces a full rebind even when the same
                ' table instance is passed again.
                GridControl1.DataSource = Nothing
                GridControl1.DataSource = dt



                ' With auto width off, columns keep their own widths and the grid scrolls
                ' horizontally instead of squeezing them.
                GridView1.OptionsView.ColumnAutoWidth = False

                GridView1.OptionsView.ShowFooter = True

                ' The auto-filter row gives each column a filter cell above the data, working with
                ' the filter options enabled above.
                GridView1.OptionsView.ShowAutoFilterRow = True

                ' Every generated column is made read-only and formatted with g_AMTFORMAT. A table
                ' with no columns skips this loop entirely.
                For col As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(col).OptionsColumn.AllowEdit = False
                    FormatDevXCol(GridView1.Columns(col), g_AMTFORMAT)
                    ' xToken is hidden on every pass of the loop; setting it repeatedly has the
                    ' same result as setting it once.
                    GridView1.Columns("xToken").Visible = False
                Next

                ' Best-fit widths are computed first, so a layout restored from the registry key
                ' afterwards overrides them.
                GridView1.BestFitColumns()

                RestoreLayoutXML(regkeyLongShortRollOverReport)
                UpdateTitlePopulateDone()
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete -->Long Short Roll Over Report  ", False, False)
            End If

        Catch ex As Exception
            ' The error is logged and swallowed, as in the details method, after restoring the
            ' default cursor.
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

End Class

''' <summary>
''' A plain holder with public fields whose instance can be passed as the state argument of a
''' System.Threading.Timer. The callback can then read SomeValue, reach its own timer through
''' TimerReference and check TimerCanceled.
''' </summary>
Public Class StateObjClass
    ' Used to hold parameters for calls to Timer.
    Public SomeValue As Int32
    ' Used to hold reference for calls to Timer.
    Public TimerReference As System.Threading.Timer
    ' Used to synchronize access to this object.
    Public TimerCanceled As Boolean
End Class

End Namespace
