Imports xCommonStruct.mdlStructures1

Namespace xHawkEyeClient
Partial Public Class frmWithdrawlfrmDP
    Inherits System.Windows.Forms.Form

    ''' <summary>The client's request being saved, told back when the server's list comes.</summary>
    Private m_sSaved As String = ""

    ''' <summary>Asks for the payout requests as the window opens.</summary>
    Private Sub frmWithdrawlfrmDP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            lblSerDate.Text = Now.ToString("dd-MMM-yyyy")
            g_objMDIMain.SendScreenRequest(Me, New DataTable("Payout"), MessageCodes.LoadPayOutRequest, MessageCodes.LoadPayOutResponse)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Saves the payout request: client code and an amount above 0 are required.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If cmbCustomerID.Text.Trim = "" Then
                MessageBox.Show(Me, "Enter the client code", Me.Text) : cmbCustomerID.Focus() : Exit Sub
            ElseIf Val(xtbAmt.Text) <= 0 Then
                MessageBox.Show(Me, "Enter the amount", Me.Text) : xtbAmt.Focus() : Exit Sub
            End If
            Dim dt As New DataTable("Payout")
            For Each sCol As String In New String() {"ClientCode", "Amount", "PaymentOption", "Location", "Remarks", "PayoutDate"}
                dt.Columns.Add(sCol)
            Next
            dt.Rows.Add(cmbCustomerID.Text.Trim.ToUpper, Val(xtbAmt.Text).ToString, cmbPayOpt.Text, xtbLocation.Text.Trim, xtbRemark.Text.Trim, dtpWithDrawalDate.Value.ToString("yyyy-MM-dd"))
            m_sSaved = cmbCustomerID.Text.Trim.ToUpper
            lblWait.Visible = True
            g_objMDIMain.SendScreenRequest(Me, dt, MessageCodes.SavePayoutRequest, MessageCodes.LoadPayOutResponse)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        cmbCustomerID.Text = "" : xtbAmt.Text = "" : xtbLocation.Text = "" : xtbRemark.Text = ""
    End Sub

    ''' <summary>The payout requests in the grid; after a save, the saved request's number and status.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            lblWait.Visible = False
            ShowTableInFlexGrid(Me, c1fgLimitRequest, dt, Me.Text, Sub() Me.Cursor = Cursors.Default)
            If m_sSaved = "" OrElse dt.Rows.Count = 0 Then Exit Sub
            Dim oRow As DataRow = dt.Rows(dt.Rows.Count - 1)
            MessageBox.Show(Me, "Payout request " & CStr(oRow("RequestNo")) & " of " & m_sSaved & " saved: " & CStr(oRow("Status")), Me.Text)
            m_sSaved = ""
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
