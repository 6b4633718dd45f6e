' Fills the form's two DevExpress grids from position responses for the cash margin dual details
' and issued capital dual reports, and fills the cmbDate1 combo from a DataTable. Each populate
' method first moves itself onto the UI thread through Invoke with a matching delegate. It then
' clears a shared DataTable, copies entries from each stUserPositionResponse's stposData array,
' binds the table to a grid and reports completion. The upper grid GridControl1 shows dt, and the
' lower grid GridControl2 shows dt1. The cash margin details and issued capital details reports
' both refill dt1, so whichever runs last decides what the lower grid shows.
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports xHawkEyeStructures.mdlStructures
Imports System.Collections
Imports Microsoft.Office.Interop
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' View settings for the upper grid are applied through GridView1 and those for the lower grid
    ''' through GridView2; WithEvents lets handlers attach with Handles clauses.
    ''' </summary>
    Private WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Private WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Private WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView

    Sub PopulateCashMarginDualDetailsReport(ByVal alCashDualDetailsObv As ArrayList)
        Try


            ' A worker thread re-enters through Invoke, which blocks the caller until the UI
            ' thread has run this method with the same list.
            If InvokeRequired Then
                Dim d As New dg_PopulateCashMarginDualDetailsReport(AddressOf PopulateCashMarginDualDetailsReport)
                Me.Invoke(d, New Object() {alCashDualDetailsObv})

            Else


                Me.Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()

                ' Rows are cleared first so that repeated calls replace the report instead of
                ' appending to it; the columns stay as dt1 already defines them.
                dt1.Rows.Clear()

                ' Keeps the code of the last row copied, which is shown in the activity message;
                ' it stays empty when no row was added.
                Dim clientCode As String = ""

                Dim stPosition As New stUserPositionResponse
                ' Each ArrayList item is assigned to a stUserPositionResponse by late-bound
                ' conversion, so an item of another type throws and ends up in the Catch below.
                For iCtr As Integer = 0 To alCashDualDetailsObv.Count - 1
                    stPosition = alCashDualDetailsObv(iCtr)
                    ' A Nothing stposData makes GetUpperBound throw, which is caught and logged,
                    ' leaving dt1 empty.
                    For index As Integer = 0 To stPosition.stposData.GetUpperBound(0)

                        ' The first blank client code ends this response's entries, and the loop
                        ' moves to the next response; for codes "A", "", "B" only A is copied.
                        If stPosition.stposData(index).ClientCode.CompareTo("") <> 0 Then


                            If stPosition.stposData(index).ClientCode.CompareTo("") <> 0 Then
                                ' Every name assigned below must be a column of dt1, otherwise the
                                ' indexer throws and the rest of the fill is abandoned.
                                Dim dr As DataRow = dt1.NewRow()

                               
                                With stPosition.stposData(index)
                                    dr("ClientCode") = .ClientCode.Trim()
                                    clientCode = .ClientCode.Trim()
                                    ' Percentages are stored as fractions, so a Var_perce of 12.5
                                    ' becomes 0.125.
                                    dr("VAR %") = .Var_perce / 100
                                    dr("VAR") = .Var

                                    dr("ELM %") = .ELM_perce / 100
                                    dr("ELM") = .ELM


                                    dr("ADD Mgn %") = .AddMgn_perce / 100

                                    dr("Net_Qty") = .NetQty


                                    dr("BSECode") = .ScripCode.Trim
                                    dr("NSECode") = .Symbol.Trim
                                    ' The column named by cSeries takes TenderStartDate from the
                                    ' position entry.
                                    dr(cSeries) = .TenderStartDate.Trim


                                    dr("SymbolSeries") = .SymbolSeries

                                    dr("BOD") = .BOD


                                    dr("Rate") = .Rate

                                    dr("SellValue") = .SellValue

                                    dr("SellQty") = .SellQty
                                    dr("SellAvgRate") = .SellAvgRate

                                    dr("BuyQty") = .BuyQty

                                    dr("BuyAvgRate") = .BuyAvgRate

                                    dr("BuyValue") = .BuyValue

                                    dr("LTP") = .LastRate


                                    dr("ADD Mgn") = .AddMgn

                                    ' BranchID is written only when dt1 has that column, so tables
                                    ' built without it still fill.
                                    If dt1.Columns.IndexOf("BranchID") <> -1 Then
                                        dr("BranchID") = .BranchId
                                    End If

                                End With

                                dt1.Rows.Add(dr)
                            Else
                                Exit For
                            End If

                        Else
                            Exit For
                        End If
                    Next

                Next

                ' AcceptChanges marks the added rows as unchanged before the table is handed to
                ' the grid.
                dt1.AcceptChanges()
                ' Binding happens before the view settings below, so those settings apply to the
                ' columns the view holds after binding.
                GridControl2.DataSource = dt1

                ShowActivity(Now.TimeOfDay.ToString + ": Data Complete --> Cash  Margin Dual Report Data " + clientCode, False, False)
                UpdateTitlePopulateDone()
                With GridView2

                    ' Every current column is made read-only, and the footer is shown so the
                    ' column summaries have a place to appear.
                    For iCtr As Integer = 0 To .Columns.Count - 1
                        .Columns(iCtr).OptionsColumn.AllowEdit = False
                    Next

                    .OptionsView.ShowFooter = True

                End With

                ' Pins the view's first column to the left so it stays visible while the wide
                ' report scrolls sideways.
                GridView2.Columns(0).Fixed = FixedStyle.Left

                ' Column formatting and footer summaries are both keyed by the same registry key
                ' and run after binding, so they find the bound columns.
                FormatColumnDevXCol(regkeyCashMarginDualReportDetails)
                ShowLowerGridColumnSummary(regkeyCashMarginDualReportDetails)

            End If

        Catch ex As Exception
            ' Any failure while filling resets the cursor and logs with the current method's
            ' identity.
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Builds the issued capital summary in dt and shows it in the upper grid. It uses the same
    ''' thread handoff and blank-code cutoff as the other reports but copies only six fields, with
    ''' Symbol and ScripCode untrimmed.
    ''' </summary>
    Public Sub PopulateIssuedCapitalDualReport(ByVal alCashDualObv As ArrayList)
        Try


            If InvokeRequired Then
                Dim d As New dg_PopulateIssuedCapitalDualReport(AddressOf PopulateIssuedCapitalDualReport)
                Me.Invoke(d, New Object() {alCashDualObv})

            Else


                Me.Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()

                ' Clearing dt first keeps earlier results from piling up in the upper grid.
                dt.Rows.Clear()

               
                Dim stPosition As New stUserPositionResponse
                For iCtr As Integer = 0 To alCashDualObv.Count - 1
                    stPosition = alCashDualObv(iCtr)
                    For index As Integer = 0 To stPosition.stposData.GetUpperBound(0)

                        If stPosition.stposData(index).ClientCode.CompareTo("") <> 0 Then


                            If stPosition.stposData(index).ClientCode.CompareTo("") <> 0 Then
                                Dim dr As DataRow = dt.NewRow()


                                With stPosition.stposData(index)
                                    dr("ClientCode") = .ClientCode.Trim()
                                    dr("Symbol") = .Symbol
                                    dr("ScripCode") = .ScripCode
                                    dr("Net Posn Qty") = .NetPosnQty
                                    dr("LastRate") = .LastRate
                                    dr("Issued Cap") = .IssuedCap
                                End With

                                dt.Rows.Add(dr)
                            Else
                                Exit For
                            End If

                        Else
                            Exit For
                        End If
                    Next

                Next

                dt.AcceptChanges()
                ' The upper grid is rebound without changing view settings; read-only and filter
                ' options come from GridSettingUpperGrid.
                GridControl1.DataSource = dt


                ShowActivity(Now.TimeOfDay.ToString + ": Data Complete --> Issued Capital Dual Report Data ", False, False)
                UpdateTitlePopulateDone()
               
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Builds issued capital detail rows, adding broker value and Perc, into dt1 for the lower
    ''' grid. Because it shares dt1 with the cash margin details report, it replaces whatever that
    ''' report had placed there.
    ''' </summary>
    Public Sub PopulateIssuedCapitalDualReportDetails(ByVal alCashDualObv As ArrayList)
        Try


            If InvokeRequired Then
                Dim d As New dg_PopulateIssuedCapitalDualReportDetails(AddressOf PopulateIssuedCapitalDualReportDetails)
                Me.Invoke(d, New Object() {alCashDualObv})

            Else


                Me.Cursor = Cursors.WaitCursor
                UpdateTitlePopulatingData()

                ' Clearing dt1 here also removes any cash margin detail rows, but the table keeps
                ' the same column set.
                dt1.Rows.Clear()


                Dim stPosition As New stUserPositionResponse
                For iCtr As Integer = 0 To alCashDualObv.Count - 1
                    stPosition = alCashDualObv(iCtr)
                    For index As Integer = 0 To stPosition.stposData.GetUpperBound(0)

                        If stPosition.stposData(index).ClientCode.CompareTo("") <> 0 Then


                            If stPosition.stposData(index).ClientCode.CompareTo("") <> 0 Then
                                Dim dr As DataRow = dt1.NewRow()


                                With stPosition.stposData(index)
                                    dr("ClientCode") = .ClientCode.Trim()
                                    dr("Symbol") = .Symbol
                                    dr("ScripCode") = .ScripCode
                                    dr("Net Posn Qty") = .NetPosnQty
                                    dr("LastRate") = .LastRate

                                    dr("BrokerValue") = .BrokerValue
                                    dr("Issued Cap") = .IssuedCap
                                    dr("PerC") = .Perc
                                End With

                                dt1.Rows.Add(dr)
                            Else
                                Exit For
                            End If

                        Else
                            Exit For
                        End If
                    Next

                Next

                dt1.AcceptChanges()
                ' Unlike the cash margin details report, this path does not reapply read-only,
                ' footer, pinning or summary settings to GridView2.
                GridControl2.DataSource = dt1

                ShowActivity(Now.TimeOfDay.ToString + ": Data Complete --> Issued Capital Dual Report Details Data ", False, False)
                UpdateTitlePopulateDone()

            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Loads cmbDate1 with one value and description pair per row of dtNew, taken from its srno and
    ''' DISPLAYNAME columns. The Try sits inside the UI-thread branch, so errors are logged where
    ''' the combo is touched.
    ''' </summary>
    Sub PopulatePMLA(ByVal dtNew As DataTable)

        If InvokeRequired Then
            Dim d As New dg_PopulatePMLA(AddressOf PopulatePMLA)
            Me.Invoke(d, New Object() {dtNew})
        Else
            Try
                Me.Cursor = Cursors.WaitCursor
                ' Clearing both the items and the text stops a stale selection from showing when
                ' the new list is shorter or empty.
                cmbDate1.Items.Clear()
                cmbDate1.ResetText()

                For itr As Integer = 0 To dtNew.Rows.Count - 1
                    ' ToString turns a DBNull cell into an empty string, so rows with missing
                    ' values still add an entry instead of throwing.
                    cmbDate1.Items.Add(New ClassLibrary.clsValDescPair(dtNew.Rows(itr)("srno").ToString(), dtNew.Rows(itr)("DISPLAYNAME").ToString()))
                Next
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
            End Try
        End If
       
    End Sub

    Private Sub cmnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuSaveAs.Click
    End Sub

    ''' <summary>
    ''' Turns on header filter buttons, the filter editor and the auto-filter row for the upper
    ''' grid, and makes its columns read-only. Only columns that exist at the time of the call are
    ''' locked, so it has effect once the view has columns.
    ''' </summary>
    Private Sub GridSettingUpperGrid()
        Try
            GridView1.ActiveFilterEnabled = True
            GridView1.OptionsCustomization.AllowFilter = True

            GridView1.OptionsFilter.AllowFilterEditor = True

            GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            GridView1.OptionsView.ShowAutoFilterRow = True

            For iCtr As Integer = 0 To GridView1.Columns.Count - 1
                GridView1.Columns(iCtr).OptionsColumn.AllowEdit = False
            Next

        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same filtering options and read-only locking to the lower grid, GridView2. As
    ''' with the upper grid, columns added after this call are not locked.
    ''' </summary>
    Private Sub GridSettingLowerGrid()
        Try
            GridView2.ActiveFilterEnabled = True
            GridView2.OptionsCustomization.AllowFilter = True

            GridView2.OptionsFilter.AllowFilterEditor = True

            GridView2.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            GridView2.OptionsView.ShowAutoFilterRow = True

            For iCtr As Integer = 0 To GridView2.Columns.Count - 1
                GridView2.Columns(iCtr).OptionsColumn.AllowEdit = False
            Next

        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


End Class

End Namespace
