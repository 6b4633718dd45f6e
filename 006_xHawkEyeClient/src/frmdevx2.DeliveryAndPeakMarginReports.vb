' Fills the form's DevExpress grids from lists of server responses for three reports: a scrip-wise
' physical delivery summary, its client-level details, and a combined peak margin report. Each
' Populate method re-enters itself on the UI thread through a matching delegate. It then clears
' the shared table (dt behind GridControl1/GridView1, dt1 behind GridControl2/GridView2) and turns
' each response entry with a non-empty code into a row. Finally it commits the rows, binds the
' table, and applies column formatting and footer summaries keyed by a registry key. Two helpers
' rescale amount columns by 100 times g_iAmtDivideFactor, rounded to whole numbers.
Imports ClassLibrary
Imports UTIL
Imports DevExpress.XtraGrid.Views.Grid
Imports xHawkeyeClientUtil
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Formate Rate Column"
    ''' <summary>
    ''' Rescales amount columns in place and returns the same table. Only the first row of each run
    ''' of consecutive rows with the same ClientCode is scaled. For example, if g_iAmtDivideFactor
    ''' is 1, a LedBal of 123456 becomes 123456 / 100 = 1234.56, which rounds to 1235.
    ''' </summary>
    Private Function FormatdtPaytmOnlineRiskReport(ByVal dt As DataTable) As DataTable
        Try
            Dim strClientCode As String = ""
            With dt
                ' Every listed column must exist once this check passes, or the first missing name
                ' throws. DataTable column lookup by name ignores case, so "Clientcode" and
                ' "clientCode" reach the same column.
                If dt.Columns.Contains("Clientcode") Then


                    For i As Integer = 0 To .Rows.Count - 1
                        ' Runs are detected against the previous row only. Later rows of the same
                        ' client keep their raw values. A client code that reappears after another
                        ' code is scaled again, so the result depends on row order.
                        If strClientCode <> Conv2Str(.Rows(i)("ClientCode")) Then
                            strClientCode = Conv2Str(.Rows(i)("clientCode"))
                            .Rows(i)("LedBal") = Math.Round(Conv2Dbl(.Rows(i)("LedBal")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("ChequeRecd") = Math.Round(Conv2Dbl(.Rows(i)("ChequeRecd")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("CashBuyValue") = Math.Round(Conv2Dbl(.Rows(i)("CashBuyValue")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("CashSellValue") = Math.Round(Conv2Dbl(.Rows(i)("CashSellValue")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("CashM2M") = Math.Round(Conv2Dbl(.Rows(i)("CashM2M")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("ShortSell") = Math.Round(Conv2Dbl(.Rows(i)("ShortSell")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("TotalM2M") = Math.Round(Conv2Dbl(.Rows(i)("TotalM2M")) / (100 * g_iAmtDivideFactor), 0)


                            .Rows(i)("RealTimeLedBal") = Math.Round(Conv2Dbl(.Rows(i)("RealTimeLedBal")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("RealTimeTotalStock") = Math.Round(Conv2Dbl(.Rows(i)("RealTimeTotalStock")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("Collateral") = Math.Round(Conv2Dbl(.Rows(i)("Collateral")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("LiquidateValue") = Math.Round(Conv2Dbl(.Rows(i)("LiquidateValue")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("CollateralAHC") = Math.Round(Conv2Dbl(.Rows(i)("CollateralAHC")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("HoldingValue") = Math.Round(Conv2Dbl(.Rows(i)("HoldingValue")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("CashMargin") = Math.Round(Conv2Dbl(.Rows(i)("CashMargin")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("DPHolding") = Math.Round(Conv2Dbl(.Rows(i)("DPHolding")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("BenHolding") = Math.Round(Conv2Dbl(.Rows(i)("BenHolding")) / (100 * g_iAmtDivideFactor), 0)

                            .Rows(i)("DPHoldingAHC") = Math.Round(Conv2Dbl(.Rows(i)("DPHoldingAHC")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("BenHoldingAHC") = Math.Round(Conv2Dbl(.Rows(i)("BenHoldingAHC")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("LossOnShortSell") = Math.Round(Conv2Dbl(.Rows(i)("LossOnShortSell")) / (100 * g_iAmtDivideFactor), 0)
                            ' Cover% goes through the same divide-and-round as the money columns,
                            ' so its stored value shrinks by the same factor.
                            .Rows(i)("Cover%") = Math.Round(Conv2Dbl(.Rows(i)("Cover%")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("CFS") = Math.Round(Conv2Dbl(.Rows(i)("CFS")) / (100 * g_iAmtDivideFactor), 0)

                        End If
                    Next
                    ' Commits the edits so the rescaled values carry no pending-change state into
                    ' later binding or change tracking.
                    .AcceptChanges()
                    Return dt
                End If
            End With
        Catch ex As Exception
            ' The error is logged and the table is still returned by the final Return. Rows
            ' processed before the failure stay rescaled, with uncommitted changes.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Reached when the ClientCode column is absent (the table comes back unchanged) or after
        ' an exception.
        Return dt
    End Function

    ''' <summary>
    ''' Same rescaling for the position-detail table. The run key here is SymbolSeries, so only the
    ''' first row of each consecutive block with the same SymbolSeries is divided and rounded.
    ''' </summary>
    Private Function FormatdtPaytmOnlineRiskReport1(ByVal dt1 As DataTable) As DataTable
        Try
            Dim strClientCode As String = ""
            With dt1
                ' Presence of ClientCode is the only gate; SymbolSeries and all the scaled columns
                ' must also exist or the loop throws.
                If dt1.Columns.Contains("Clientcode") Then


                    For i As Integer = 0 To .Rows.Count - 1
                        If strClientCode <> Conv2Str(.Rows(i)("SymbolSeries")) Then
                            strClientCode = Conv2Str(.Rows(i)("SymbolSeries"))
                            .Rows(i)("BODRate") = Math.Round(Conv2Dbl(.Rows(i)("BODRate")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("BODValue") = Math.Round(Conv2Dbl(.Rows(i)("BODValue")) / (100 * g_iAmtDivideFactor), 0)
                            ' Quantity columns (BuyQty, SellQty, NetQty) get the same 100 times
                            ' g_iAmtDivideFactor divisor as the rate and value columns.
                            .Rows(i)("BuyQty") = Math.Round(Conv2Dbl(.Rows(i)("BuyQty")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("BuyAvgRate") = Math.Round(Conv2Dbl(.Rows(i)("BuyAvgRate")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("BuyValue") = Math.Round(Conv2Dbl(.Rows(i)("BuyValue")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("ShortSell") = Math.Round(Conv2Dbl(.Rows(i)("ShortSell")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("SellQty") = Math.Round(Conv2Dbl(.Rows(i)("SellQty")) / (100 * g_iAmtDivideFactor), 0)

                            .Rows(i)("SellAvgRate") = Math.Round(Conv2Dbl(.Rows(i)("SellAvgRate")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("SellValue") = Math.Round(Conv2Dbl(.Rows(i)("SellValue")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("NetValue") = Math.Round(Conv2Dbl(.Rows(i)("NetValue")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("NetQty") = Math.Round(Conv2Dbl(.Rows(i)("NetQty")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("LastRate") = Math.Round(Conv2Dbl(.Rows(i)("LastRate")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("Booked") = Math.Round(Conv2Dbl(.Rows(i)("Booked")) / (100 * g_iAmtDivideFactor), 0)
                            .Rows(i)("M2M") = Math.Round(Conv2Dbl(.Rows(i)("M2M")) / (100 * g_iAmtDivideFactor), 0)

                        End If
                    Next
                    .AcceptChanges()
                    Return dt1
                End If
            End With
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return dt1
    End Function

#End Region

    ''' <summary>
    ''' Builds the scrip-wise delivery summary in dt and shows it in GridControl1. It expects each
    ''' list item to be an stUserPositionResponse.
    ''' </summary>
    Public Sub PopulateScripWisePhysicalDeliveryReport(ByVal alLSData As ArrayList)
        Try
            ' Invoke is synchronous, so a background caller waits until the UI thread has filled
            ' and bound the grid.
            If Me.InvokeRequired Then
                Dim d As New dg_PopulateScripWisePhysicalDeliveryReport(AddressOf PopulateScripWisePhysicalDeliveryReport)
                Me.Invoke(d, New Object() {alLSData})
            Else
                Me.Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()
                ' Only rows are cleared. dt must already carry the ScripName, NoOfPosition and
                ' NOofClients columns written below.
                dt.Rows.Clear()
                Dim stResp As New stUserPositionResponse
                For n As Integer = 0 To alLSData.Count - 1
                    ' An item of another type makes DirectCast throw. The catch then logs the
                    ' error, and rows added so far stay in dt without being rebound.
                    stResp = DirectCast(alLSData(n), stUserPositionResponse)

                    ' GetUpperBound(0) is -1 for an empty array, so a response with no entries
                    ' adds nothing.
                    For i As Integer = 0 To stResp.stposData.GetUpperBound(0)
                        ' Entries with an empty ScripCode are skipped and scanning continues with
                        ' the next entry.
                        If stResp.stposData(i).ScripCode <> "" Then


                            Dim dr As DataRow
                            If stResp.stposData(i).ScripCode <> "" Then
                                dr = dt.NewRow

                                With stResp.stposData(i)
                                    dr("ScripName") = .ScripCode.Trim
                                    dr("NoOfPosition") = .NoOfPosition
                                    dr("NOofClients") = .NoOfClient

                                End With
                                dt.Rows.Add(dr)
                            Else
                                Exit For
                            End If
                        End If
                    Next
                Next
                dt.AcceptChanges()
                ' Rebinding the grid to dt after AcceptChanges makes the grid pick up the new row
                ' set and regenerate columns if needed.
                GridControl1.DataSource = dt
                ' Logs the completion with the current time of day to the activity display.
                ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> ScripWisePhysicalDeliveryReport", False, False)
                UpdateTitlePopulateDone()
                ' Every column is made read-only, so the bound data cannot be changed from the
                ' grid.
                For i As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(i).OptionsColumn.AllowEdit = False
                Next

                GridView1.OptionsView.ShowFooter = True
                ' Pins the first column on the left. This needs at least one grid column,
                ' otherwise the index throws and the catch handles it.
                GridView1.Columns(0).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

                ' Column formats and footer summaries are looked up by this report's registry key,
                ' so they follow whatever layout is stored for it.
                FormatColumnDevXCol(regkeyScripWisePhysicalDeliveryReport)
                ShowColumnSummary(regkeyScripWisePhysicalDeliveryReport)
            End If
        Catch ex As Exception
            ' Puts back the default cursor so the wait cursor set above does not stay after a
            ' failure.
            Me.Cursor = Cursors.Default

            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Fills dt1 and the lower grid with client and contract delivery rows from M2MSummaryRes
    ''' items. Several response fields are reused under different report column names.
    ''' </summary>
    Public Sub PopulateScripWisePhysicalDeliveryReportDetails(ByVal alTCResp As ArrayList)
        Try
            If Me.InvokeRequired Then
                Dim d As New dg_PopulateScripWisePhysicalDeliveryReportDetails(AddressOf PopulateScripWisePhysicalDeliveryReportDetails)
                Me.Invoke(d, New Object() {alTCResp})
            Else
                Me.Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()
                dt1.Rows.Clear()
                Dim CLCode As String = String.Empty
                Dim ClientCode As String = String.Empty
                ' These three values, with ClientCode, carry the previous row's client, TotalFunds
                ' and Risk so repeated client-level figures can be left blank. They start at zero
                ' and empty.
                Dim dblTotalFunds As Double
                Dim dblRisk As Double
                Dim stResp As New M2MSummaryRes
                For n As Integer = 0 To alTCResp.Count - 1
                    stResp = DirectCast(alTCResp(n), M2MSummaryRes)

                    For i As Integer = 0 To stResp.M2MCFSummary.GetUpperBound(0)
                        If stResp.M2MCFSummary(i).clientCode <> "" Then


                            Dim dr As DataRow
                            If stResp.M2MCFSummary(i).clientCode <> "" Then
                                dr = dt1.NewRow

                                With stResp.M2MCFSummary(i)
                                    dr("ClientCode") = stResp.M2MCFSummary(i).clientCode.Trim
                                    dr("ClientName") = stResp.M2MCFSummary(i).Clientname.Trim
                                    dr("BranchCode") = stResp.M2MCFSummary(i).BranchCode.Trim
                                    dr("BranchName") = stResp.M2MCFSummary(i).BranchName.Trim
                                    dr("SymbolSeries") = stResp.M2MCFSummary(i).SymbolSeries.Trim
                                    ' Partner is written to InstrumentType and Region to
                                    ' StrikePrice, both as trimmed strings.
                                    dr("InstrumentType") = stResp.M2MCFSummary(i).Partner.Trim
                                    dr("StrikePrice") = stResp.M2MCFSummary(i).Region.Trim
                                    dr("Position") = stResp.M2MCFSummary(i).BOD
                                    ' Price and value fields arrive scaled by 100. For example, a
                                    ' LastRate of 250075 shows as 2500.75.
                                    dr("SettlementPrice") = stResp.M2MCFSummary(i).LastRate / 100
                                    dr("DeliveryPosition (Contract Level)") = stResp.M2MCFSummary(i).NetHold
                                    dr("DeliveryValue (Contract Level)") = stResp.M2MCFSummary(i).SPANHigh / 100
                                    ' The client-level delivery cells are filled only when the
                                    ' client or its TotalFunds differs from the previous row. For
                                    ' three consecutive rows of one client with TotalFunds 500,
                                    ' only the first row carries 500 and the others stay DBNull,
                                    ' so a footer sum counts it once. The first row always fills,
                                    ' because a non-empty code differs from the initial empty
                                    ' ClientCode.
                                    If dblTotalFunds = stResp.M2MCFSummary(i).TotalFunds AndAlso ClientCode = stResp.M2MCFSummary(i).clientCode Then
                                    Else
                                        dr("DeliveryPosition (Client Level)") = stResp.M2MCFSummary(i).TotalFunds
                                        dr("DeliveryValue (Client Level)") = stResp.M2MCFSummary(i).SPANLow / 100
                                    End If
                                    dr("Risk") = stResp.M2MCFSummary(i).current / 100
                                    dr("Risk1") = stResp.M2MCFSummary(i).Utilperc / 100
                                    dr("DeliveryMargin") = stResp.M2MCFSummary(i).InitSMgn / 100
                                    dr("Product") = stResp.M2MCFSummary(i).FamilyCode
                                    ' The same suppression applies to the net contract-level pair,
                                    ' keyed on Risk plus client code.
                                    If dblRisk = stResp.M2MCFSummary(i).Risk AndAlso ClientCode = stResp.M2MCFSummary(i).clientCode Then
                                    Else
                                        dr("DeliveryPositionNetContractLevel") = stResp.M2MCFSummary(i).Risk
                                        dr("DeliveryValueNetContractLevel") = stResp.M2MCFSummary(i).FNOPosn / 100
                                    End If
                                    ' The trackers are updated only after both comparisons.
                                    ' Updating them earlier would make every row match itself and
                                    ' blank all client-level cells.
                                    ClientCode = stResp.M2MCFSummary(i).clientCode
                                    dblTotalFunds = stResp.M2MCFSummary(i).TotalFunds
                                    dblRisk = stResp.M2MCFSummary(i).Risk
                                    dr("Collateral") = stResp.M2MCFSummary(i).CollateralPhy
                                    dr("VAR") = stResp.M2MCFSummary(i).NETM2M
                                    dr("ELM") = stResp.M2MCFSummary(i).TDayBal
                                    dr("ScripName") = stResp.M2MCFSummary(i).Scripname.Trim
                                    dr("Sum_of_DelMarg") = stResp.M2MCFSummary(i).FDBG / 100
                                    dr("shorfall_Del_margin") = stResp.M2MCFSummary(i).InitEMgn / 100
                                    ' The column name includes the surrounding spaces and must
                                    ' match dt1's column exactly, since whitespace is part of the
                                    ' name.
                                    dr(" LedBal ") = stResp.M2MCFSummary(i).LedBal
                                End With
                                dt1.Rows.Add(dr)
                            Else
                                Exit For
                            End If
                        End If
                    Next
                Next
                dt1.AcceptChanges()
                GridControl2.DataSource = dt1
                ' CLCode is appended to the activity message as it stands.
                ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete -->  ScripWisePhysicalDeliveryReportDetails " & CLCode, False, False)
                UpdateTitlePopulateDone()
                For i As Integer = 0 To GridView2.Columns.Count - 1
                    GridView2.Columns(i).OptionsColumn.AllowEdit = False
                Next

                GridView2.OptionsView.ShowFooter = True
                GridView2.Columns(0).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

                FormatColumnDevXCol(regkeyScripWisePhysicalDeliveryReportDetails)
                ' Uses the lower-grid summary routine because this report is shown in GridView2.
                ShowLowerGridColumnSummary(regkeyScripWisePhysicalDeliveryReportDetails)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the combined peak margin report in dt and GridControl1, one row per client entry with
    ''' cash, F&amp;O, SX, MCX and total peak margins, M2M figures and peak times.
    ''' </summary>
    Public Sub PopulateCombinePeakMgnReport(ByVal CombinePeakMgnReportData As ArrayList)
        Try
            If Me.InvokeRequired Then
                Dim d As New dg_PopulateCombinePeakMgnReport(AddressOf PopulateCombinePeakMgnReport)
                Me.Invoke(d, New Object() {CombinePeakMgnReportData})
            Else
                Me.Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()
                dt.Rows.Clear()
                Dim stPeakMgnReportResp As New stPeakMgnReportRes
                For n As Integer = 0 To CombinePeakMgnReportData.Count - 1
                    ' Items must be stPeakMgnReportRes. Any other type throws, and the catch logs
                    ' it.
                    stPeakMgnReportResp = DirectCast(CombinePeakMgnReportData(n), stPeakMgnReportRes)
                    With stPeakMgnReportResp
                        For i As Integer = 0 To .stPeakMgnReportData.GetUpperBound(0)
                            If .stPeakMgnReportData(i).ClientCode <> "" Then

                                Dim dr As DataRow
                                If .stPeakMgnReportData(i).ClientCode <> "" Then
                                    dr = dt.NewRow

                                    With .stPeakMgnReportData(i)
                                        dr("ClientCode") = .ClientCode.Trim
                                        dr("ClientName") = .ClientName.Trim
                                        ' As in the details report, the column name keeps its
                                        ' leading and trailing spaces.
                                        dr(" LedBal ") = .LedBal
                                        dr("CashPeakMgn") = .CashPeak
                                        dr("CashMgn") = .CashMgn
                                        dr("FNOPeakMgn") = .FNOPeakMgn
                                        dr("FNOMgn") = .FnoMgn
                                        dr("SXPeakMgn") = .SXPeakMgn
                                        dr("SXMgn") = .SXMgn
                                        dr("MCXPeakMgn") = .MCXPeakMgn
                                        dr("MCXMgn") = .MCXMgn
                                        dr("TotalPeakMgn") = .TotalPeakMgn
                                        dr("CASH M2M") = .CashM2M
                                        dr("FNO M2M") = .FNOM2M
                                        dr("SXM2M") = .SXM2M
                                        dr("MCXM2M") = .MCXM2M
                                        dr("TOTAL M2M") = .TotalM2M
                                        dr("ShortFall") = .Shortfall
                                        dr("Collateral") = .Coll
                                        ' Peak times are copied as trimmed strings, not parsed, so
                                        ' the grid shows them exactly as received.
                                        dr("PeakCashTotalTime") = .CashDate.Trim
                                        dr("PeakFNOTotalTime") = .FNODate.Trim
                                        dr("PeakSXTotalTime") = .SXDate.Trim
                                        dr("PeakMCXTotalTime") = .MCXDate.Trim

                                        ' These three columns are optional. They are written only
                                        ' if dt defines them, so layouts without them do not
                                        ' throw. All other columns above are required.
                                        If dt.Columns.IndexOf("EarlyPayin") <> -1 Then dr("EarlyPayin") = .EarlyPayin
                                        If dt.Columns.IndexOf("NCDEXMgn") <> -1 Then dr("NCDEXMgn") = .NCDEXMgn
                                        If dt.Columns.IndexOf("NCDEXPeakMgn") <> -1 Then dr("NCDEXPeakMgn") = .NCDEXPeakMgn
                                    End With
                                    dt.Rows.Add(dr)
                                Else
                                    Exit For
                                End If
                            End If
                        Next
                    End With
                Next

                dt.AcceptChanges()
                GridControl1.DataSource = dt
                ShowActivity(Now.TimeOfDay.ToString() & ": Data Complete --> Combine PeakMgn Report Data", False, False)
                ' The footer is enabled before formatting so the summaries added by
                ' ShowColumnSummary have a visible row.
                GridView1.OptionsView.ShowFooter = True

                UpdateTitlePopulateDone()

                GridView1.Columns(0).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

                FormatColumnDevXCol(regkeyCombinePeakMgnReport)
                ShowColumnSummary(regkeyCombinePeakMgnReport)
                UpdateTitlePopulateDone()
            End If
        Catch ex As Exception
            ' Restores the cursor on failure, as in the other Populate methods.
            Me.Cursor = Cursors.Default

            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
End Namespace
