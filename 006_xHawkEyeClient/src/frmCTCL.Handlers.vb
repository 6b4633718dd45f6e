Imports xCommonStruct.mdlStructures1

Namespace xHawkEyeClient
Partial Public Class frmCTCL
    Inherits System.Windows.Forms.Form

    ''' <summary>The terminal whose activation was sent, told back when the server answers.</summary>
    Private m_sTerminal As String = ""

    ''' <summary>Sends the activation of the CTCL terminal for the proposed user; login id and terminal id are required.</summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Try
            If xtbLoginID.Text.Trim = "" Then
                MessageBox.Show(Me, "Enter the login id", Me.Text) : xtbLoginID.Focus() : Exit Sub
            ElseIf xtbCTCLTerminalId.Text.Trim = "" Then
                MessageBox.Show(Me, "Enter the CTCL terminal id", Me.Text) : xtbCTCLTerminalId.Focus() : Exit Sub
            End If
            Dim dt As New DataTable("CTCL")
            For Each sCol As String In New String() {"TerminalID", "UserLoginID", "FirstName", "LastName", "PanNo", "Purpose"}
                dt.Columns.Add(sCol)
            Next
            dt.Rows.Add(xtbCTCLTerminalId.Text.Trim, xtbLoginID.Text.Trim, xtbFirstName.Text.Trim, xtbLastNAme.Text.Trim, xtbPanNo.Text.Trim, cmbPurposeofCTCL.Text)
            m_sTerminal = xtbCTCLTerminalId.Text.Trim
            g_objMDIMain.SendScreenRequest(Me, dt, MessageCodes.CTCLActivation, MessageCodes.CTCLRefreshData)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Display: the status of the terminal typed (all terminals when none is).</summary>
    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        Try
            m_sTerminal = xtbCTCLTerminalId.Text.Trim
            g_objMDIMain.SendScreenRequest(Me, New DataTable("CTCL"), MessageCodes.CTCLRefreshData, MessageCodes.CTCLRefreshData)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The server's terminals: the one asked about, or all, with their status.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            Dim sb As New System.Text.StringBuilder
            For Each oRow As DataRow In dt.Rows
                If m_sTerminal = "" OrElse String.Compare(CStr(oRow("TerminalID")), m_sTerminal, True) = 0 Then
                    sb.AppendLine("CTCL terminal " & CStr(oRow("TerminalID")) & " (" & CStr(oRow("UserLoginID")) & "): " & CStr(oRow("Status")))
                End If
            Next
            MessageBox.Show(Me, If(sb.Length = 0, "No CTCL terminal " & m_sTerminal, sb.ToString.TrimEnd), Me.Text)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
