' Routes each incoming master-data message to its handler in mdlRes_NewDTHandling, chosen by the
' message code, and passes the raw bytes through unchanged. After a listed handler returns,
' g_LastKeyPressAt is set to the current time. Any exception is logged and not passed to the
' caller.
Namespace xHawkEyeClient
Public Module mdlRes_Masters

    ''' <summary>
    ''' Bytes2Process is not parsed here; the handler picked by iMsgCode decodes it. A code that
    ''' matches no Case calls no handler and leaves the timestamp unchanged.
    ''' </summary>
    Public Sub ProcessMaster(ByVal Bytes2Process() As Byte, ByVal iMsgCode As xCommonStruct.mdlStructures1.MessageCodes)
        Try
            Select Case iMsgCode
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENTMASTER
                    mdlRes_NewDTHandling.ProcessClientMaster(Bytes2Process)
                    ' The timestamp is written only after the handler returns normally. If the
                    ' handler throws, control jumps to the Catch and g_LastKeyPressAt keeps its
                    ' earlier value. The same holds for every Case below.
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENTMASTERSPAN
                    mdlRes_NewDTHandling.ProcessClientMasterSPAN(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENTMASTEREXPOSURE
                    mdlRes_NewDTHandling.ProcessClientMasterExposure(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENTMTM
                    mdlRes_NewDTHandling.ProcessClientMasterMTM(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENTPOSITIONLIMIT
                    mdlRes_NewDTHandling.ProcessClientMasterPositionLimit(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENTMTMCMLINK
                    mdlRes_NewDTHandling.ProcessClientMasterCMTMLink(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.NONSTOCKDATAREQ
                    mdlRes_NewDTHandling.ProcessNonStockDataReq(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.EXCHANGEMASTER
                    mdlRes_NewDTHandling.ProcessExchangeMaster(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.HOLIDAYMASTER
                    mdlRes_NewDTHandling.ProcessHolidayMaster(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.TENDERMASTER
                    mdlRes_NewDTHandling.ProcessTenderMaster(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case xCommonStruct.mdlStructures1.MessageCodes.ADDCLIENTPOSITIONLIMIT
            End Select
        Catch ex As Exception
            ' The exception is logged together with the current method and then swallowed, so the
            ' caller cannot tell that the handler failed.
            UTIL.mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
End Module
End Namespace
