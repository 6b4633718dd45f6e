Imports xCommonStruct.mdlStructures1

Namespace xHawkEyeClient
Partial Public Class frmLimitApproval
    Inherits System.Windows.Forms.Form

    Private Const cPENDING As String = "Pending"

    ''' <summary>Asks for the limit requests as the window opens and on Refresh.</summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, Me.Load
        Try
            g_objMDIMain.SendScreenRequest(Me, New DataTable("LimitRequest"), MessageCodes.ViewLimitRequestReq, MessageCodes.ViewLimitRequestResp)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The pending requests in the grid (All: every request), narrowed to the client code typed.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            Dim sFilter As String = If(chkAll.Checked, "", "Status = '" & cPENDING & "'")
            If xtbCustomerID.Text.Trim <> "" Then sFilter &= If(sFilter = "", "", " AND ") & "ClientCode = '" & xtbCustomerID.Text.Trim.Replace("'", "''") & "'"
            dt.DefaultView.RowFilter = sFilter
            ShowTableInFlexGrid(Me, c1fgLimitRequest, dt.DefaultView.ToTable, Me.Text, Sub() Me.Cursor = Cursors.Default)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, chkAll.CheckedChanged
        btnRefresh_Click(sender, e)
    End Sub

    Private Sub btnClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSearch.Click
        xtbCustomerID.Text = ""
        chkAll.Checked = False
        btnRefresh_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Decide("Approved")
    End Sub

    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        Decide("Rejected")
    End Sub

    ''' <summary>Approves or rejects the picked request; the server sends the requests back.</summary>
    Private Sub Decide(ByVal sStatus As String)
        Try
            If Not IsDataRowPicked(Me, c1fgLimitRequest, c1fgLimitRequest.Row) Then Exit Sub
            Dim dt As New DataTable("LimitApproval")
            dt.Columns.Add("RequestNo") : dt.Columns.Add("Status") : dt.Columns.Add("ApprovedBy")
            dt.Rows.Add(CStr(c1fgLimitRequest(c1fgLimitRequest.Row, "RequestNo")), sStatus, g_sLoginId)
            g_objMDIMain.SendScreenRequest(Me, dt, MessageCodes.LimitApprovalReq, MessageCodes.ViewLimitRequestResp)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
