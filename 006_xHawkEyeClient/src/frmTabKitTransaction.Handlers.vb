Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdstructlKitDetail

Namespace xHawkEyeClient
Partial Public Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends the punched kit (reference no., the holder's name and PAN) to the server; the first
    ''' name is mandatory. A kit with no reference no. gets the server's next one.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Try
            If xtbFirstName.Text.Trim = "" Then
                MessageBox.Show(Me, "Fields marked as * are mandatory: First Name", Me.Text)
                xtbFirstName.Focus()
                Exit Sub
            End If
            Dim stKit As New KitRequest
            stKit.RefNo = xtbRefNo.Text.Trim
            stKit.FirstName = xtbFirstName.Text.Trim
            stKit.LastName = xtbLastName.Text.Trim
            stKit.PanNo = xtbPanNo.Text.Trim
            stKit.Loginid = g_sLoginId
            m_sRefNO = stKit.RefNo
            g_objMDIMain.SendScreenRequest(Me, stKit, MessageCodes.KitTransactionRequest, MessageCodes.KitStatusResponse)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The server's kit list after the submit: the kit's reference no. is shown and the entry cleared.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            Dim oRows As DataRow() = If(m_sRefNO <> "", dt.Select("RefNo = '" & m_sRefNO.Replace("'", "''") & "'"), New DataRow() {})
            Dim oRow As DataRow = If(oRows.Length > 0, oRows(0), dt.Rows(dt.Rows.Count - 1))
            MessageBox.Show(Me, "Kit " & CStr(oRow("RefNo")) & " submitted for " & CStr(oRow("FirstName")) & " " & CStr(oRow("LastName")), Me.Text)
            xtbRefNo.Text = "" : xtbFirstName.Text = "" : xtbLastName.Text = "" : xtbPanNo.Text = ""
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
