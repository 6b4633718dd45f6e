' Handles user-authentication replies from the server by routing each message code to a handler
' for its received bytes. Each handler turns the bytes into a structure with Bytes2Struct, then
' either passes it to an open form or copies its fields into global settings. Every reply except
' shutdown also records the current time in g_LastKeyPressAt. Errors are logged through
' ErrorLog_Common, not rethrown.
Imports System.Reflection
Imports ClientServer.mdlCommon
Imports UTIL.mdlLog
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeClient.mdlCommon
Imports xHawkEyeStructures
Namespace xHawkEyeClient
Public Module mdlRes_UserAuthentication

    Public Sub ProcessDataUserAuthentication(ByVal Bytes2Process() As Byte, ByVal iMsgCode As MessageCodes)
        Try
            ' Message codes not listed here are ignored, with nothing logged.
            Select Case iMsgCode

                Case MessageCodes.MSGCODE_CLIENT_LOGIN_RESPONSE
                    objfrmLogin.ProcessLoginResponse(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MSGCODE_CLIENT_LOGOUT_RESPONSE
                    g_objMDIMain.ProcessLogoutResponse(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MSGCODE_CLIENT_PASSWORDCHANGE_RESPONSE
                    objfrmChngPwd.OnResponse(Bytes2Struct(Bytes2Process, (New ClientPwdChgResponse).GetType))
                    g_LastKeyPressAt = Now
                Case MessageCodes.UserDetails
                    processUserDetailsResponse(Bytes2Process)
                    g_LastKeyPressAt = Now
                ' Unlike the other cases, shutdown leaves g_LastKeyPressAt unchanged.
                Case MessageCodes.MSGCODE_SRVR_PERFORMSHUTDOWN
                    ProcessPerformShutdownResponse(Bytes2Process)
                Case MessageCodes.EmailDetails
                    ProcessEmailDetails(Bytes2Process)
                    g_LastKeyPressAt = Now
            End Select
        Catch ex As Exception
            ' The private handlers catch their own errors, so failures that reach this point come
            ' from the form calls or the password-change conversion.
            Dim st As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    Private Sub processUserDetailsResponse(ByVal bytesRecd() As Byte)
        Try
            Dim stUserDetailsResp As New stUserDetails
            ' The new instance only supplies the target type; the converted result replaces it.
            stUserDetailsResp = Bytes2Struct(bytesRecd, stUserDetailsResp.GetType)
            g_bCanCreateMaalFodo = stUserDetailsResp.canCreateMaalFodo
            ' EmailID and WebURL are trimmed, but ContactNo is stored as received.
            g_sEmailID = stUserDetailsResp.EmailID.Trim
            g_sContactNo = stUserDetailsResp.ContactNo
            g_sWebURL = stUserDetailsResp.WebURL.Trim

            ' Only a value of 1 sets the flag, and any other value leaves its earlier setting, so
            ' this reply never clears it.
            If stUserDetailsResp.AutoBCastReq = 1 Then g_iAutoBCastReq = True

            g_iNoofScansAllowedEQ = stUserDetailsResp.iNoOfScansAllowedEQ
            g_iNoofScansAllowedComm = stUserDetailsResp.iNoOfScansAllowedComm

        Catch ex As Exception
            Dim st As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    Private Sub ProcessPerformShutdownResponse(ByVal bytesRecd() As Byte)
        Try
            Dim objMsg As New stMessageAll
            objMsg = Bytes2Struct(bytesRecd, objMsg.GetType)
            g_objMDIMain.PerformShutDown(objMsg.Msg.Trim)
        Catch ex As Exception
            Dim st As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    Private Sub ProcessEmailDetails(ByVal bytesRecd() As Byte)
        Try
            Dim objEmailDet As New EmailDetails
            objEmailDet = Bytes2Struct(bytesRecd, objEmailDet.GetType)
            ' The whole stored structure is replaced, not merged field by field.
            gblVar.stEmailDetails = objEmailDet
        Catch ex As Exception
            Dim st As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

End Module
End Namespace
