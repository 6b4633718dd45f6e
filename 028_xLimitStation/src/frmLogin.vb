Imports System.Configuration

''' <summary>
''' Takes the login id and password and connects to the limit server named in the program's config
''' file (LimitServerIP, LimitServerPort). Once the socket connects, RequestLogin sends the login.
''' </summary>
Public Class frmLogin
    Inherits Form

    Friend WithEvents txtUserID As New TextBox With {.Location = New Point(100, 15), .Width = 150}
    Friend WithEvents txtPassword As New TextBox With {.Location = New Point(100, 45), .Width = 150, .PasswordChar = "*"c}
    Friend WithEvents btnLogin As New Button With {.Text = "Login", .Location = New Point(175, 75)}
    Private lblMsg As New Label With {.Location = New Point(10, 108), .Size = New Size(260, 30), .ForeColor = Color.DarkRed}

    Public Sub New()
        Me.Text = "Login"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.ClientSize = New Size(280, 145)
        Me.Controls.Add(New Label With {.Text = "Login ID", .Location = New Point(10, 18), .AutoSize = True})
        Me.Controls.Add(New Label With {.Text = "Password", .Location = New Point(10, 48), .AutoSize = True})
        Me.Controls.AddRange(New Control() {txtUserID, txtPassword, btnLogin, lblMsg})
        Me.AcceptButton = btnLogin
    End Sub

    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogin.Click
        Try
            If txtUserID.Text.Trim = "" OrElse txtPassword.Text = "" Then lblMsg.Text = "Enter the login id and password" : Exit Sub
            lblMsg.Text = ""
            gblVar.UserID = txtUserID.Text.Trim
            gblVar.Password = txtPassword.Text
            Dim objMachine As New ClassLibrary.clsMachineID
            gblVar.HDDSrNo = objMachine.GetHDDSrNo
            gblVar.MACAddress = objMachine.GetMACAddress
            gblVar.MachineID = objMachine.GetMachineID
            gblVar.LocalIP = g_objclient.LocalIP
            If g_objclient.IsConnected Then
                RequestLogin()
            Else
                Dim sIP As String = ConfigurationManager.AppSettings("LimitServerIP")
                Dim iPort As Integer = CInt(ConfigurationManager.AppSettings("LimitServerPort"))
                g_sHAWKEYESERVER = sIP & ":" & iPort
                ' The limit server speaks 024's framing, which SendData2Server compresses itself.
                g_objclient.Connect(sIP, iPort, False)
            End If
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
            OnLoginFailed(ex.Message)
        End Try
    End Sub

    Public Sub OnLoginFailed(ByVal sMsg As String)
        If InvokeRequired Then Invoke(New Action(Of String)(AddressOf OnLoginFailed), sMsg) : Exit Sub
        lblMsg.Text = sMsg
        btnLogin.Enabled = True
    End Sub
End Class
