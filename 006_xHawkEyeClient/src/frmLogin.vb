Namespace xHawkEyeClient
''' <summary>
''' The PriviNex ("Pointer") login window: 001's login form, which also takes the server's login
''' reply (SP_LOGIN_RES, routed by mdlResPointer).
''' </summary>
Public Class frmLogin
    Inherits Authentication.frmLogin

    Public Sub New(ByVal sLoginID As String, ByVal sPwd As String, ByVal UserType As Object, ByVal bHardCoded As Boolean)
        MyBase.New(sLoginID, sPwd, UserType, bHardCoded)
    End Sub

    ''' <summary>
    ''' Shows the reply's messages (its additional and popup texts) and closes the login window.
    ''' </summary>
    Public Sub OnLoginResponse(ByVal oRes As PointerStructures.mdlPointer.LoginResp)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of PointerStructures.mdlPointer.LoginResp)(AddressOf OnLoginResponse), oRes)
            Exit Sub
        End If
        Try
            Dim sMsg As String = (oRes.AddMsg & " " & oRes.PopupMsg).Trim
            If sMsg <> "" Then MessageBox.Show(Me, sMsg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
