Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdstructlKitDetail

Namespace xHawkEyeClient
Partial Public Class frmKitAcceptReject
    Inherits System.Windows.Forms.Form

    ''' <summary>UpdateKitStatusRequest's Status of a verified kit; an unverified one reads Punched.</summary>
    Private Const cAPPROVED As Byte = 1
    Private Const cREJECTED As Byte = 2

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>Asks for the kits to verify; their grid, which the designer creates but places nowhere, goes below the tabs.</summary>
    Private Sub frmKitAcceptReject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            C1FlexGrid1.Height = 150
            C1FlexGrid1.Dock = DockStyle.Bottom
            Me.Controls.Add(C1FlexGrid1)
            g_objMDIMain.SendScreenRequest(Me, New KitStatusRequest With {.RefNo = ""}, MessageCodes.KitStatusRequest, MessageCodes.KitStatusResponse)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The kits in the grid, their status in words.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            For Each oRow As DataRow In dt.Rows
                Select Case CStr(oRow(cStatus))
                    Case CStr(cAPPROVED) : oRow(cStatus) = "Approved"
                    Case CStr(cREJECTED) : oRow(cStatus) = "Rejected"
                End Select
            Next
            ShowTableInFlexGrid(Me, C1FlexGrid1, dt, Me.Text, Sub() Me.Cursor = Cursors.Default)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Verify: the kit of the reference no. (or of the picked row) shows its holder, and Approve and Reject come up.</summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        If Not HasRefNo() Then Exit Sub
        For r As Integer = C1FlexGrid1.Rows.Fixed To C1FlexGrid1.Rows.Count - 1
            If String.Compare(CStr(C1FlexGrid1(r, "RefNo")), xtbRefNo.Text.Trim, True) = 0 Then
                C1FlexGrid1.Row = r
                xtbFirstName.Text = CStr(C1FlexGrid1(r, "FirstName"))
                xtbPanNo.Text = CStr(C1FlexGrid1(r, "PanNo"))
                btnApprove.Visible = True : btnReject.Visible = True
                Exit Sub
            End If
        Next
        MessageBox.Show(Me, "No kit with reference no. " & xtbRefNo.Text.Trim, Me.Text)
    End Sub

    Private Sub C1FlexGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FlexGrid1.Click
        If C1FlexGrid1.Row >= C1FlexGrid1.Rows.Fixed Then xtbRefNo.Text = CStr(C1FlexGrid1(C1FlexGrid1.Row, "RefNo"))
    End Sub

    Private Sub btnApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApprove.Click
        SetStatus(cAPPROVED)
    End Sub

    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        SetStatus(cREJECTED)
    End Sub

    Private Function HasRefNo() As Boolean
        If xtbRefNo.Text.Trim <> "" Then Return True
        MessageBox.Show(Me, "Enter the reference no. of the kit", Me.Text)
        xtbRefNo.Focus()
        Return False
    End Function

    ''' <summary>Approves or rejects the kit of the reference no.; the server sends the kits back.</summary>
    Private Sub SetStatus(ByVal bStatus As Byte)
        Try
            If Not HasRefNo() Then Exit Sub
            Dim stReq As New UpdateKitStatusRequest With {.RefNo = xtbRefNo.Text.Trim, .Status = bStatus, .StatusChangeBy = g_sLoginId}
            g_objMDIMain.SendScreenRequest(Me, stReq, MessageCodes.UpdateKitStatusRequest, MessageCodes.KitStatusResponse)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
