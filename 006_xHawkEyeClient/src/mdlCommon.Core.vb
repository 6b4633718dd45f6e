Option Strict Off
Option Explicit On

Imports UTIL.mdlLog

Namespace xHawkEyeClient
''' <summary>Helpers the forms and the reply routers call as mdlCommon members.</summary>
Partial Public Module mdlCommon

    ''' <summary>The login id that data requests carry: the one this client logged in with.</summary>
    Public Function GetLoginIDForDataReq() As String
        Return If(g_sLoginId, "")
    End Function

    ''' <summary>Records a request or server notice in the activity log; bShowMsg also shows it to the user.</summary>
    Public Sub ShowActivity(ByVal sMsg As String, Optional ByVal bShowMsg As Boolean = False, Optional ByVal bIsError As Boolean = False)
        UpdateLogFile(If(bIsError, "ERROR ", "") & sMsg)
        If bShowMsg Then MsgBox(sMsg, If(bIsError, MsgBoxStyle.Exclamation, MsgBoxStyle.Information))
    End Sub

    ''' <summary>Hands a server message to the window that asked for it; a window not open drops it.</summary>
    Public Sub ShowErrMsg(ByVal oForm As Object, ByVal sMsg As String)
        Try
            If oForm IsNot Nothing AndAlso Not oForm.IsDisposed Then oForm.ShowErrMsg(sMsg)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The same for a window that takes the whole error message (its report number decides).</summary>
    Public Sub ShowErrMsg(ByVal oForm As Object, ByVal oErrorMessage As ErrorMessage)
        Try
            If oForm IsNot Nothing AndAlso Not oForm.IsDisposed Then oForm.ShowErrMsg(oErrorMessage)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
End Namespace
