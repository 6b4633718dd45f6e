' Shows the login form in its hard-coded mode: only the login id and password given on the command
' line (default DEMO / demo) are let in.
Module Example
    Sub Main(ByVal args() As String)
        Dim frm As New Authentication.frmLogin("", "", Authentication.eUserType.Client, True)
        frm.ValidLoginID = If(args.Length > 0, args(0), "DEMO")
        frm.ValidPwd = If(args.Length > 1, args(1), "demo")
        AddHandler frm.LoginSuccessful, Sub(sID As String, sEncPwd As String) System.Console.WriteLine("Logged in: " & sID)
        AddHandler frm.LoginFormClosed, Sub() System.Console.WriteLine("Login cancelled")
        System.Windows.Forms.Application.Run(frm)
    End Sub
End Module
