Imports Authentication
Imports Xunit

Public Class HardCodedLoginTests

    ''' <summary>
    ''' Opens the login form in hard-coded mode with both fields filled, so its Load presses Login,
    ''' and returns the login id and encrypted password it reported (Nothing when it reported none).
    ''' </summary>
    Private Function TryLogin(ByVal sLoginID As String, ByVal sPwd As String) As String()
        Dim reported As String() = Nothing
        Dim frm As New frmLogin(sLoginID, sPwd, eUserType.Client, True)
        frm.ValidLoginID = "DEALER1"
        frm.ValidPwd = "Pass@123"
        AddHandler frm.LoginSuccessful, Sub(sID As String, sEncPwd As String) reported = {sID, sEncPwd}
        frm.Show()
        System.Windows.Forms.Application.DoEvents()
        Assert.True(frm.IsDisposed)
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

End Class
