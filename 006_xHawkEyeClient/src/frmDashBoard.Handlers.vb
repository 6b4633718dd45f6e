Imports C1.Win.C1FlexGrid
Imports xCommonStruct.mdlStructures1

Namespace xHawkEyeClient
Partial Public Class frmDashBoard
    Inherits System.Windows.Forms.Form

    ' The client's replies, by reply code; the picked tab shows its own in the position grid.
    Private ReadOnly m_dictReplies As New Dictionary(Of MessageCodes, DataTable)
    Private m_sTitle As String = ""

    ''' <summary>The reply each tab shows (the client snapshot's replies: the dashboard is its one-grid view).</summary>
    Private Function TabReplies() As Dictionary(Of TabPage, MessageCodes)
        Return New Dictionary(Of TabPage, MessageCodes) From {
            {tbpgAll, MessageCodes.CSS_ClPersonalDetResp}, {tbpgHoldnPosn, MessageCodes.CSS_HoldingPosn},
            {tbpgRTFNO, MessageCodes.CSS_ClientRTFNOResp}, {tbpgRTCash, MessageCodes.CSS_ClientRTCashResp},
            {tbpgRTCurr, MessageCodes.CSS_NSESX}, {tbpgRTComm, MessageCodes.CSS_MCXClPosnwithBOD},
            {tbpgTrades, MessageCodes.CSS_ClientTradesResp}, {tbpgClientDetails, MessageCodes.CSS_ClientDetailResponse}}
    End Function

    ''' <summary>The grids take the Refresh menu on a right click; the client's data is asked for as the window opens.</summary>
    Private Sub frmDashBoard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            m_sTitle = Me.Text
            c1fgClientPosn.ContextMenuStrip = cmnuCRISP
            c1fgClLedBalIntrPosn.ContextMenuStrip = cmnuCRISP
            RequestDashBoard()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub cmnuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuRefresh.Click
        RequestDashBoard()
    End Sub

    ''' <summary>Client Code: the client to show is asked for, then its data.</summary>
    Private Sub cmnuClientCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuClientCode.Click
        Try
            Dim sClient As String = InputBox("Client Code", m_sTitle, xtbClientCode.Text).Trim
            If sClient = "" Then Exit Sub
            xtbClientCode.Text = sClient.ToUpper
            RequestDashBoard()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Save As shows only when the grid under the menu has rows; Client Code always (Mono routes no shortcut key, its F2, to a context menu).</summary>
    Private Sub cmnuCRISP_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnuCRISP.Opening
        Dim grd As C1FlexGrid = TryCast(cmnuCRISP.SourceControl, C1FlexGrid)
        cmnuClientCode.Visible = True
        cmnuSaveAs.Visible = grd IsNot Nothing AndAlso grd.Rows.Count > grd.Rows.Fixed
    End Sub

    Private Sub tbcIntra_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcIntra.SelectedIndexChanged
        ShowPickedTab()
    End Sub

    ''' <summary>Asks for the data of the client typed (of every client the login sees while none is).</summary>
    Private Sub RequestDashBoard()
        Try
            Dim oReq As New ClientPosnRequest
            oReq.LoginID = GetLoginIDForDataReq().Trim
            oReq.ClientCode = xtbClientCode.Text.Trim.ToUpper
            lblClientCode.Text = oReq.ClientCode
            ShowCaption(Me, m_sTitle & " : Data Requested.... ", Cursors.WaitCursor)
            Dim lstCodes As New List(Of MessageCodes)(TabReplies().Values)
            lstCodes.Add(MessageCodes.CSS_LedgerBalanceResp)
            g_objMDIMain.SendScreenRequest(Me, oReq, MessageCodes.CSS_ClientDetailsReq, lstCodes.ToArray)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>One reply: the ledger balances in their grid, the others kept for their tab.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            Dim iCode As MessageCodes = CType([Enum].Parse(GetType(MessageCodes), dt.TableName), MessageCodes)
            If iCode = MessageCodes.CSS_LedgerBalanceResp Then
                ShowTableInFlexGrid(Me, c1fgClLedBalIntrPosn, dt, m_sTitle, Sub() ShowCaption(Me, m_sTitle, Cursors.Default))
            Else
                m_dictReplies(iCode) = dt
                ShowPickedTab()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ShowPickedTab()
        Dim iCode As MessageCodes
        Dim dt As DataTable = Nothing
        If tbcIntra.SelectedTab Is Nothing OrElse Not TabReplies().TryGetValue(tbcIntra.SelectedTab, iCode) OrElse Not m_dictReplies.TryGetValue(iCode, dt) Then dt = New DataTable
        ShowTableInFlexGrid(Me, c1fgClientPosn, dt, m_sTitle, Sub() ShowCaption(Me, m_sTitle, Cursors.Default))
    End Sub

End Class
End Namespace
