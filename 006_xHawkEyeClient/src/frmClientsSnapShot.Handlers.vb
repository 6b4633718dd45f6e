Imports System.Linq
Imports C1.Win.C1FlexGrid
Imports xCommonStruct.mdlStructures1

Namespace xHawkEyeClient
Partial Public Class frmClientsSnapShot
    Inherits System.Windows.Forms.Form

    ''' <summary>The pane each reply of the snapshot fills, by reply code.</summary>
    Private Function PaneGrids() As Dictionary(Of MessageCodes, C1FlexGrid)
        Return New Dictionary(Of MessageCodes, C1FlexGrid) From {
            {MessageCodes.CSS_ClPersonalDetResp, c1fgClPersonalDetails}, {MessageCodes.CSS_ClientDetailResponse, c1fgClientDetails},
            {MessageCodes.CSS_LedgerBalanceResp, c1fgLedgerBalances}, {MessageCodes.CSS_HoldingPosn, c1fgHoldingPosn},
            {MessageCodes.CSS_ClientRTCashResp, c1fgRTCash}, {MessageCodes.CSS_ClientRTFNOResp, c1fgRTFNO},
            {MessageCodes.CSS_MCXClPosnwithBOD, c1fgRTMCX}, {MessageCodes.CSS_NCDEXclPosnwithBOD, c1fgRTNCDEX},
            {MessageCodes.CSS_NSESX, c1fgRTNSESX}, {MessageCodes.CSS_MCXSX, c1fgRTMCXSX},
            {MessageCodes.CSS_ClientTradesResp, c1fgTrades}, {MessageCodes.CSS_NakedSell, c1fgNakedSell}}
    End Function

    ''' <summary>The panes take the Refresh menu on a right click; the snapshot is asked for as the window opens.</summary>
    Private Sub frmClientsSnapShot_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            m_sTitle = Me.Text
            For Each grd As C1FlexGrid In PaneGrids().Values
                grd.ContextMenuStrip = cmnuCRISP
            Next
            RequestSnapShot()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub cmnuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuRefresh.Click
        RequestSnapShot()
    End Sub

    Private Sub xtbClientCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles xtbClientCode.KeyDown
        If e.KeyCode = Keys.Enter Then RequestSnapShot()
    End Sub

    ''' <summary>Asks for the snapshot of the client typed (of every client the login sees while none is).</summary>
    Private Sub RequestSnapShot()
        Try
            Dim oReq As New ClientPosnRequest
            oReq.LoginID = GetLoginIDForDataReq().Trim
            oReq.ClientCode = xtbClientCode.Text.Trim.ToUpper
            ShowCaption(Me, m_sTitle & " : Data Requested.... ", Cursors.WaitCursor)
            g_objMDIMain.SendScreenRequest(Me, oReq, MessageCodes.CSS_ClientDetailsReq, PaneGrids().Keys.ToArray)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>One pane's rows: the reply's code names its pane.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            ShowTableInFlexGrid(Me, PaneGrids()(CType([Enum].Parse(GetType(MessageCodes), dt.TableName), MessageCodes)), dt, m_sTitle, Sub() ShowCaption(Me, m_sTitle, Cursors.Default))
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub ShowErrMsg(ByVal sMsg As String)
        ShowReportError(Me, m_sTitle, sMsg)
    End Sub

End Class
End Namespace
