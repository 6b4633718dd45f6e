Imports Authentication
Imports Xunit

Public Class HardCodedLoginTests

    ''' <summary>
    ''' Opens the login form in hard-coded mode with both fields filled, so its Load presses Login,
    ''' and returns the login id and encrypted password it reported (Nothing when it reported none).
    ''' A reported login closes the form; a refused one leaves it open for another try.
    ''' </summary>
    Private Function TryLogin(ByVal sLoginID As String, ByVal sPwd As String) As String()
        Dim reported As String() = Nothing
        Dim frm As New frmLogin(sLoginID, sPwd, eUserType.Client, True)
        frm.ValidLoginID = "DEALER1"
        frm.ValidPwd = "Pass@123"
        AddHandler frm.LoginSuccessful, Sub(sID As String, sEncPwd As String) reported = {sID, sEncPwd}
        frm.Show()
        System.Windows.Forms.Application.DoEvents()
        Assert.Equal(reported IsNot Nothing, frm.IsDisposed)
        frm.Dispose()
        Return reported
    End Function

    <Fact>
    Public Sub RightPairLogsIn()
        Assert.Equal({"DEALER1", ClassLibrary.mdlCommon.GetMD5Hash("Pass@123")}, TryLogin("dealer1", "Pass@123"))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Assert.Null(TryLogin("DEALER1", "Pass@124"))
    End Sub

    <Fact>
    Public Sub WrongPasswordSaysSoAndCanBeRetried()
        Dim reported As String = Nothing
        Dim frm As New frmLogin("DEALER1", "Pass@124", eUserType.Client, True)
        frm.ValidLoginID = "DEALER1"
        frm.ValidPwd = "Pass@123"
        AddHandler frm.LoginSuccessful, Sub(sID As String, sEncPwd As String) reported = sID
        frm.Show()
        System.Windows.Forms.Application.DoEvents()
        Assert.False(frm.IsDisposed)
        Assert.Equal("Invalid user name or password", frm.Controls.Find("lblMessage", True)(0).Text)
        frm.Controls.Find("xtbPassword", True)(0).Text = "Pass@123"
        CType(frm.Controls.Find("btnLogin", True)(0), System.Windows.Forms.Button).PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal("DEALER1", reported)
    End Sub

End Class
