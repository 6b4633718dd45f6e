' Fills the form's two C1FlexGrid grids and its group-name combo box from server response lists.
' Each public Populate method first checks InvokeRequired and, when called off the UI thread,
' re-invokes itself synchronously on the UI thread, so the grid work always runs there. Both grid
' loaders clear the old rows and turn off redraw while rows are added. They then remap column
' formats and reapply the saved row, column and scroll position held in the shared m_ fields. A
' button cell in the lower grid sends a client position request for the client in the row held in
' MouseRow.
Option Explicit On
Imports C1.Win.C1FlexGrid
Imports xHawkEyeClientUtil.xHawkEyeClientUtil
Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Imports System.Reflection.MethodBase
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Partial Public Class frmCombinedClPosition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Client code shown in the activity message after the lower grid is filled; nothing here
    ''' assigns it.
    ''' </summary>
    Public sClientCd As String
    ''' <summary>
    ''' Row index that the lower grid's cell button handler reads the ClientCode from.
    ''' </summary>
    Dim MouseRow As Integer
    ''' <summary>
    ''' Saved selection applied to both grids after each rebuild; SelectLastRowCol resets it to 0
    ''' when it falls outside the upper grid.
    ''' </summary>
    Private m_iPreRefreshRow As Integer
    Private m_iPreRefreshCol As Integer
    ''' <summary>
    ''' Scroll offset restored on both grids after each rebuild, so a refresh keeps the user's view.
    ''' </summary>
    Private m_ScrollPosn As Point
    ''' <summary>
    ''' Set to True at the end of PopulatePhysicalDeliveryDetails on both the calling thread and the
    ''' UI thread.
    ''' </summary>
    Public g_bCanReq4Data As Boolean
    ''' <summary>
    ''' Grown one slot per non-empty group name by ReDim Preserve. It is never cleared here, so
    ''' repeated loads append to the names already held.
    ''' </summary>
    Private g_alGroupNames() As String

    Friend WithEvents c1fgUpperGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgLowerGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cmbGrpName As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilter1 As System.Windows.Forms.Label

#Region "PopulatePhysicalDelivery"

    ''' <summary>
    ''' Rebuilds the upper grid from a list of M2MSummaryRes, one grid row per summary entry, in the
    ''' order the entries arrive.
    ''' </summary>
    Public Sub PopulatePhysicalDelivery(ByVal alTCResp As ArrayList)
        Try
            ' Off the UI thread the call is passed through a delegate and Invoke, which blocks
            ' until the UI-thread copy has filled the grid.
            If InvokeRequired Then
                Dim d As New dg_PopulatePhysicalDelivery(AddressOf PopulatePhysicalDelivery)
                Invoke(d, New Object() {alTCResp})
            Else
                UpdateTitlePopulatingData()

                Dim oM2mRes As M2MSummaryRes = Nothing
                Dim iM2mCnt As Integer
                ' Keeps only the header row, so each call replaces the previous data instead of
                ' appending to it.
                c1fgUpperGrid.Rows.Count = 1
                ' Repainting stays off while rows are added and is turned back on after the
                ' formats are fixed.
                c1fgUpperGrid.Redraw = False
                Dim sCurrGrp As String = String.Empty

                'Showing all the data from the first records,only group level variables are checked 

                Dim nCollGroup As Long = 0
                Dim nCollClient As Long = 0
                ' nCollGroup and nCollClient carry the previous row's client-level figures so that
                ' repeated totals can be left blank.
                For iIndex As Integer = 0 To alTCResp.Count - 1
                    oM2mRes = CType(alTCResp.Item(iIndex), M2MSummaryRes)

                    For i As Integer = 0 To oM2mRes.M2MCFSummary.GetUpperBound(0)
                        ' The first entry with an empty clientCode ends this response's array.
                        ' Later responses are still read.
                        If Not oM2mRes.M2MCFSummary(i).clientCode = "" Then

                            'check with the client code
                            If Not sCurrGrp = oM2mRes.M2MCFSummary(i).clientCode Then
                                nCollGroup = 0
                                nCollClient = 0
                            End If

                            With c1fgUpperGrid
                                .Rows.Add()
                                iM2mCnt = .Rows.Count - 1
                                .Item(iM2mCnt, "ClientCode") = oM2mRes.M2MCFSummary(i).clientCode.Trim
                                .Item(iM2mCnt, "REMARKS") = oM2mRes.M2MCFSummary(i).Clientname.Trim
                                .Item(iM2mCnt, "BranchCode") = oM2mRes.M2MCFSummary(i).BranchCode.Trim
                                .Item(iM2mCnt, "BranchName") = oM2mRes.M2MCFSummary(i).BranchName.Trim
                                .Item(iM2mCnt, "SymbolSeries") = oM2mRes.M2MCFSummary(i).SymbolSeries.Trim
                                .Item(iM2mCnt, "InstrumentType") = oM2mRes.M2MCFSummary(i).Partner.Trim
                                .Item(iM2mCnt, "StrikePrice") = oM2mRes.M2MCFSummary(i).Region.Trim
                                .Item(iM2mCnt, "Position") = oM2mRes.M2MCFSummary(i).BOD
                                ' Amounts here are divided by 100 for display, e.g. a LastRate of
                                ' 12345 shows as 123.45.
                                .Item(iM2mCnt, "SettlementPrice") = oM2mRes.M2MCFSummary(i).LastRate / 100
                                .Item(iM2mCnt, "DeliveryPosition (Contract Level)") = oM2mRes.M2MCFSummary(i).NetHold
                                .Item(iM2mCnt, "DeliveryValue (Contract Level)") = oM2mRes.M2MCFSummary(i).SPANHigh / 100

                                ' Client-level position and value are written only on a client's
                                ' first row or when TotalFunds differs from the previous row. For
                                ' example, three rows of client A with TotalFunds 500 show 500 on
                                ' the first row only, and the cells below stay blank.
                                If nCollGroup = oM2mRes.M2MCFSummary(i).TotalFunds AndAlso sCurrGrp = oM2mRes.M2MCFSummary(i).clientCode Then

                                Else
                                    .Item(iM2mCnt, "DeliveryPosition (Client Level)") = oM2mRes.M2MCFSummary(i).TotalFunds
                                    .Item(iM2mCnt, "DeliveryValue (Client Level)") = oM2mRes.M2MCFSummary(i).SPANLow / 100
                                End If

                                .Item(iM2mCnt, "Risk") = oM2mRes.M2MCFSummary(i).Current / 100
                                .Item(iM2mCnt, "Risk1") = oM2mRes.M2MCFSummary(i).Utilperc / 100
                                .Item(iM2mCnt, "DeliveryMargin") = oM2mRes.M2MCFSummary(i).InitSMgn / 100
                                .Item(iM2mCnt, "Product") = oM2mRes.M2MCFSummary(i).FamilyCode

                                ' Same blanking rule for the net contract-level pair, keyed on
                                ' Risk. On a client's first row the codes differ, so the values
                                ' are always written.
                                If nCollClient = oM2mRes.M2MCFSummary(i).Risk AndAlso sCurrGrp = oM2mRes.M2MCFSummary(i).clientCode Then

                                Else
                                    .Item(iM2mCnt, "DeliveryPositionNetContractLevel") = oM2mRes.M2MCFSummary(i).Risk
                                    .Item(iM2mCnt, "DeliveryValueNetContractLevel") = oM2mRes.M2MCFSummary(i).FNOPosn / 100

                                End If
                                ' The carried values are updated only after both comparisons
                                ' above, so each row is compared with the row before it.
                                sCurrGrp = oM2mRes.M2MCFSummary(i).clientCode

                                nCollGroup = oM2mRes.M2MCFSummary(i).TotalFunds
                                nCollClient = oM2mRes.M2MCFSummary(i).Risk

                                .Item(iM2mCnt, "Collateral") = oM2mRes.M2MCFSummary(i).CollateralPhy

                                .Item(iM2mCnt, "VAR") = oM2mRes.M2MCFSummary(i).NETM2M
                                .Item(iM2mCnt, "ELM") = oM2mRes.M2MCFSummary(i).TDayBal
                                .Item(iM2mCnt, "ScripName") = oM2mRes.M2MCFSummary(i).Scripname.Trim
                                ' Expiry is converted to a date by N2D and shown as day, short
                                ' month and four-digit year.
                                .Item(iM2mCnt, "Expiry") = ClassLibrary.mdlCommon.N2D(oM2mRes.M2MCFSummary(i).Expiry).ToString("dd-MMM-yyyy").Trim
                                .Item(iM2mCnt, "Sum_of_DelMarg") = oM2mRes.M2MCFSummary(i).FDBG / 100
                                .Item(iM2mCnt, "shorfall_Del_margin") = oM2mRes.M2MCFSummary(i).InitEMgn / 100

                                'ledger balance only where the column is shown
                                If Not .Cols.IndexOf(" LedBal ") = -1 Then
                                    .Item(iM2mCnt, " LedBal ") = oM2mRes.M2MCFSummary(i).LedBal
                                End If
                                ' Hedge and UnHedge follow the same rule as the ledger balance: a
                                ' value is written only if a column with that exact name exists,
                                ' since IndexOf returns -1 otherwise.
                                If Not .Cols.IndexOf("Hedge") = -1 Then
                                    .Item(iM2mCnt, "Hedge") = oM2mRes.M2MCFSummary(i).Hedge
                                End If
                                If Not .Cols.IndexOf("UnHedge") = -1 Then
                                    .Item(iM2mCnt, "UnHedge") = oM2mRes.M2MCFSummary(i).UnHedge
                                End If

                            End With
                        Else
                            Exit For
                        End If
                    Next
                Next

                ' Columns whose format is one of these fixed patterns, with negatives shown in
                ' parentheses or with a minus sign, are switched to the matching global format.
                ' Columns with any other format keep it.
                For i As Integer = 0 To c1fgUpperGrid.Cols.Count - 1
                    If c1fgUpperGrid.Cols(i).Format = "##,##0.00 ;(##,##0.00)" Or _
                       c1fgUpperGrid.Cols(i).Format = "##,##0.00 ;-##,##0.00" Then
                        c1fgUpperGrid.Cols(i).Format = g_AMTFORMAT
                    ElseIf c1fgUpperGrid.Cols(i).Format = "#0 ;(#0)" Or _
                           c1fgUpperGrid.Cols(i).Format = "#0 ;-#0" Then
                        c1fgUpperGrid.Cols(i).Format = g_NUMFORMAT
                    ElseIf c1fgUpperGrid.Cols(i).Format = "#0% ;(#0.00%)" Or _
                    c1fgUpperGrid.Cols(i).Format = "#0% ;-#0.00%" Then
                        c1fgUpperGrid.Cols(i).Format = g_PERFORMAT
                    ElseIf c1fgUpperGrid.Cols(i).Format = cPERFORMATNew Or _
                    c1fgUpperGrid.Cols(i).Format = "#0.00% ;-#0.00%" Then
                        c1fgUpperGrid.Cols(i).Format = g_PERFORMATNew
                    End If
                Next

                c1fgUpperGrid.Redraw = True
                ' Selection and scroll are restored after redraw resumes, using the values saved
                ' before the refresh.
                c1fgUpperGrid.Select(m_iPreRefreshRow, m_iPreRefreshCol)
                c1fgUpperGrid.ScrollPosition = m_ScrollPosn

                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> PhysicalDelivey ", False, False)
                UpdateTitlePopulateDone()
                ' The count excludes the header row, e.g. 11 grid rows show as "Total Records :
                ' 10".
                lblFilter1.Text = "Total Records : " & c1fgUpperGrid.Rows.Count - 1
            End If

        Catch ex As Exception
            ' On any failure the cursor is reset and the error is logged but not rethrown, so the
            ' grid keeps whatever rows were added before the error.
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, GetCurrentMethod())
        End Try
    End Sub

#End Region

#Region "PopulatePhysicalDeliveryDetails"

    ''' <summary>
    ''' Rebuilds the lower grid from a list of stClientPositionResponse, one row per position entry,
    ''' then adds totals, remaps formats, sorts and restores the view.
    ''' </summary>
    Public Sub PopulatePhysicalDeliveryDetails(ByVal alFNOSumm As ArrayList)
        Try
            If InvokeRequired Then
                Dim d As New dg_PopulatePhysicalDeliveryDetails(AddressOf PopulatePhysicalDeliveryDetails)
                Invoke(d, New Object() {alFNOSumm})
            Else
                UpdateTitlePopulatingData()
                Dim stFNOSumm As New stClientPositionResponse

                ' Keeps the first two rows and drops all earlier data rows.
                c1fgLowerGrid.Rows.Count = 2
                c1fgLowerGrid.Redraw = False

                Dim sCurrClient As String = String.Empty
                Dim sCurrScrip As String = String.Empty
                Dim nCollScripGrp As Single = 0
                For iIndex As Integer = 0 To alFNOSumm.Count - 1
                    stFNOSumm = CType(alFNOSumm.Item(iIndex), stClientPositionResponse)

                    For i As Integer = 0 To stFNOSumm.stClientPosnRespData.GetUpperBound(0)
                        ' Entries with an empty NSEScripCode are skipped and the loop moves on to
                        ' the next entry.
                        If Not stFNOSumm.stClientPosnRespData(i).NSEScripCode = "" Then
                            If Not stFNOSumm.stClientPosnRespData(i).NSEScripCode = "" Then
                                If Not sCurrClient = stFNOSumm.stClientPosnRespData(i).CCode Then
                                    sCurrClient = stFNOSumm.stClientPosnRespData(i).CCode
                                End If

                                With c1fgLowerGrid
                                    Dim oRow As Row = .Rows.Add()
                                    Dim oCnt As Integer = .Rows.Count - 1
                                    ' BranchCode comes from the response rather than the entry, so
                                    ' every row built from one response shares it.
                                    oRow!BranchCode = stFNOSumm.BranchCode.Trim
                                    With stFNOSumm.stClientPosnRespData(i)
                                        oRow!Category = .Category.Trim
                                        oRow!ClientCode = .CCode.Trim
                                        oRow!NSEScripCode = .NSEScripCode.Trim
                                        oRow!SymbolSeries = .SymbolSeries.Trim
                                        oRow!ExpiryDate = ClassLibrary.mdlCommon.N2D(.Expiry).ToString("dd-MMM-yyyy").Trim
                                        ' A strike price of 0 is shown as the text "FUTURES"; any
                                        ' other value is stored as the number.
                                        If .StrikePrice = 0 Then
                                            oRow!StrikePrice = "FUTURES"
                                        Else
                                            oRow!StrikePrice = .StrikePrice
                                        End If
                                        oRow!Series = .OptType.Trim
                                        oRow!BOD = .BOD
                                        oRow!Rate = .Rate
                                        oRow!BuyQty = .BuyQty
                                        oRow!BuyAvgRate = .BuyAvgRate
                                        oRow!SellQty = .SellQty
                                        ' Net quantity is opening plus bought minus sold, e.g. BOD
                                        ' 100, BuyQty 50 and SellQty 30 give 120.
                                        oRow!NetQty = .BOD + .BuyQty - .SellQty
                                        oRow!SellAvgRate = .SellAvgRate
                                        oRow!LastRate = .LastRate
                                        ' Liquidation value is net quantity times last rate, e.g.
                                        ' 120 × 250 = 30000. The cell is read back through CLng.
                                        oRow!LiqValue = CLng(oRow!NetQty) * .LastRate
                                        ' The server's M2M is stored first and then replaced by
                                        ' the computed mark-to-market once CalcPLbyClType has read
                                        ' the filled row.
                                        oRow!MToM = .M2M

                                        ' The P&L calculation reads the cells already set on this
                                        ' row, so it must come after them. Its booked and MTM
                                        ' results are each multiplied by g_Value.
                                        Dim dt = mdlCommon.CalcPLbyClType(oRow, True, False)
                                        oRow!Booked = dt.BkdPL * g_Value
                                        oRow!MToM = dt.MTMPL * g_Value
                                        ' The combined column is the sum of the two scaled values,
                                        ' e.g. booked 400 and MTM -150 give 250.
                                        oRow("Booked+M2M") = dt.BkdPL * g_Value + dt.MTMPL * g_Value

                                        oRow!Token = .TokenNo

                                        ' Margin columns are written only on a scrip's first row
                                        ' or when SPANMgn changes. For example, SPAN 1000,
                                        ' exposure 200 and additional exposure 50 give a total of
                                        ' 1250 on the first row, and the following rows of that
                                        ' scrip stay blank.
                                        If Not nCollScripGrp = .SPANMgn Or sCurrScrip.Trim <> .NSEScripCode.Trim Then
                                            nCollScripGrp = .SPANMgn
                                            oRow("SPAN Mgn") = nCollScripGrp
                                            oRow("Exp Mgn") = .ExpMgn
                                            oRow!AddExpMgn = .AdditionExpMgn
                                            oRow("Total Mgn") = nCollScripGrp + .ExpMgn + .AdditionExpMgn
                                        End If
                                    End With
                                    ' The current scrip is recorded after the margin check so that
                                    ' the next row is compared with this one.
                                    sCurrScrip = stFNOSumm.stClientPosnRespData(i).NSEScripCode.Trim
                                    ' The row's style is chosen by ApplyStyle from its net
                                    ' quantity.
                                    oRow.Style = ApplyStyle(oRow!NetQty)

                                End With
                            Else
                                Exit For
                            End If
                        End If
                    Next
                Next

                ' Totals are worked out after all rows exist and before the column formats are
                ' remapped.
                Call DispTotals()
                For iIndex As Integer = 0 To c1fgLowerGrid.Cols.Count - 1
                    If c1fgLowerGrid.Cols(iIndex).Format = "##,##0.00 ;(##,##0.00)" Or _
                        c1fgLowerGrid.Cols(iIndex).Format = "##,##0.00 ;-##,##0.00" Then
                        c1fgLowerGrid.Cols(iIndex).Format = g_AMTFORMAT
                    ElseIf c1fgLowerGrid.Cols(iIndex).Format = "#0 ;(#0)" Or _
                        c1fgLowerGrid.Cols(iIndex).Format = "#0 ;-#0" Then
                        c1fgLowerGrid.Cols(iIndex).Format = g_NUMFORMAT
                    ElseIf c1fgLowerGrid.Cols(iIndex).Format = "#0% ;(#0.00%)" Or _
                        c1fgLowerGrid.Cols(iIndex).Format = "#0% ;-#0.00%" Then
                        c1fgLowerGrid.Cols(iIndex).Format = g_PERFORMAT
                    ElseIf c1fgLowerGrid.Cols(iIndex).Format = cPERFORMATNew Or _
                        c1fgLowerGrid.Cols(iIndex).Format = "#0.00% ;-#0.00%" Then
                        c1fgLowerGrid.Cols(iIndex).Format = g_PERFORMATNew
                    End If
                Next

                'sort after refresh
                Call sortafterrefresh(c1fgUpperGrid.Cols.Count)
                c1fgLowerGrid.Redraw = True
                ' Columns are auto-sized after redraw resumes, covering every column with a
                ' padding of 3.
                c1fgLowerGrid.AutoSizeCols(0, c1fgLowerGrid.Cols.Count - 1, 3)
                c1fgLowerGrid.Select(m_iPreRefreshRow, m_iPreRefreshCol)
                c1fgLowerGrid.ScrollPosition = m_ScrollPosn

                ' The activity message names MCX-SX only for that report type; any other type gets
                ' the plain FNO wording.
                If ReportType = eReportType.MCXSXFnoM2MSummVSDet Then
                    ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> MCX-SX FNO M2M Summary V Details :: " & sClientCd, False, False)
                Else
                    ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> FNO M2M Summary V Details :: " & sClientCd, False, False)
                End If

                ShowDivideDone()
            End If
            ' This runs after the grid is filled, whether the call came through Invoke or not.
            If g_bCanReq4Data = False Then
                g_bCanReq4Data = True
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, GetCurrentMethod())
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' For the FNOM2MSumVsDetails report only, it sends an FNO client position request with Filter
    ''' 0 for the client code in row MouseRow. For any other report type it returns without sending.
    ''' </summary>
    Private Sub c1fgLowerGrid_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fgLowerGrid.CellButtonClick
        Try
            Dim sClientCode As String = Nothing
            Select Case ReportType
                Case eReportType.FNOM2MSumVsDetails
                    sClientCode = CStr(c1fgLowerGrid.Rows(MouseRow).Item("ClientCode")).Trim()
                Case Else
                    Exit Sub
            End Select
            If ReportType = eReportType.FNOM2MSumVsDetails Then
                SendData2Server(New ClientPosnRequest() With {.DealerID = "sms", .LoginID = g_sLoginId, .Filter = 0, .ClientCode = sClientCode}, xCommonStruct.mdlStructures1.MessageCodes.FNO_CLIENT_POSITION_REQ, -1)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Resets a saved column or row that no longer fits the upper grid to 0, e.g. saved row 15 with
    ''' 10 rows becomes row 0, then selects that cell.
    ''' </summary>
    Private Sub SelectLastRowCol()
        Try
            If m_iPreRefreshCol >= c1fgUpperGrid.Cols.Count Then
                m_iPreRefreshCol = 0
            End If
            If m_iPreRefreshRow >= c1fgUpperGrid.Rows.Count Then
                m_iPreRefreshRow = 0
            End If
            c1fgUpperGrid.Select(m_iPreRefreshRow, m_iPreRefreshCol)
        Catch ex As Exception
            ErrorLog_Common(ex, GetCurrentMethod())
        End Try
    End Sub

#Region "PopulateGetNSEASMGSMGroupNames"
    ''' <summary>
    ''' Reloads the group-name combo box from a list of stExpiryDate. It collects every non-empty
    ''' trimmed BSEGroupName, adds them in one AddRange and selects the first.
    ''' </summary>
    Public Sub PopulateGetNSEASMGSMGroupNames(ByVal alBGrpNames As ArrayList)
        Try
            If InvokeRequired Then
                Dim d As New dg_PopulateGetNSEASMGSMGroupNames(AddressOf PopulateGetNSEASMGSMGroupNames)
                Invoke(d, New Object() {alBGrpNames})
            Else
                UpdateTitlePopulatingData()

                Dim stBGrpNames As New stExpiryDate
                Dim sGrpName As String = ""
                ' The combo is emptied on each call, but g_alGroupNames is not.
                cmbGrpName.Items.Clear()

                'for the combobox items
                Dim sPoupltCmbItems As String() = New String() {}

                ' Each name grows both arrays by one. The local array starts empty with an upper
                ' bound of -1, so the first ReDim gives it one slot at index 0.
                For JIndex As Integer = 0 To alBGrpNames.Count - 1
                    stBGrpNames = CType(alBGrpNames.Item(JIndex), stExpiryDate)
                    For iIndex As Integer = 0 To stBGrpNames.stExpData.GetUpperBound(0)
                        If Not stBGrpNames.stExpData(iIndex).BSEGroupName = "" Then
                            ReDim Preserve g_alGroupNames(g_alGroupNames.GetUpperBound(0) + 1)
                            ReDim Preserve sPoupltCmbItems(sPoupltCmbItems.GetUpperBound(0) + 1)

                            g_alGroupNames(g_alGroupNames.GetUpperBound(0)) = stBGrpNames.stExpData(iIndex).BSEGroupName.Trim
                            sGrpName = stBGrpNames.stExpData(iIndex).BSEGroupName.Trim
                            'and populate the list item

                            sPoupltCmbItems(sPoupltCmbItems.GetUpperBound(0)) = sGrpName
                        End If

                    Next

                Next

                ' The items are added in a single call after the loops rather than one at a time.
                cmbGrpName.Items.AddRange(sPoupltCmbItems)
                ' With no names added, the list is empty and no index is selected.
                If cmbGrpName.Items.Count > 0 Then
                    cmbGrpName.SelectedIndex = 0
                End If

                ' The title is marked done even when no names were found.
                UpdateTitlePopulateDone()

            End If
        Catch ex As Exception
            ErrorLog_Common(ex, GetCurrentMethod())
        End Try

    End Sub
#End Region
End Class
End Namespace
