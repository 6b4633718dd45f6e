''' <summary>
''' The editor's start form: 001's login form in its hard-coded mode, letting in only the login id and
''' password of the program's settings (LoginID, Password in ConfigEditor.exe.config). The right pair
''' opens the editor; a wrong one is refused with a message and the login stays open for another try.
''' </summary>
Public Class frmLogin
    Inherits Authentication.frmLogin

    Public Sub New()
        MyBase.New("", "", Authentication.eUserType.Client, True)
        ValidLoginID = My.Settings.LoginID
        ValidPwd = My.Settings.Password
    End Sub

    Private Sub frmLogin_LoginSuccessful(ByVal sLoginID As String, ByVal sEncPwd As String) Handles Me.LoginSuccessful
        Dim frm As New frmConfigEditor
        frm.Show()
    End Sub
End Class
