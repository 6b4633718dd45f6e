' Shows all limit requests in one grid and the requests of a single selected client in a second
' grid, with colour-coded status and filtering by status check boxes. Loading starts when the grid
' settings object raises AfterFormLoad: status styles are created, limit totals are shown, and
' every request from g_objLimitReqs is written into rows through PopulateParamGrid.
' Double-clicking a row fills the single-client grid from that client's stored requests. The
' public update methods may be called from other threads and re-enter on the UI thread through
' Invoke. They add rows or restyle and refresh existing rows found by their docket number.
Imports LimitStructure
Imports LimitStructure.mdlStructureServer
Imports ClassLibrary
Imports GridSettings
Imports GridSettings.clsGridSettings
Imports GridSettings.modMain
Public Class frmViewAllLimit
    Private m_ReportType As eViewReportType
    Private m_sTitle As String
    Private m_objGridViewAllLimits As New clsGridSettings
    Private m_objGridSingleClient As New clsGridSettings
    ''' <summary>
    ''' These delegate types match the public update methods, so each method can pass itself to
    ''' Invoke and run again on the form's thread.
    ''' </summary>
    Private Delegate Sub dgUpdateNewLimit(ByVal stLimitReq As mdlStructureServer.ReqLimitData)
    Private Delegate Sub dg_UpdateNewLimitByHo(ByVal stLimitReq As mdlStructureServer.ReqLimitData)
    Private m_objInfoGrid As New clsGridSettings
    Private Delegate Sub dgUpdateLimit(ByVal stLimitReq As mdlStructureServer.UpdateStatusHo)
    Public Property ReportView() As eViewReportType
        Get
            Return m_ReportType
        End Get
        Set(ByVal Value As eViewReportType)
            m_ReportType = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal Value As String)
            m_sTitle = Value
            Me.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Wires both grids to their settings objects, using each grid's Tag as its settings name, so
    ''' each grid's Tag must be set or ToString throws. Only the all-limits grid gets the
    ''' AfterFormLoad handler, so the loading code runs once for the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Dim objFormSettings As New FormSettings.clsFormSettings
        objFormSettings.ParentForm = Me
        objFormSettings.FormName = Me.Name

        objFormSettings.UserId = gblVar.UserID

        m_objGridViewAllLimits.ParentForm = Me
        m_objGridViewAllLimits.GridName = cfgViewAllLimit.Tag.ToString
        m_objGridViewAllLimits.Grid = cfgViewAllLimit

        m_objGridViewAllLimits.UserId = gblVar.UserID
        m_objGridViewAllLimits.CloseOnEscapeKey = False
        AddHandler m_objGridViewAllLimits.AfterFormLoad, AddressOf AfterFormLoad

        
        m_objGridSingleClient.ParentForm = Me
        m_objGridSingleClient.GridName = cfgSingleClient.Tag.ToString
        m_objGridSingleClient.Grid = cfgSingleClient

        m_objGridSingleClient.UserId = gblVar.UserID
        m_objGridSingleClient.CloseOnEscapeKey = False
    End Sub
    ''' <summary>
    ''' One handler serves all four status check boxes; any toggle recomputes row visibility across
    ''' the whole all-limits grid.
    ''' </summary>
    Private Sub chkPending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRejected.CheckedChanged, chkPending.CheckedChanged, chkPartlyApproved.CheckedChanged, chkApproved.CheckedChanged
        Try
            ApplyFilter2Grid()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The cell button appears only on rows whose AllowEditing was set from isChqImageAdded. A
    ''' cached image is displayed at once. If the image is flagged as added but its bytes are
    ''' missing or empty, only a server request keyed by the row's docket number is sent, and
    ''' nothing is displayed here.
    ''' </summary>
    Private Sub cfgViewAllLimit_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles cfgViewAllLimit.CellButtonClick
        Try
            Dim objRow As C1.Win.C1FlexGrid.Row = cfgViewAllLimit.Rows(e.Row)
            If g_objLimitReqs.IsChqImgAdded(objRow.Item("ClientCode"), objRow.Item("ClientReqID")) Then
                Dim objChqImg As Byte()
                objChqImg = g_objLimitReqs.GetChqImage(objRow.Item("ClientCode"), objRow.Item("ClientReqID"))
                If objChqImg Is Nothing OrElse objChqImg.Length = 0 Then
                    'request to server message 14008
                    Dim stVwChqImgReq As New mdlStructureServer.ViewChqImageReq
                    stVwChqImgReq.DocketNo = objRow.Item("ReqID")
                    g_objMDIMain.ShowActivity("Request For View Cheque Image")
                    ' On a failed send the handler stops after the message box, so no activity
                    ' beyond the request notice is reported.
                    If SendData2Server(Struct2Bytes(stVwChqImgReq), mdlStructureServer.MessageCodes.ImageView) = False Then
                        MsgBox("Error in sending View Cheque Image  Request")
                        Exit Sub
                    End If
                Else
                    g_objMDIMain.DispChqImg(objChqImg)
                    g_objMDIMain.ShowActivity("Cheque Image Displayed")
                End If
            Else
                MsgBox("Image Not Available")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the single-client grid and both deposit labels for the client in the currently
    ''' selected row, using RowSel rather than the clicked position.
    ''' </summary>
    Private Sub cfgViewAllLimit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgViewAllLimit.DoubleClick
        Try
            Dim oRow As DictionaryEntry
            Dim objDayReq As DayReqWithChqImage
           

            Dim ht As Hashtable = g_objLimitReqs.GetLimitReqs(cfgViewAllLimit.Rows.Item(cfgViewAllLimit.RowSel)("ClientCode").ToString())
            tlpDepositCash.Text = ("Deposit Cash :" & g_objLimitReqs.GetCashDepositAmt(cfgViewAllLimit.Rows.Item(cfgViewAllLimit.RowSel)("ClientCode").ToString()) & " ")
            tlpDepositFNO.Text = ("Deposit FNO :" & g_objLimitReqs.GetFnoDepositAmt(cfgViewAllLimit.Rows.Item(cfgViewAllLimit.RowSel)("ClientCode").ToString()) & " ")
            If Not ht Is Nothing Then
                With Me.cfgSingleClient
                    ' Setting the count to the fixed rows first drops every old data row, so the
                    ' next resize starts from empty rows instead of reusing old contents.
                    .Rows.Count = .Rows.Fixed
                    ' Reserves one fewer row than the table has entries, matching the loop below,
                    ' which skips the entry keyed 0; for example, entries keyed 0, 1 and 2 give
                    ' two rows.
                    .Rows.Count = .Rows.Fixed + ht.Count - 1
                    Dim iRowIdx As Integer = .Rows.Fixed
                    For Each oRow In ht
                        ' Only entries with a nonzero key are written, and the row index advances
                        ' only for those, so rows stay contiguous.
                        If CInt(oRow.Key) <> 0 Then
                            objDayReq = oRow.Value
                            PopulateParamGrid(objDayReq.LimitReq, .Rows(iRowIdx))
                            iRowIdx += 1
                        End If
                    Next
                End With
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Re-enables the main window's menu item for this view when the form closes, whatever the
    ''' close reason.
    ''' </summary>
    Private Sub frmViewAllLimit_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            g_objMDIMain.mnuViewAllLimit.Enabled = True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the all-limits grid settings after the form loads. It adds the named styles
    ''' "Approved", "PartlyApproved" and "Rejected", which PopulateParamGrid, PopulateParamGrid1 and
    ''' UpdateLimit later look up by name, so rows must not be populated before this runs. Pending
    ''' rows get no style and keep the grid's normal look.
    ''' </summary>
    Private Sub AfterFormLoad()
        Try
            Dim oNewStyle As C1.Win.C1FlexGrid.CellStyle
            oNewStyle = cfgViewAllLimit.Styles.Add("Approved", cfgViewAllLimit.Styles("Normal"))
            oNewStyle.ForeColor = Color.Black
            oNewStyle.BackColor = Color.Yellow
            oNewStyle = cfgViewAllLimit.Styles.Add("PartlyApproved", cfgViewAllLimit.Styles("Normal"))
            oNewStyle.ForeColor = Color.Black
            oNewStyle.BackColor = Color.YellowGreen
            oNewStyle = cfgViewAllLimit.Styles.Add("Rejected", cfgViewAllLimit.Styles("Normal"))
            oNewStyle.ForeColor = Color.Black
            oNewStyle.BackColor = Color.Red
            ' The single-client grid receives its own copies of the styles, but rows in both grids
            ' are styled with the all-limits grid's style objects.
            oNewStyle = cfgSingleClient.Styles.Add("Approved", cfgViewAllLimit.Styles("Normal"))
            oNewStyle.ForeColor = Color.Black
            oNewStyle.BackColor = Color.Yellow
            oNewStyle = cfgSingleClient.Styles.Add("PartlyApproved", cfgViewAllLimit.Styles("Normal"))
            oNewStyle.ForeColor = Color.Black
            oNewStyle.BackColor = Color.YellowGreen
            oNewStyle = cfgSingleClient.Styles.Add("Rejected", cfgViewAllLimit.Styles("Normal"))
            oNewStyle.ForeColor = Color.Black
            oNewStyle.BackColor = Color.Red
            ' The totals sit in their own Try so a failure while reading amounts is logged and the
            ' grid still loads.
            Try
                Dim TotAmt, AppAmt As Int64
                AppAmt = g_objLimitReqs.GetDayAppAmt
                TotAmt = GetLoginIDWiseLimitAmt()
                ' Appends the total to whatever text the label already holds, so the label's
                ' designer text acts as the caption.
                tlpTotalLimit.Text = (tlpTotalLimit.Text + TotAmt.ToString())
                tlpLimitAvailed.Text = ("Limit Availed : " + AppAmt.ToString())
                ' Available is total minus availed; for example, a total of 500000 with 120000
                ' approved shows 380000. Int64 keeps large sums from overflowing.
                tlpAvailableLimit.Text = ("Limit Available :" + (TotAmt - AppAmt).ToString())
            Catch ex As Exception
                ErrorLog(ex)
            End Try

            Dim arLimitReqData As ArrayList
            arLimitReqData = g_objLimitReqs.GetAllLimits()
            ' With no request list nothing is loaded and the filter is not applied.
            If IsNothing(arLimitReqData) Then Exit Sub
            Dim i As Integer
            With Me.cfgViewAllLimit
                .Rows.Count = .Rows.Fixed
                .Rows.Count = .Rows.Fixed + arLimitReqData.Count
                Dim iRowIdx As Integer = .Rows.Fixed
                For i = 0 To arLimitReqData.Count - 1
                    Dim stLimitReq As mdlStructureServer.ReqLimitData = arLimitReqData.Item(i)
                    PopulateParamGrid(stLimitReq, .Rows(iRowIdx))
                    iRowIdx += 1
                Next
                ' Applied once after every row exists, so the initial check box states decide
                ' which rows are visible.
                ApplyFilter2Grid()
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A row stays visible only when its Status text equals one of the four statuses and that
    ''' status's box is checked; any other Status text is always hidden. With Approved checked and
    ''' Pending unchecked, an APPROVED row shows and a PENDING row hides. Only the all-limits grid
    ''' is filtered.
    ''' </summary>
    Private Sub ApplyFilter2Grid()
        Try
            Dim blIsPending, blIsApproved, blIsPartlyApproved, blIsRejected As Boolean
            blIsPending = chkPending.Checked
            blIsApproved = chkApproved.Checked
            blIsPartlyApproved = chkPartlyApproved.Checked
            blIsRejected = chkRejected.Checked
            Dim lRowCounter As Integer
            Dim objRow As C1.Win.C1FlexGrid.Row
            For lRowCounter = cfgViewAllLimit.Rows.Fixed To (cfgViewAllLimit.Rows.Count - 1)
                objRow = cfgViewAllLimit.Rows(lRowCounter)
                With objRow
                    ' Comparison is on the enum names as strings, which matches how
                    ' PopulateParamGrid and UpdateLimit write the Status cell.
                    .Visible = ((((.Item("Status").ToString() = eStatus.PENDING.ToString()) AndAlso blIsPending) OrElse ((.Item("Status").ToString() = eStatus.APPROVED.ToString()) AndAlso blIsApproved) OrElse ((.Item("Status").ToString() = eStatus.PartlyApproved.ToString()) AndAlso blIsPartlyApproved) OrElse ((.Item("Status").ToString() = eStatus.REJECTED.ToString()) AndAlso blIsRejected)))
                End With
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Searches the ReqID column from row 0 with no case sensitivity, a full-cell match and no
    ''' wrapping. FindRow returns -1 when no row matches, which UpdateLimit tests for.
    ''' </summary>
    Public Function FindReqIDRow(ByVal ReqID As Integer) As Integer
        Try
            Dim ColumnID As Short = cfgViewAllLimit.Cols("ReqID").Index
            Return cfgViewAllLimit.FindRow(ReqID, 0, ColumnID, False, True, False)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Same search as FindReqIDRow, but run on the single-client grid.
    ''' </summary>
    Public Function FindReqIDRow1(ByVal ReqID As Integer) As Integer
        Try
            Dim ColumnID As Short = cfgSingleClient.Cols("ReqID").Index
            Return cfgSingleClient.FindRow(ReqID, 0, ColumnID, False, True, False)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Writes one request into the given row of either grid, looking up styles on the all-limits
    ''' grid. Only one status style can match because the three tests compare against distinct
    ''' names.
    ''' </summary>
    Private Sub PopulateParamGrid(ByVal stReqLimit As mdlStructureServer.ReqLimitData, ByVal gr As C1.Win.C1FlexGrid.Row)
        Try
            If stReqLimit.Status.ToString() = eStatus.APPROVED.ToString() Then
                gr.Style = cfgViewAllLimit.Styles("Approved")
            End If

            If stReqLimit.Status.ToString() = eStatus.PartlyApproved.ToString() Then
                gr.Style = cfgViewAllLimit.Styles("PartlyApproved")
            End If

            If stReqLimit.Status.ToString() = eStatus.REJECTED.ToString() Then
                gr.Style = cfgViewAllLimit.Styles("Rejected")
            End If

            ' For segment "C" the requested and approved M2M values come from the Fno fields but
            ' still go into the M2MLimitCash and AppM2M columns. For "E" they come from the cash
            ' fields. Any other segment leaves these cells and the segment cell unwritten.
            If stReqLimit.Segment.Trim = "C" Then
                gr.Item("segment") = "Commodity"
                gr.Item("M2MLimitCash") = stReqLimit.ReqLimit.M2MlimitFno
                gr.Item("AppM2M") = stReqLimit.AppLimit.M2MlimitFno
            End If
            If stReqLimit.Segment.Trim = "E" Then
                gr.Item("segment") = "Equity"
                gr.Item("M2MLimitCash") = stReqLimit.ReqLimit.M2MLimitCash
                gr.Item("AppM2M") = stReqLimit.AppLimit.M2MLimitCash
            End If
            gr.Item("Status") = stReqLimit.Status.ToString()
            gr.Item("ReqID") = stReqLimit.DocketNo
            gr.Item("ClientCode") = stReqLimit.ClientCode
            gr.Item("ClientReqID") = stReqLimit.ClientReqID
            gr.Item("HORemarks") = stReqLimit.HORemarks
            gr.Item("RequestMode") = stReqLimit.RequestMode.ToString
            ' Client group, ledger and holding come from g_objLimitReqs lookups by client code,
            ' not from the request itself.
            gr.Item("ClientGroup") = g_objLimitReqs.GetClientGroup(stReqLimit.ClientCode)

            gr.Item("BranchRemarks") = stReqLimit.BranchRemarks
            gr.Item("CashBuy") = stReqLimit.ReqLimit.CashBuy
            gr.Item("CashSell") = stReqLimit.ReqLimit.CashSell
            gr.Item("FNOExposure") = stReqLimit.ReqLimit.FNOExposure
            gr.Item("FNOOption") = stReqLimit.ReqLimit.FNOOption
            gr.Item("AppMargin") = stReqLimit.AppLimit.MarginCash
            gr.Item("MarginValue") = stReqLimit.ReqLimit.MarginValue
            gr.Item("MarginCash") = stReqLimit.ReqLimit.MarginCash

            gr.Item("F&OMargin") = stReqLimit.FNOLiVeMargin
            gr.Item("LEDGER") = g_objLimitReqs.GetLedger(stReqLimit.ClientCode)
            gr.Item("Holding") = g_objLimitReqs.GetHolding(stReqLimit.ClientCode)
            ' The row is editable only when a cheque image was attached, and the "..." combo list
            ' turns that editability into a cell button raising CellButtonClick.
            gr.AllowEditing = stReqLimit.isChqImageAdded
            gr.ComboList = "..."
            ' A zero approval time means not yet approved, so the "LimitApproved " cell (with its
            ' trailing space) is left empty.
            If stReqLimit.iAppDateTime <> 0 Then
                gr.Item("LimitApproved ") = ClassLibrary.mdlCommon.N2D(stReqLimit.iAppDateTime)
            End If
            ' Button display and auto-sizing always act on the all-limits grid, even when the row
            ' belongs to the single-client grid. Auto-sizing runs for every populated row and
            ' leaves the last column out, with three pixels of extra space.
            cfgViewAllLimit.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.AsNeeded
            cfgViewAllLimit.AutoSizeCols(0, cfgViewAllLimit.Cols.Count - 2, 3)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the same columns as PopulateParamGrid, except that AppMargin takes the requested
    ''' MarginCash instead of the approved one. UpdateNewLimitByHo uses it for rows added that way.
    ''' </summary>
    Private Sub PopulateParamGrid1(ByVal stReqLimit As mdlStructureServer.ReqLimitData, ByVal gr As C1.Win.C1FlexGrid.Row)
        Try
            If stReqLimit.Status.ToString() = eStatus.APPROVED.ToString() Then
                gr.Style = cfgViewAllLimit.Styles("Approved")
            End If

            If stReqLimit.Status.ToString() = eStatus.PartlyApproved.ToString() Then
                gr.Style = cfgViewAllLimit.Styles("PartlyApproved")
            End If

            If stReqLimit.Status.ToString() = eStatus.REJECTED.ToString() Then
                gr.Style = cfgViewAllLimit.Styles("Rejected")
            End If

            If stReqLimit.Segment.Trim = "C" Then
                gr.Item("segment") = "Commodity"
                gr.Item("M2MLimitCash") = stReqLimit.ReqLimit.M2MlimitFno
                gr.Item("AppM2M") = stReqLimit.AppLimit.M2MlimitFno
            End If
            If stReqLimit.Segment.Trim = "E" Then
                gr.Item("segment") = "Equity"
                gr.Item("M2MLimitCash") = stReqLimit.ReqLimit.M2MLimitCash
                gr.Item("AppM2M") = stReqLimit.AppLimit.M2MLimitCash
            End If
            gr.Item("Status") = stReqLimit.Status.ToString()
            gr.Item("ReqID") = stReqLimit.DocketNo
            gr.Item("ClientCode") = stReqLimit.ClientCode
            gr.Item("ClientReqID") = stReqLimit.ClientReqID
            gr.Item("HORemarks") = stReqLimit.HORemarks

            gr.Item("BranchRemarks") = stReqLimit.BranchRemarks
            gr.Item("RequestMode") = stReqLimit.RequestMode.ToString
            gr.Item("ClientGroup") = g_objLimitReqs.GetClientGroup(stReqLimit.ClientCode)
            gr.Item("CashBuy") = stReqLimit.ReqLimit.CashBuy
            gr.Item("CashSell") = stReqLimit.ReqLimit.CashSell
            gr.Item("FNOExposure") = stReqLimit.ReqLimit.FNOExposure
            gr.Item("FNOOption") = stReqLimit.ReqLimit.FNOOption
            gr.Item("LEDGER") = g_objLimitReqs.GetLedger(stReqLimit.ClientCode)
            gr.Item("Holding") = g_objLimitReqs.GetHolding(stReqLimit.ClientCode)

            gr.Item("F&OMargin") = stReqLimit.FNOLiVeMargin
            gr.Item("AppMargin") = stReqLimit.ReqLimit.MarginCash
            gr.Item("MarginValue") = stReqLimit.ReqLimit.MarginValue
            gr.Item("MarginCash") = stReqLimit.ReqLimit.MarginCash

            gr.AllowEditing = stReqLimit.isChqImageAdded
            gr.ComboList = "..."
            If stReqLimit.iAppDateTime <> 0 Then
                gr.Item("LimitApproved ") = ClassLibrary.mdlCommon.N2D(stReqLimit.iAppDateTime)
            End If
            cfgViewAllLimit.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.AsNeeded
            cfgViewAllLimit.AutoSizeCols(0, cfgViewAllLimit.Cols.Count - 2, 3)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same cheque image flow as the all-limits grid's button, but it reads client code, client
    ''' request ID and docket number from the single-client grid's row.
    ''' </summary>
    Private Sub cfgSingleClient_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles cfgSingleClient.CellButtonClick
        Try
            Dim objRow As C1.Win.C1FlexGrid.Row = cfgSingleClient.Rows(e.Row)
            If g_objLimitReqs.IsChqImgAdded(objRow.Item("ClientCode"), objRow.Item("ClientReqID")) Then
                Dim objChqImg As Byte()
                objChqImg = g_objLimitReqs.GetChqImage(objRow.Item("ClientCode"), objRow.Item("ClientReqID"))
                If objChqImg Is Nothing OrElse objChqImg.Length = 0 Then
                    'request to server message 14008
                    Dim stVwChqImgReq As New mdlStructureServer.ViewChqImageReq
                    stVwChqImgReq.DocketNo = objRow.Item("ReqID")
                    g_objMDIMain.ShowActivity("Request For View Cheque Image")
                    If SendData2Server(Struct2Bytes(stVwChqImgReq), mdlStructureServer.MessageCodes.ImageView) = False Then
                        MsgBox("Error in sending View Cheque Image  Request")
                        Exit Sub
                    End If
                Else
                    g_objMDIMain.DispChqImg(objChqImg)
                    g_objMDIMain.ShowActivity("Cheque Image Displayed")
                End If
            Else
                MsgBox("Image Not Available")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a new row to the all-limits grid for an incoming request. When called off the UI
    ''' thread, Invoke blocks the caller until the UI thread has run the same method with the same
    ''' data. No filter is applied afterwards, so the new row is visible whatever the check boxes
    ''' say.
    ''' </summary>
    Public Sub UpdateNewLimit(ByVal stLimitReq As mdlStructureServer.ReqLimitData)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dgUpdateNewLimit(AddressOf UpdateNewLimit), stLimitReq)
            Else
                PopulateParamGrid(stLimitReq, cfgViewAllLimit.Rows.Add())
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same threading pattern as UpdateNewLimit, but the row is filled by PopulateParamGrid1, so
    ''' its AppMargin shows the requested margin cash.
    ''' </summary>
    Public Sub UpdateNewLimitByHo(ByVal stLimitReq As mdlStructureServer.ReqLimitData)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_UpdateNewLimitByHo(AddressOf UpdateNewLimitByHo), stLimitReq)
            Else
                PopulateParamGrid1(stLimitReq, cfgViewAllLimit.Rows.Add())
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies a status update to the row with the same docket number in each grid where one
    ''' exists. A grid without a match is left untouched, and the filter is reapplied to the
    ''' all-limits grid afterwards.
    ''' </summary>
    Public Sub UpdateLimit(ByVal stLimitReq As mdlStructureServer.UpdateStatusHo)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dgUpdateLimit(AddressOf UpdateLimit), stLimitReq)
            Else
                Dim iIndex As Integer
                iIndex = FindReqIDRow(stLimitReq.DocketNo)
                Dim iIndex1 As Integer
                iIndex1 = FindReqIDRow1(stLimitReq.DocketNo)
                If iIndex <> -1 Then
                    With cfgViewAllLimit
                        If stLimitReq.status.ToString() = eStatus.APPROVED.ToString() Then
                            .Rows(iIndex).Style = .Styles("Approved")
                        End If
                        If stLimitReq.status.ToString() = eStatus.PartlyApproved.ToString() Then
                            .Rows(iIndex).Style = .Styles("PartlyApproved")
                        End If
                        If stLimitReq.status.ToString() = eStatus.REJECTED.ToString() Then
                            .Rows(iIndex).Style = .Styles("Rejected")
                        End If
                        ' Unlike PopulateParamGrid, the segment is compared without trimming, and
                        ' every segment other than "C" takes the cash M2M value.
                        If stLimitReq.Segment = "C" Then
                            .Rows(iIndex).Item("AppM2M") = stLimitReq.AppLimit.M2MlimitFno
                        Else
                            .Rows(iIndex).Item("AppM2M") = stLimitReq.AppLimit.M2MLimitCash
                        End If
                        .Rows(iIndex).Item("AppMargin") = stLimitReq.AppLimit.MarginCash
                        ' Here MarginValue is taken from the approved limit, while population
                        ' takes it from the requested limit.
                        .Rows(iIndex).Item("MarginValue") = stLimitReq.AppLimit.MarginValue
                        .Rows(iIndex).Item("Status") = stLimitReq.status.ToString
                        .Rows(iIndex).Item("HORemarks") = stLimitReq.HORemarks
                        ' The approval time is always written, even when it is zero.
                        .Rows(iIndex).Item("LimitApproved ") = ClassLibrary.mdlCommon.N2D(stLimitReq.iAppDateTime)
                    End With
                End If
                If iIndex1 <> -1 Then
                    With cfgSingleClient
                        If stLimitReq.status.ToString() = eStatus.APPROVED.ToString() Then
                            ' Single-client rows are restyled with the all-limits grid's style
                            ' objects, as they are during population.
                            .Rows(iIndex1).Style = cfgViewAllLimit.Styles("Approved")
                        End If
                        If stLimitReq.status.ToString() = eStatus.PartlyApproved.ToString() Then
                            .Rows(iIndex1).Style = cfgViewAllLimit.Styles("PartlyApproved")
                        End If
                        If stLimitReq.status.ToString() = eStatus.REJECTED.ToString() Then
                            .Rows(iIndex1).Style = cfgViewAllLimit.Styles("Rejected")
                        End If
                        If stLimitReq.Segment = "C" Then
                            .Rows(iIndex1).Item("AppM2M") = stLimitReq.AppLimit.M2MlimitFno
                        Else
                            .Rows(iIndex1).Item("AppM2M") = stLimitReq.AppLimit.M2MLimitCash
                        End If
                        .Rows(iIndex1).Item("AppMargin") = stLimitReq.AppLimit.MarginCash
                        .Rows(iIndex1).Item("MarginValue") = stLimitReq.AppLimit.MarginValue
                        .Rows(iIndex1).Item("Status") = stLimitReq.status.ToString
                        .Rows(iIndex1).Item("HORemarks") = stLimitReq.HORemarks
                        .Rows(iIndex1).Item("LimitApproved ") = ClassLibrary.mdlCommon.N2D(stLimitReq.iAppDateTime)
                    End With
                End If
                ApplyFilter2Grid()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub cmnuSaveToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
End Class
