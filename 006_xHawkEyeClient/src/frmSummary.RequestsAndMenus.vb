Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Namespace xHawkEyeClient
Partial Public Class frmSummary
    Inherits System.Windows.Forms.Form

    ''' <summary>The reply awaited: the branch tree (GetBranchID), the summary of the picked entity, or a row's details.</summary>
    Private m_oAwaited As MessageCodes
    ''' <summary>The rows of the last summary reply; the picked tree entity shows its part of them.</summary>
    Private m_dtSummary As DataTable

    ''' <summary>The view the window was opened for (the drill-downs read their column by it).</summary>
    Public Property ReportView() As eReportViewType
        Get
            Return m_ReportView
        End Get
        Set(ByVal value As eReportViewType)
            m_ReportView = value
        End Set
    End Property

    ''' <summary>The window's caption, kept to restore it after the request states.</summary>
    Public Property Title() As String
        Get
            Return If(m_sTitle, Me.Text)
        End Get
        Set(ByVal value As String)
            m_sTitle = value
            Me.Text = value
        End Set
    End Property

    ''' <summary>True when the drill-down row (m_iCurrRow) is a data row of CfgReport; otherwise the user is told to pick one.</summary>
    Private Function validselect() As Boolean
        Return IsDataRowPicked(Me, CfgReport, m_iCurrRow)
    End Function

    ''' <summary>The packets of a paged reply still to come, in the caption.</summary>
    Public Sub DisplayCounter(ByVal iPktcount As Integer)
        ShowPacketsLeft(Me, Title, iPktcount)
    End Sub

    ''' <summary>A server error for the summary's request.</summary>
    Public Sub ShowErrMsg(ByVal sMsg As String)
        ShowReportError(Me, Title, sMsg, tlpTotalRecords)
    End Sub

    ''' <summary>The branch tree is asked for as the window opens.</summary>
    Private Sub frmSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            AskServer(MessageCodes.GetBranchID, "")
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Sends the summary's request for the client (blank: all the login sees) and notes which reply is awaited.</summary>
    Private Sub AskServer(ByVal oCode As MessageCodes, ByVal sClient As String)
        m_oAwaited = oCode
        ShowCaption(Me, Title & " : Requesting Data....", Cursors.WaitCursor)
        SendClientPosnRequest(sClient, oCode)
        ShowActivity(Now.TimeOfDay.ToString() & ": " & Title & " Request", False, False)
    End Sub

    ''' <summary>
    ''' A reply of the summary: the branch tree (each branch a node under the login), the summary
    ''' (CfgReport, narrowed to the picked node's branch) or a row's details (cfgBrSummaryDetails).
    ''' </summary>
    Public Sub PopulateDtData(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of DataTable)(AddressOf PopulateDtData), dtNew)
            Exit Sub
        End If
        Try
            Select Case m_oAwaited
                Case MessageCodes.GetBranchID
                    TreeView1.Nodes.Clear()
                    g_ParentNode = TreeView1.Nodes.Add("", g_sLoginId)
                    For Each oRow As DataRow In dtNew.Rows
                        g_ParentNode.Nodes.Add(oRow("BranchId").ToString.Trim, oRow("BranchId").ToString.Trim & " - " & oRow("BranchName").ToString.Trim)
                    Next
                    g_ParentNode.Expand()
                    TreeView1.SelectedNode = g_ParentNode
                    AskServer(MessageCodes.BranchSummaryEntityWise, "")
                Case MessageCodes.BranchSummaryEntityWise
                    m_dtSummary = dtNew
                    ShowEntity()
                Case Else
                    ShowTableInFlexGrid(Me, cfgBrSummaryDetails, dtNew, Title, AddressOf ShowDone)
            End Select
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The summary rows of the picked tree node: all for the top node, a branch's own rows for a branch.</summary>
    Private Sub ShowEntity()
        If m_dtSummary Is Nothing OrElse TreeView1.SelectedNode Is Nothing Then Exit Sub
        m_SelectedNode = TreeView1.SelectedNode.Name
        m_Eth = TreeView1.SelectedNode.Level
        Dim dvRows As New DataView(m_dtSummary)
        If m_SelectedNode <> "" Then dvRows.RowFilter = "BranchId = '" & m_SelectedNode.Replace("'", "''") & "'"
        ShowTableInFlexGrid(Me, CfgReport, dvRows.ToTable, Title, AddressOf ShowDone)
    End Sub

    ''' <summary>The caption and cursor back, the row count in the status bar.</summary>
    Private Sub ShowDone()
        ShowCaption(Me, Title, Cursors.Default)
        tlpTotalRecords.Text = "Total Records : " & CStr(CfgReport.Rows.Count - CfgReport.Rows.Fixed)
    End Sub

    ''' <summary>Get Data: the summary of the picked tree node (asked again when no summary is held yet).</summary>
    Private Sub btnGetData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGetData.Click
        Try
            If TreeView1.SelectedNode Is Nothing Then Exit Sub
            m_PrevEntityID = m_SelectedNode
            m_PrevEth = m_Eth
            If m_dtSummary Is Nothing Then AskServer(MessageCodes.BranchSummaryEntityWise, "") Else ShowEntity()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Back: the node above the shown one, with its summary.</summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
        Try
            If TreeView1.SelectedNode Is Nothing OrElse TreeView1.SelectedNode.Parent Is Nothing Then Exit Sub
            TreeView1.SelectedNode = TreeView1.SelectedNode.Parent
            ShowEntity()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Search: the first tree node whose entity ID starts with the text is picked and shown.</summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Try
            Dim sEntity As String = xtbSearch.Text.Trim
            If sEntity = "" OrElse g_ParentNode Is Nothing Then Exit Sub
            For Each oNode As TreeNode In g_ParentNode.Nodes
                If oNode.Name.StartsWith(sEntity, StringComparison.OrdinalIgnoreCase) Then
                    TreeView1.SelectedNode = oNode
                    ShowEntity()
                    Exit Sub
                End If
            Next
            MessageBox.Show(Me, "Entity " & sEntity & " not found.", Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>A click picks the row under the mouse, in the grid clicked, as the row the report menu acts on.</summary>
    Private Sub Grid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CfgReport.Click, cfgBrSummaryDetails.Click
        sCallerGridforMenu = CType(sender, C1FlexGrid).Name
        m_iCurrRow = CType(sender, C1FlexGrid).MouseRow
    End Sub

    ''' <summary>A right click on either grid picks the row under the mouse and shows the report menu there.</summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CfgReport.MouseDown, cfgBrSummaryDetails.MouseDown
        Try
            If e.Button <> MouseButtons.Right Then Exit Sub
            Grid_Click(sender, e)
            cmnuClntRealTime.Show(CType(sender, C1FlexGrid), e.Location)
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>A double click on a row of either grid, or Trade Details on the picked row, asks for that client's details (its trades per scrip).</summary>
    Private Sub CfgReport_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles CfgReport.DoubleClick, cfgBrSummaryDetails.DoubleClick, cmnuTradeDetails.Click
        Try
            If TypeOf sender Is C1FlexGrid Then Grid_Click(sender, e)
            Dim sClient As String = RowValue("ClientCode")
            If sClient <> "" Then AskServer(MessageCodes.BranchSummaryEntityWiseDetails, sClient)
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The grid the report menu acts on: the one last clicked.</summary>
    Private Function MenuGrid() As C1FlexGrid
        Return If(sCallerGridforMenu = cfgBrSummaryDetails.Name, cfgBrSummaryDetails, CfgReport)
    End Function

    ''' <summary>The picked row's value in the column; blank (the user told to pick a row) when there is none.</summary>
    Private Function RowValue(ByVal sColumn As String) As String
        Dim grd As C1FlexGrid = MenuGrid()
        If Not IsDataRowPicked(Me, grd, m_iCurrRow) OrElse grd.Cols.IndexOf(sColumn) < 0 Then Return ""
        Return If(grd(m_iCurrRow, sColumn), "").ToString.Trim
    End Function

    ''' <summary>The report menu shows the commands that fit the picked grid and row: a drill-down where the row fills its column.</summary>
    Private Sub cmnuClntRealTime_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnuClntRealTime.Opening
        Try
            Dim grd As C1FlexGrid = MenuGrid()
            Dim bRows As Boolean = grd.Rows.Count > grd.Rows.Fixed
            Dim Fills = Function(sColumn As String) m_iCurrRow >= grd.Rows.Fixed AndAlso m_iCurrRow < grd.Rows.Count AndAlso grd.Cols.IndexOf(sColumn) >= 0 AndAlso If(grd(m_iCurrRow, sColumn), "").ToString.Trim <> ""
            cmnuSaveAs.Visible = bRows
            cmnuVerticalView.Visible = bRows
            For Each oItem As ToolStripMenuItem In {cmnuTradeDetails, cmnuCLPosnIntFNO, cmnuClWiseBSECashTrades, cmnuClWiseNSECashTrades, cmnuClWiseNSEFNOTrades}
                oItem.Visible = Fills("ClientCode")
            Next
            cmnuBranchPosn.Visible = Fills("BranchId")
            For Each oItem As ToolStripMenuItem In {cmnuBCashTerminalwiseCl, cmnuNCashTerminalwiseCl, cmnuNFNOTerminalwiseCl}
                oItem.Visible = Fills("TerminalID")
            Next
            cmnuScripClMargin.Visible = Fills("Symbol")
            cmnuScripWiseTO.Visible = Fills("Symbol")
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Refresh: the summary (and the tree) asked for again.</summary>
    Private Sub cmnuRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuRefresh.Click
        Try
            AskServer(MessageCodes.GetBranchID, "")
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Save As: the picked grid's rows go to a file named after the window and the day (Output Files), and the user is told where.</summary>
    Private Sub cmnuSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuSaveAsCSV.Click, cmnuSaveAsExcel.Click
        Try
            Dim grd As C1FlexGrid = MenuGrid()
            If grd.Rows.Count <= grd.Rows.Fixed Then Exit Sub
            Dim sDir As String = System.Windows.Forms.Application.StartupPath & "\Output Files"
            IO.Directory.CreateDirectory(sDir)
            Dim sFile As String = sDir & "\" & Me.Name & "_" & Now.ToString("ddMMMyyyy") & If(sender Is cmnuSaveAsCSV, ".csv", ".xls")
            If sender Is cmnuSaveAsCSV Then
                grd.SaveGrid(sFile, FileFormatEnum.TextComma, FileFlags.IncludeFixedCells)
            Else
                grd.SaveExcel(sFile, FileFlags.IncludeFixedCells)
            End If
            MessageBox.Show(Me, "File Created On :" & sFile, "xHawkeye Client", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Vertical View: the picked row as a column of values (one line a column).</summary>
    Private Sub cmnuVerticalView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuVerticalView.Click
        Try
            Dim grd As C1FlexGrid = MenuGrid()
            If Not IsDataRowPicked(Me, grd, m_iCurrRow) Then Exit Sub
            Dim sbRow As New System.Text.StringBuilder
            For iCol As Integer = grd.Cols.Fixed To grd.Cols.Count - 1
                sbRow.AppendLine(grd.Cols(iCol).Name & " : " & If(grd(m_iCurrRow, iCol), "").ToString)
            Next
            MessageBox.Show(Me, sbRow.ToString, Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' CreatePriviNex: where the login may create it, 029 builds the square-off (maal fodo) file for the picked
    ''' row's client from its net margin (in paise; a negative one is squared off), and the user is told how it went.
    ''' </summary>
    Private Sub cmnuCreateMaalFodoFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuCreateMaalFodoFile.Click
        Try
            If Not g_bCanCreateMaalFodo Then Exit Sub
            Dim oReq As New MaalFodoRequest
            ReDim oReq.MaalFodoReqDet(0)
            oReq.MaalFodoReqDet(0).ClientCode = RowValue("ClientCode")
            If oReq.MaalFodoReqDet(0).ClientCode.Trim = "" Then Exit Sub
            oReq.MaalFodoReqDet(0).LedgBal = CLng(Val(RowValue("NetMargin")) * 100)
            Using frmPriviNex As New xPriviNex.frmPriviNexNormal
                MessageBox.Show(Me, If(frmPriviNex.CreatePriviNex4ReqClients(New ArrayList From {oReq}), "Square Off File Created", "Unable to Square Off File Created"), Title)
            End Using
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the report window of the menus kept in the field, narrowed to the picked row's value
    ''' of the column (its client, branch, terminal or scrip), or asks the open one again for it.
    ''' </summary>
    Private Sub OpenRowReport(ByRef oForm As frmClientRealTime, ByVal oView As eReportViewType, ByVal mnuItem As ToolStripMenuItem, ByVal sColumn As String)
        Try
            Dim sCode As String = RowValue(sColumn)
            If sCode = "" Then Exit Sub
            If oForm Is Nothing OrElse oForm.IsDisposed OrElse Not oForm.Visible Then
                oForm = New frmClientRealTime
                oForm.MdiParent = g_objMDIMain
                oForm.ReportView = oView
                oForm.Title = mnuItem.Text
                mnuItem.Enabled = False
                g_objMDIMain.Add2HT(oForm, mnuItem)
            End If
            oForm.xtbClientCode.Text = sCode
            If oForm.Visible Then oForm.PerformRetriveData() Else oForm.Show()
            oForm.BringToFront()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub cmnuCLPosnIntFNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuCLPosnIntFNO.Click
        OpenRowReport(ofrmClientpositionIntraFNO, eReportViewType.ClientPositionIntraFNO, g_objMDIMain.mnuCLPosition_IntFNO, "ClientCode")
    End Sub
    Private Sub cmnuClWiseBSECashTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuClWiseBSECashTrades.Click
        OpenRowReport(ofrmCustBCTrades, eReportViewType.CustBCTrades, g_objMDIMain.mnuCustomer_BCTrades, "ClientCode")
    End Sub
    Private Sub cmnuClWiseNSECashTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuClWiseNSECashTrades.Click
        OpenRowReport(ofrmCustNCTrades, eReportViewType.CustNCTrades, g_objMDIMain.mnuCustomer_NCTrades, "ClientCode")
    End Sub
    Private Sub cmnuClWiseNSEFNOTrades_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuClWiseNSEFNOTrades.Click
        OpenRowReport(ofrmCustNDTrades, eReportViewType.CustNDTrades, g_objMDIMain.mnuCustomer_NDTrades, "ClientCode")
    End Sub
    Private Sub cmnuBranchPosn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuBranchPosn.Click
        OpenRowReport(oFrmNetPosition, eReportViewType.NetPositionBranchWise, g_objMDIMain.mnuMarginReports_BranchPosn, "BranchId")
    End Sub
    Private Sub cmnuBCashTerminalwiseCl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuBCashTerminalwiseCl.Click
        OpenRowReport(ofrmCLWiseBCashTerminal, eReportViewType.CLWiseBCashTerminal, g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseBCashTerminal, "TerminalID")
    End Sub
    Private Sub cmnuNCashTerminalwiseCl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuNCashTerminalwiseCl.Click
        OpenRowReport(ofrmCLWiseNCashTerminal, eReportViewType.CLWiseNCashTerminal, g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseNCashTerminal, "TerminalID")
    End Sub
    Private Sub cmnuNFNOTerminalwiseCl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuNFNOTerminalwiseCl.Click
        OpenRowReport(ofrmCLWiseNFNOTerminal, eReportViewType.CLWiseNFNOTerminal, g_objMDIMain.mnuCustomer_TerminalSummary_CLWiseNFNOTerminal, "TerminalID")
    End Sub
    Private Sub cmnuScripClMargin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuScripClMargin.Click
        OpenRowReport(oFrmScripClMgn, eReportViewType.ScripClientWiseMgn, g_objMDIMain.mnuMarginReports_ScripWiseClMgn, "Symbol")
    End Sub
    Private Sub cmnuScripWiseTO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuScripWiseTO.Click
        OpenRowReport(ofrmTNSECashTO, eReportViewType.TotalNSECashTO, g_objMDIMain.mnuTradesData_TurnoverData_TNSECashTO, "Symbol")
    End Sub

End Class
End Namespace
