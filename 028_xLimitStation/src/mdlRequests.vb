Imports LimitStructure.mdlStructureServer
Imports LimitStructure.mdlCommon
Imports ClassLibrary.mdlCommon
Imports ClientServer
Module mdlRequests

#Region "Requests"
    Public Sub RequestLogin()
        Try

            ' Builds the login message from global session values; the password goes out as its
            ' MD5 hash rather than as entered.
            Dim objReqLogin As New LoginRequest
            With objReqLogin
                .UserID = gblVar.UserID
                .Password = ClassLibrary.mdlCommon.GetMD5Hash(gblVar.Password)
                .ConnectionType = gblVar.ConnType
                .LocalIP = gblVar.LocalIP
                .HDSerialNumber = gblVar.HDDSrNo
                .MACAddress = gblVar.MACAddress
                ' MachineID is copied only when one is set, otherwise the field keeps its default.
                If Not IsNothing(gblVar.MachineID) Then .MachineID = gblVar.MachineID
                .LastLoginDt = gblVar.LastLoginDt
            End With

            SendData2Server(Struct2Bytes(objReqLogin), MessageCodes.Login)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub RequestLogOff()

        Try
            ' Log-off identifies the client by the same UserID used at login.
            Dim objClientCode As New LimitStructure.mdlStructureServer.ClientCode

            With objClientCode
                .ClientCode = gblVar.UserID
            End With

            SendData2Server(Struct2Bytes(objClientCode), LimitStructure.mdlStructureServer.MessageCodes.LogOff)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Function SendData2Server(ByVal DataPayLoad() As Byte, ByVal MsgCd As MessageCodes) As Boolean
        Try
            Dim objMsgHdr As New LimitStructure.mdlStructureServer.MSGHEADER

            With objMsgHdr
                .MsgCd = MsgCd
                ' MsgLen counts only the payload bytes, not the header.
                .MsgLen = DataPayLoad.Length()
            End With

            ' The OS bitness is looked up on the first send and reused afterwards.
            If (g_oCurrOSBit = eOSBit.None) Then SetOSVersion()
            ' Header bytes are placed in front of the payload, and the combined block is
            ' compressed as one unit.
            Dim bytSubscribeData() As Byte = CompressData(AddUp(Struct2Bytes(objMsgHdr), DataPayLoad), g_oCurrOSBit)

            If g_objclient.IsConnected Then
                g_objclient.Send(bytSubscribeData)
                ' The logged byte count is the compressed size.
                UpdateLogFile([Enum].GetName(GetType(LimitStructure.mdlStructureServer.MessageCodes), (CInt(MsgCd))) & "- Data sent to Server. " & bytSubscribeData.Length & " bytes sent.")
            Else
                ' When disconnected, nothing is sent or logged.
                Return False
            End If
            Return True
        Catch ex As Exception
            ' After an exception, the function returns its default value, False.
            ErrorLog(ex)
        End Try
    End Function

#End Region

End Module
