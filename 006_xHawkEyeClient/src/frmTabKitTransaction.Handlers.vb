Imports xCommonStruct.mdlStructures1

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
            ' A table, not 010's KitRequest: that structure holds a Date, which Mono cannot marshal.
            Dim dtKit As New DataTable("Kit")
            For Each sCol As String In New String() {"RefNo", "FirstName", "LastName", "PanNo"}
                dtKit.Columns.Add(sCol)
            Next
            dtKit.Rows.Add(xtbRefNo.Text.Trim, xtbFirstName.Text.Trim, xtbLastName.Text.Trim, xtbPanNo.Text.Trim)
            m_sRefNO = xtbRefNo.Text.Trim
            g_objMDIMain.SendScreenRequest(Me, dtKit, MessageCodes.KitTransactionRequest, MessageCodes.KitStatusResponse)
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
