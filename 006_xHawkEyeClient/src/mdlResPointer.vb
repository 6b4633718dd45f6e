' Routes server response messages to whichever form is waiting for them: the payload bytes are
' converted into the matching response structure and passed to the login or change-password form.
Namespace xHawkEyeClient
Module mdlResPointer
    ''' <summary>
    ''' Message codes other than these two fall through the Select and have no effect.
    ''' </summary>
    Public Sub ProcessPointerRes(ByVal Bytes2Process() As Byte, ByVal iMsgCode As xCommonStruct.mdlStructures1.MessageCodes)
        Try

            Select Case iMsgCode
                Case xCommonStruct.mdlStructures1.MessageCodes.SP_LOGIN_RES
                    ' If the form reference is Nothing, the response is dropped before any
                    ' conversion.
                    If Not mdlCommon.g_ofrmLogin Is Nothing Then
                        Dim oRes As PointerStructures.mdlPointer.LoginResp
                        ' oRes.GetType supplies the target type for the byte conversion.
                        oRes = ClientServer.mdlCommon.Bytes2Struct(Bytes2Process, oRes.GetType)
                        mdlCommon.g_ofrmLogin.OnLoginResponse(oRes)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.SP_CHGPWD_RES
                    If Not mdlCommon.g_ofrmChgPwd Is Nothing Then
                        Dim oRes As PointerStructures.mdlPointer.ChgPwdResp
                        oRes = ClientServer.mdlCommon.Bytes2Struct(Bytes2Process, oRes.GetType)
                        mdlCommon.g_ofrmChgPwd.OnResponse(oRes)
                    End If
            End Select
        Catch ex As Exception
            ' Exceptions from conversion or the form handler are logged here and not rethrown, so
            ' the caller never sees them.
            UTIL.mdlLog.ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

End Module
End Namespace
