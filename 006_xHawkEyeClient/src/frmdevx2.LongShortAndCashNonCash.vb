' Fills the form's two DevExpress grids with client position, long/short, cash/non-cash and online
' risk report data, and builds the expiry filter request sent for that data. GetFilterData turns
' the date combo, the show-all checkbox and the login ID into a ClientPosnRequest. Each Populate
' method may be called off the UI thread, so it re-enters itself through Invoke before touching
' controls. Upper-grid reports share the form-level table dt with GridControl1/GridView1, and
' detail reports share dt1 with GridControl2/GridView2. Each one clears and refills its table,
' binds it, then applies column formatting and footer summaries keyed by a report-specific value
' and updates the title.
Imports System.Reflection
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Columns
Imports UTIL.mdlLog
Imports UTIL.mdlSharedMemory
Imports xHawkEyeStructures.mdlStructures
Imports System.Timers
Imports Microsoft.Office.Interop
Imports xHawkEyeStructures

Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the position request from the filter controls; the returned object is never Nothing,
    ''' and bSearchByDate tells whether the expiry and login fields were filled.
    ''' </summary>
    Public Function GetFilterData() As xHawkEyeStructures.mdlStructures.ClientPosnRequest

        Dim pcClientPosnRequest As New xHawkEyeStructures.mdlStructures.ClientPosnRequest

        Try

            ' Any selection in cmbDate1 enables date search; with no selection only bSearchByDate
            ' is set and Expiry, DataWithZero and LoginID keep their defaults.
            If (cmbDate1.SelectedIndex <> -1 AndAlso cmbDate1.SelectedIndex <> -1) Then

                Dim dt As Long
                ' Combo index 0 is sent as expiry 0, and higher indexes are offset by one into
                ' g_scNFNOExpiries, so index 3 reads g_scNFNOExpiries(2).
                If (cmbDate1.SelectedIndex = 0) Then
                    dt = 0
                Else
                    dt = g_scNFNOExpiries(cmbDate1.SelectedIndex - 1)
                End If

                pcClientPosnRequest.Expiry = dt

                ' DataWithZero is sent as 1 when Show All is checked and 0 otherwise.
                If chkShowAll.Checked Then
                    pcClientPosnRequest.DataWithZero = 1
                Else
                    pcClientPosnRequest.DataWithZero = 0

                End If

                ' The login ID is trimmed and set only on the date-search path.
                pcClientPosnRequest.LoginID = mdlCommon.GetLoginIDForDataReq().Trim()
                pcClientPosnRequest.bSearchByDate = True
            Else
                pcClientPosnRequest.bSearchByDate = False
            End If

        Catch ex As Exception
            ' After logging, the partly filled request is still returned, but with bSearchByDate
            ' forced to False.
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
            pcClientPosnRequest.bSearchByDate = False
        End Try

        Return pcClientPosnRequest

    End Function

    ''' <summary>
    ''' Loads every LongShortResponse in the list into dt as one row per non-empty LSData entry,
    ''' then binds it to the upper grid.
    ''' </summary>
    Public Sub PopulateClientWiseScripWiseLongShort(ByVal alLSData As ArrayList)

        Try

            ' Called from a non-UI thread, the method re-runs itself on the UI thread with the
            ' same list and returns there.
            If InvokeRequired Then

                Dim d As New dg_PopulateClientWiseScripWiseLongShort(AddressOf PopulateClientWiseScripWiseLongShort)
                Invoke(d, New Object() {alLSData})

            Else
                Cursor = Cursors.WaitCursor

                UpdateTitlePopulatingData()


                ' dt also backs the cash/non-cash report, so clearing it here discards whatever
                ' that report had loaded.
                dt.Rows.Clear()
                Dim LSData As New LongShortResponse

                For ogIndex As Int32 = 0 To alLSData.Count - 1

                    LSData = CType(alLSData.Item(ogIndex), LongShortResponse)

                    ' The whole LSData array is walked to its upper bound; entries whose
                    ' ClientCode is empty produce no row.
                    For index As Int32 = 0 To LSData.LSData.GetUpperBound(0)

                        If LSData.LSData(index).ClientCode <> "" Then

                            If LSData.LSData(index).ClientCode <> "" Then

                                Dim row As DataRow = dt.NewRow()

                                With LSData.LSData(index)
                                    ' Text fields are trimmed before storing, while quantities and
                                    ' amounts are copied unchanged.
                                    row.Item("ClientCode") = .ClientCode.Trim
                                    row.Item("ScripCodeNse") = .ScripCodeNSE.Trim
                                    row.Item("Long Futures") = .LongFutures
                                    row.Item("Short Futures") = .ShortFutures
                                    row.Item("Long Call") = .LongCall
                                    row.Item("Short Call") = .ShortCall
                                    row.Item("Long Put") = .LongPut
                                    row.Item("Short Put") = .ShortPut
                                    row.Item("Net") = .Net
                                    row.Item("Long Future Amt") = .LongFuturesAmt
                                    row.Item("Short Future Amt") = .ShortFuturesAmt
                                    row.Item("Long Call Amt") = .LongCallAmt
                                    row.Item("Short Call Amt") = .ShortCallAmt
                                    row.Item("Long Put Amt") = .LongPutAmt
                                    row.Item("Short Put Amt") = .ShortPutAmt
                                    row.Item("Net Amt") = .NetAmt
                                    row.Item("NOofClients") = .NoofClients
                                    dt.Rows.Add(row)
                                End With


                            Else
                                Exit For
                            End If

                        End If

                    Next

                Next
                ' AcceptChanges marks the new rows as unchanged before the table is bound to the
                ' grid.
                dt.AcceptChanges()


                GridControl1.DataSource = dt
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Client Wise Scrip Wise Long short  Report Data ", False, False)

                UpdateTitlePopulateDone()

                ' Column settings are applied after binding so that they act on the columns
                ' produced for dt; every column is made read-only.
                For index As Int32 = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(index).OptionsColumn.AllowEdit = False
                Next

                GridView1.OptionsView.ShowFooter = True

                ' Freezing column 0 keeps the client code visible while scrolling horizontally.
                GridView1.Columns(0).Fixed = FixedStyle.Left

                ' Formatting and summaries are looked up with the key for this report, and the
                ' same key is passed to both calls.
                FormatColumnDevXCol(regkeyClientWiseScripWiseLongShort)
                ShowColumnSummary(regkeyClientWiseScripWiseLongShort)
            End If


        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Loads client position rows from each stUserPositionResponse into dt1 for the lower grid.
    ''' </summary>
    Public Sub PopulateClientWiseScripWiseLongShortDetails(ByVal alLSData As ArrayList)

        Try

            If InvokeRequired Then

                Dim d As New dg_PopulateClientWiseScripWiseLongShortDetails(AddressOf PopulateClientWiseScripWiseLongShortDetails)
                Invoke(d, New Object() {alLSData})

            Else
                Cursor = Cursors.WaitCursor

                UpdateTitlePopulatingData()


                dt1.Rows.Clear()
                Dim ClientCode As String = ""
                ' prevSpanMargin carries the last margin value written, across all responses in
                ' the list, so repeated margins are shown once.
                Dim prevSpanMargin As Double = 0.0

                Dim clientDetails As New stUserPositionResponse

                For ogIndex As Int32 = 0 To alLSData.Count - 1

                    clientDetails = CType(alLSData.Item(ogIndex), stUserPositionResponse)

                    For index As Int32 = 0 To clientDetails.stposData.GetUpperBound(0)

                        If clientDetails.stposData(index).ClientCode <> "" Then

                            If clientDetails.stposData(index).ClientCode <> "" Then

                                Dim row As DataRow = dt1.NewRow()

                                With clientDetails.stposData(index)
                                    row.Item("ClientCode") = .ClientCode.Trim
                                    ClientCode = .ClientCode.Trim
                                    row.Item("ClientName") = .ClientName.Trim
                                    row.Item("ScripCode") = .ScripCode.Trim
                                    row.Item("SymbolSeries") = .SymbolSeries.Trim
                                    row.Item("BOD") = .BOD
                                    row.Item("Rate") = .Rate
                                    row.Item("LastRate") = .LastRate
                                    row.Item("StrikePrice") = .StrikePrice
                                    row.Item("BuyQty") = .BuyQty
                                    row.Item("BuyAvgRate") = .BuyAvgRate
                                    row.Item("BuyValue") = .BuyValue
                                    row.Item("SellQty") = .SellQty
                                    row.Item("SellAvgRate") = .SellAvgRate
                                    row.Item("SellValue") = .SellValue
                                    row.Item("NetValue") = .NetValue
                                    row.Item("Booked") = .Booked
                                    row.Item("M2M") = .FNOM2M
                                    row.Item("Booked+M2M") = .BookedM2M
                                    row.Item("NetQty") = .NetQty

                                    ' Margin columns are filled only when SpanMgn differs from the
                                    ' last one written; for SpanMgn 500, 500, 700 the first and
                                    ' third rows get margins and the second leaves them empty. A
                                    ' leading row with SpanMgn 0 also gets none, because the
                                    ' tracker starts at 0.
                                    If (prevSpanMargin <> clientDetails.stposData(index).SpanMgn) Then
                                        prevSpanMargin = clientDetails.stposData(index).SpanMgn
                                        row.Item("SPAN Mgn") = .SpanMgn
                                        row.Item("Exp Mgn") = .ExpMgn
                                        row.Item("AddExpMgn") = .AddMgn
                                        row.Item("TotalMargin") = .TotalMargin
                                    End If

                                    dt1.Rows.Add(row)
                                End With


                            Else
                                Exit For
                            End If

                        End If

                    Next

                Next
                dt1.AcceptChanges()


                GridControl2.DataSource = dt1
                ' ClientCode holds the code of the last row added, or an empty string if no row
                ' was added.
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Client Wise Scrip WiseLong Short Details " & ClientCode, False, False)
                UpdateTitlePopulateDone()
                For index As Int32 = 0 To GridView2.Columns.Count - 1
                    GridView2.Columns(index).OptionsColumn.AllowEdit = False
                Next

                GridView2.OptionsView.ShowFooter = True

                GridView2.Columns(0).Fixed = FixedStyle.Left
                ' This report formats and summarises the lower grid with
                ' regkeyCashMarginDualReportDetails.
                FormatColumnDevXCol(regkeyCashMarginDualReportDetails)
                ShowLowerGridColumnSummary(regkeyCashMarginDualReportDetails)

            End If


        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Builds the cash/non-cash summary in the shared table dt, one row per entry with a non-empty
    ''' ClientCode.
    ''' </summary>
    Public Sub PopulateCASHNONCASHREPORT(ByVal alCashDualObv As ArrayList)
        Dim ogIndex As Integer
        Dim index As Integer

        Try

            If InvokeRequired Then

                Dim d As New dg_PopulateCASHNONCASHREPORT(AddressOf PopulateCASHNONCASHREPORT)
                Invoke(d, New Object() {alCashDualObv})
            Else
                Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()
                dt.Rows.Clear()
                Dim clientDetails As New stUserPositionResponse

                For ogIndex = 0 To alCashDualObv.Count - 1

                    clientDetails = CType(alCashDualObv.Item(ogIndex), stUserPositionResponse)

                    For index = 0 To clientDetails.stposData.GetUpperBound(0)

                        If clientDetails.stposData(index).ClientCode <> "" Then

                            If clientDetails.stposData(index).ClientCode <> "" Then

                                Dim row As DataRow = dt.NewRow()
                                With clientDetails.stposData(index)
                                    row.Item("Type") = .ClientCode.Trim
                                    ' Raw amounts are divided by 100 times g_iAmtDivideFactor and
                                    ' rounded to two places; with InitialMargin 250000 and a
                                    ' factor of 1 the CASH cell is 2500. Math.Round with no mode
                                    ' rounds midpoints to even.
                                    row.Item("CASH") = Math.Round(clientDetails.stposData(index).InitialMargin / (100 * g_iAmtDivideFactor), 2)
                                    row.Item("NON CASH") = Math.Round(clientDetails.stposData(index).ExtremLossMargin / (100 * g_iAmtDivideFactor), 2)
                                    row.Item("TOTAL DEPOSIT") = Math.Round(clientDetails.stposData(index).TotalMargin / (100 * g_iAmtDivideFactor), 2)
                                    dt.Rows.Add(row)
                                End With
                            Else
                                Exit For
                            End If

                        End If

                    Next

                Next
                dt.AcceptChanges()
                GridControl1.DataSource = dt
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> CASH-NONCASH REPORT DATA ", False, False)
                GridView1.OptionsView.ShowFooter = True
                UpdateTitlePopulateDone()
                GridView1.Columns(0).Fixed = FixedStyle.Left
                FormatColumnDevXCol(regkeyCASHNONCASHREPORT)
                ShowColumnSummary(regkeyCASHNONCASHREPORT)
                ' This report ends with the timer variant of the title update after the summaries
                ' are shown.
                UpdateTitlePopulateDoneTimer()
            End If


        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' Fills dt1 with the cash/non-cash detail rows for the lower grid, reusing the
    ''' stUserPositionResponse fields under report-specific column names.
    ''' </summary>
    Public Sub PopulateCASHNONCASHDetailsReport(ByVal alCashDualDetailsObv As ArrayList)
        Dim ogIndex As Integer
        Dim index As Integer

        Try

            If InvokeRequired Then

                ' The marshalling delegate is dg_PopulateCashMarginDualDetailsReport, pointing
                ' back at this method.
                Dim d As New dg_PopulateCashMarginDualDetailsReport(AddressOf PopulateCASHNONCASHDetailsReport)
                Invoke(d, New Object() {alCashDualDetailsObv})
            Else
                Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()
                dt1.Rows.Clear()
                Dim clientDetails As New stUserPositionResponse

                For ogIndex = 0 To alCashDualDetailsObv.Count - 1

                    clientDetails = CType(alCashDualDetailsObv.Item(ogIndex), stUserPositionResponse)

                    For index = 0 To clientDetails.stposData.GetUpperBound(0)

                        ' An entry is kept if either ClientCode or Symbol is non-empty, so
                        ' symbol-only rows still appear.
                        If clientDetails.stposData(index).ClientCode <> "" OrElse clientDetails.stposData(index).Symbol <> "" Then

                            If clientDetails.stposData(index).ClientCode <> "" OrElse clientDetails.stposData(index).Symbol <> "" Then

                                Dim row As DataRow = dt1.NewRow()
                                With clientDetails.stposData(index)
                                    ' Several column names end in a space, and they must match
                                    ' dt1's column names exactly or the assignment fails and the
                                    ' catch logs it.
                                    row.Item("FDBGID ") = .ClientCode.Trim
                                    row.Item("ISIN") = .BranchName.Trim
                                    row.Item("BankName") = .ClientName.Trim
                                    row.Item("Symbol") = .Symbol
                                    ' GrossAmount, NetAmount and BlockAmount are scaled from
                                    ' BrokerValue, CashSellValue and BuyValue by the same 100
                                    ' times g_iAmtDivideFactor divisor used in the summary report.
                                    row.Item("GrossAmount") = Math.Round(clientDetails.stposData(index).BrokerValue / (100 * g_iAmtDivideFactor), 2)
                                    row.Item("NetAmount") = Math.Round(clientDetails.stposData(index).CashSellValue / (100 * g_iAmtDivideFactor), 2)
                                    row.Item("BlockAmount ") = Math.Round(clientDetails.stposData(index).BuyValue / (100 * g_iAmtDivideFactor), 2)
                                    ' MaturityDate, Available and Quantity are copied unscaled
                                    ' from TenderStartDate, BuyQty and SellQty.
                                    row.Item("MaturityDate") = .TenderStartDate
                                    row.Item("Available ") = .BuyQty
                                    row.Item("Quantity ") = .SellQty
                                    row.Item("Type") = .ScripCode.Trim
                                    dt1.Rows.Add(row)
                                End With
                            Else
                                Exit For
                            End If

                        End If

                    Next

                Next
                dt1.AcceptChanges()
                GridControl2.DataSource = dt1
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> CASH-NONCASH DETAILS REPORT DATA ", False, False)
                UpdateTitlePopulateDone()
                For index = 0 To GridView2.Columns.Count - 1
                    GridView2.Columns(index).OptionsColumn.AllowEdit = False
                Next
                GridView2.OptionsView.ShowFooter = True

                GridView2.Columns(0).Fixed = FixedStyle.Left
                FormatColumnDevXCol(regkeyCASHNONCASHREPORTDETAILS)
                ShowLowerGridColumnSummary(regkeyCASHNONCASHREPORTDETAILS)
                UpdateTitlePopulateDoneTimer()
            End If


        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try

    End Sub


    ''' <summary>
    ''' Binds a ready-made online risk table to the upper grid. The parameter dt shadows the form's
    ''' dt field, so the shared table is not touched here.
    ''' </summary>
    Public Sub PopulatePaytmOnlineRiskReport(ByVal dt As DataTable)
        Try
            If InvokeRequired Then

                Dim d As New dg_PopulatePaytmOnlineRiskReport(AddressOf PopulatePaytmOnlineRiskReport)
                Invoke(d, New Object() {dt})

            Else
                ' The refresh timer is re-enabled only if data requests were already allowed on
                ' entry. On a first call with the flag False, the timer stays as it is and the
                ' flag is set further down, so the next call enables it.
                If g_bCanReq4Data Then
                    g_Timer.Enabled = g_bCanReq4Data
                End If

                m_bEnableAutoRefresh = True

                ' Clearing DataSource before assigning the new table makes the grid rebind even
                ' when the same table instance is passed again.
                GridControl1.DataSource = Nothing
                GridControl1.DataSource = dt
                ' With auto width off, columns keep their own widths and the grid scrolls
                ' horizontally instead of squeezing them.
                GridView1.OptionsView.ColumnAutoWidth = False
                GridView1.OptionsView.ShowFooter = True

                FormatColumnDevXCol(regkeyPaytmOnlineRiskReport)
                ShowColumnSummary(regkeyPaytmOnlineRiskReport)
                UpdateTitlePopulateDone()
                ShowEnableAutoRefresh()
                ' From this point data requests are allowed, so later calls take the
                ' timer-enabling branch above.
                If Not g_bCanReq4Data Then
                    g_bCanReq4Data = True
                End If
                For index As Int32 = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(index).OptionsColumn.AllowEdit = False
                Next

                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Paytm Online Risk Report  ", False, False)
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Binds a ready-made risk details table to the lower grid. The parameter dt1 shadows the
    ''' form's dt1 field.
    ''' </summary>
    Public Sub PopulatePaytmOnlineRiskReportDetails(ByVal dt1 As DataTable)

        Try
            If InvokeRequired Then
                Dim d As New dg_PopulatePaytmOnlineRiskReportDetails(AddressOf PopulatePaytmOnlineRiskReportDetails)
                Invoke(d, New Object() {dt1})
            Else

                ' The same clear-then-assign rebind as the upper risk grid, followed by
                ' detail-specific formatting and summaries.
                GridControl2.DataSource = Nothing
                GridControl2.DataSource = dt1

                GridView2.OptionsView.ColumnAutoWidth = False
                GridView2.OptionsView.ShowFooter = True


                FormatColumnDevXCol(regkeyPaytmOnlineRiskReportDetails)


                ShowLowerGridColumnSummary(regkeyPaytmOnlineRiskReportDetails)
                ' Every lower-grid column is made read-only after formatting, and then the title
                ' and activity log report completion.
                For index As Int32 = 0 To GridView2.Columns.Count - 1
                    GridView2.Columns(index).OptionsColumn.AllowEdit = False
                Next
                UpdateTitlePopulateDone()
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Paytm Online Risk Report Details ", False, False)
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
End Class
End Namespace
