' Receives framed messages from the server socket and dispatches them to the open forms, and
' frames outgoing data the same way. Each socket arrival goes through ProcessDataPackets, which
' rebuilds whole packets across arrivals using the module buffer cfdBytes. Each packet's message
' code is then routed by ProcessData to a handler, and each handler decodes the body into a
' structure with Bytes2Struct. Connection events repaint the on/off indicator on the main MDI
' form, and a successful connect immediately requests login. The bitness in g_oCurrOSBit is set
' once by SetOSVersion and is then used both when decoding incoming packets and when framing
' outgoing ones.
Imports System.Runtime.InteropServices
Imports ClientServer
Imports ClassLibrary
Imports LimitStructure.mdlCommon
Imports LimitStructure.mdlStructureServer

Public Module mdlClientCommon

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach the socket and error handlers; every
    ''' socket event for the module arrives through this one client instance.
    ''' </summary>
    Public WithEvents g_objclient As New clsClient
    ''' <summary>
    ''' Read only by the disconnect handler: when True, a disconnect shows no prompt and leaves the
    ''' indicator unchanged.
    ''' </summary>
    Public g_Exit As Boolean

  Private m_ReportType As eViewReportType
  ''' <summary>
  ''' Written by SetOSVersion and read on every incoming arrival, so SetOSVersion must run before
  ''' any data is received or sent.
  ''' </summary>
  Public g_oCurrOSBit As eOSBit

  ''' <summary>
  ''' Plain wrapper over m_ReportType with no validation; any enum value is stored as given.
  ''' </summary>
  Public Property ReportView() As eViewReportType
    Get
      Return m_ReportType
    End Get
    Set(ByVal value As eViewReportType)
      m_ReportType = value
    End Set
  End Property
  Private Sub g_objclient_OnError(ByVal ex As System.Exception, ByVal AuxMsg As String) Handles g_objclient.OnError

    End Sub

    ''' <summary>
    ''' The wording of the prompt depends on whether the login form object exists, but the indicator
    ''' is turned red in both cases.
    ''' </summary>
    Private Sub objclient_ServerSocketNotAvailable() Handles g_objclient.ServerSocketNotAvailable
        Try

            If IsNothing(g_objfrmLogin) = False Then
                MsgBox("Server socket Not Available. Please check server is running, and you have entered correct information for connection.")
            Else
                MsgBox("Server socket Not Available. Please Reconnect the server using Reconnect.")
            End If
            g_objMDIMain.DrawFilledCircle(g_objMDIMain.picOnOff, Color.Red, g_sHAWKEYESERVER)

        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub
    Private Sub objclient_SocketConnected() Handles g_objclient.SocketConnected
        Try
            ' The indicator turns green before the login request goes out, so it shows the socket
            ' state even if RequestLogin fails and is only logged.
            g_objMDIMain.DrawFilledCircle(g_objMDIMain.picOnOff, Color.DarkGreen, g_sHAWKEYESERVER)
            RequestLogin()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub objclient_SocketDataArrival(ByVal BytesRecd() As Byte) Handles g_objclient.SocketDataArrival

        Try
            ' Each arrival is parsed with the bitness current at that moment.
            ProcessDataPackets(BytesRecd, g_oCurrOSBit)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Holds the unparsed tail of the previous arrival, meaning a partial packet, so that the next
    ''' arrival can complete it; it is Nothing until the first arrival and is shared by every call.
    ''' </summary>
    Private cfdBytes() As Byte

    Private Sub ProcessDataPackets(ByVal BytesRecd() As Byte, ByVal oCurrOSBit As eOSBit)
        Try
            Dim ok As Byte()
            ok = BytesRecd
            Dim cmphdr As ComprMsgHdr
            ' Leftover bytes are passed ahead of the new bytes to AddUp, and the buffer is emptied
            ' so the same tail is not used twice.
            If cfdBytes Is Nothing Then cfdBytes = New Byte() {}
            If cfdBytes.Length > 0 Then
                BytesRecd = AddUp(cfdBytes, BytesRecd)
                cfdBytes = New Byte() {}
            End If

            ' Several packets can arrive in one read, so the loop keeps taking packets until it
            ' runs out of data or the data is incomplete.
            Do While BytesRecd.Length > 0
                Dim cmphdrsize As Integer = Marshal.SizeOf(cmphdr)

                ' When there is not even a full compression header, the bytes are parked in
                ' cfdBytes and wait for the next arrival.
                If BytesRecd.Length < cmphdrsize Then
                    cfdBytes = BytesRecd
                    Exit Do

                End If

                Dim msghdrSize As Integer = Marshal.SizeOf(New MSGHEADER)
                ' The message header sits after the compression header, so both must be present
                ' before anything is read.
                If BytesRecd.Length < cmphdrsize + msghdrSize Then
                    cfdBytes = BytesRecd
                    Exit Do
                End If

                cmphdr = GetCompHdr(BytesRecd)
                ' MsgCompLen counts only the body after the compression header. For example, with
                ' a hypothetical 8-byte header and MsgCompLen of 100, a 60-byte buffer is below
                ' 108, so all 60 bytes are kept and retried after the next arrival.
                If BytesRecd.Length < cmphdr.MsgCompLen + cmphdrsize Then
                    cfdBytes = BytesRecd
                    Exit Do
                End If

                Dim Bytes2Process() As Byte = GetBytes2Process(BytesRecd, cmphdr, oCurrOSBit)
                ' A Nothing result ends the loop without storing the remaining bytes in cfdBytes,
                ' so those bytes are dropped.
                If Bytes2Process Is Nothing Then Exit Do

                Dim msgHdr As MSGHEADER = GetMsgHdr(Bytes2Process)
                Dim oBytes() As Byte
                ' MsgLen is the body length after MSGHEADER. A MsgLen of 0 gives ReDim oBytes(-1),
                ' which is an empty array, and the handler still runs with no data.
                ReDim oBytes(msgHdr.MsgLen - 1)
                ' The copy starts after MSGHEADER, so only the body reaches the handler.
                Array.Copy(Bytes2Process, msghdrSize, oBytes, 0, oBytes.Length)

                Dim ResObj As New clsServerResp
                ResObj.MsgCd = msgHdr.MsgCd
                ResObj.bytData = oBytes

                ' Dispatch is synchronous, so each handler finishes before the next packet in the
                ' same buffer is parsed.
                ProcessData(msgHdr.MsgCd, oBytes)
                ResObj = Nothing
            Loop
        Catch ex As Exception
            ' Because cfdBytes was already emptied, an exception here discards everything still
            ' unparsed from this arrival.
            ErrorLog(ex)
        End Try
    End Sub
    Public Sub ProcessErrorMsgResponse(ByVal Bytes2Process() As Byte)
        Try

            Dim objClass As New ErrorMessage
            ' The error structure carries the code of the request that failed; each block below
            ' resets the form that was waiting on that request.
            Dim objResp As ErrorMessage = Bytes2Struct(Bytes2Process, objClass.GetType)

            If objResp.MsgCode = MessageCodes.BankDetails Then
                If g_ofrmLimit IsNot Nothing AndAlso g_ofrmLimit.IsDisposed = False Then
                    g_ofrmLimit.SetCmbMode()
                End If
            End If
            If objResp.MsgCode = MessageCodes.LimitUpdationLog Then
                If g_ofrmLimitUpdationLog IsNot Nothing AndAlso g_ofrmLimitUpdationLog.IsDisposed = False Then

                    g_ofrmLimitUpdationLog.UpdateTitlePopulateDone()

                End If
            End If
            If objResp.MsgCode = MessageCodes.ClientCodeManagerMismatch Then
                If g_ofrmDuplicateMappedIPDetails IsNot Nothing AndAlso g_ofrmDuplicateMappedIPDetails.IsDisposed = False Then

                    g_ofrmDuplicateMappedIPDetails.UpdateTitlePopulateDone()

                End If
            End If
            If objResp.MsgCode = MessageCodes.GETMappedBrIPLIST Then
                If g_ofrmMappedIPList IsNot Nothing AndAlso g_ofrmMappedIPList.IsDisposed = False Then

                    g_ofrmMappedIPList.UpdateTitlePopulateDone()

                End If
            End If
            ' These tests are separate Ifs rather than ElseIf, so every code is checked. Within
            ' this block, an open sales MIS form takes precedence, and the exchange-wise form is
            ' reset only when that form is absent or disposed.
            If objResp.MsgCode = MessageCodes.BrokGridData OrElse objResp.MsgCode = MessageCodes.GetEntityIds OrElse objResp.MsgCode = MessageCodes.BrokGridExchWiseData Then
                If g_ofrmSalesMisReport IsNot Nothing AndAlso g_ofrmSalesMisReport.IsDisposed = False Then
                    g_ofrmSalesMisReport.UpdateTitlePopulateDone()
                    g_ofrmSalesMisReport.ClearGrid()
                ElseIf g_ofrmExchWiseBaseReport IsNot Nothing AndAlso g_ofrmExchWiseBaseReport.IsDisposed = False Then
                    g_ofrmExchWiseBaseReport.UpdateTitlePopulateDone()
                    g_ofrmExchWiseBaseReport.ClearGrid()
                End If
            End If

            If objResp.MsgCode = MessageCodes.BrokGridDataEntityWise OrElse objResp.MsgCode = MessageCodes.DesigNationMaster Then

                If g_ofrmEntityWiseRevenueTracker IsNot Nothing AndAlso g_ofrmEntityWiseRevenueTracker.IsDisposed = False Then
                    g_ofrmEntityWiseRevenueTracker.UpdateTitlePopulateDone()
                    g_ofrmEntityWiseRevenueTracker.ClearGrid()
                End If
            End If

            If objResp.MsgCode = MessageCodes.BrokGridDataDateWise Then

                If g_ofrmDateWiseRevenueTracker IsNot Nothing AndAlso g_ofrmDateWiseRevenueTracker.IsDisposed = False Then
                    g_ofrmDateWiseRevenueTracker.UpdateTitlePopulateDone()
                    g_ofrmDateWiseRevenueTracker.ClearGrid()
                End If
            End If
            If objResp.MsgCode = MessageCodes.GetLimitHistoryDate OrElse objResp.MsgCode = MessageCodes.GetHisToricalData OrElse objResp.MsgCode = MessageCodes.GetLimitHistoryDateWiseClientCode Then
                If g_ofrmLimitHistory IsNot Nothing AndAlso g_ofrmLimitHistory.IsDisposed = False Then

                    g_ofrmLimitHistory.UpdateTitlePopulateDone()

                End If
            End If
            ' The error text is logged for every error message, whether or not a waiting form was
            ' found.
            UpdateLog(objResp.ErrorMessage, True)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Public Sub ShowHOMsg(ByVal Bytes2Process() As Byte)
        Try

            Dim objClass As New stMessageAll
            ' The decoded notification goes straight to the main form for display, with no
            ' filtering by content.
            Dim objResp As stMessageAll = Bytes2Struct(Bytes2Process, objClass.GetType)
            g_objMDIMain.ShowHoMsg1(objResp)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub ProcessUsrMenuResponse(ByVal bytes2Process() As Byte)

        Try

            Dim objClass As New UserMenuResponse
            Dim objResp As UserMenuResponse = Bytes2Struct(bytes2Process, objClass.GetType)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The header records the original length, and the shorter of the two bodies follows it. For
    ''' example, with 500 original bytes and 320 compressed bytes, MsgLen is 500, MsgCompLen is 320
    ''' and the compressed body follows. With 520 compressed bytes, both lengths are 500 and the
    ''' original body follows.
    ''' </summary>
    Public Function PrefixWithCompHdr(ByVal OrgBytes() As Byte, ByVal ComprBytes() As Byte) As Byte()
        Try
            Dim CompHdr As New ComprMsgHdr
            CompHdr.MsgLen = OrgBytes.Length

            'Check if org message lenght was less than compressed msg length. In that casem no need to compress rather send origbytes
            Dim ComBytes() As Byte
            ' The test is strict, so a compressed body of equal length is not used; MsgCompLen
            ' therefore equals MsgLen exactly when the body is uncompressed.
            If OrgBytes.Length > ComprBytes.Length Then
                CompHdr.MsgCompLen = ComprBytes.Length
                ComBytes = Struct2Bytes(CompHdr)
                Return AddUp(ComBytes, ComprBytes)
            Else
                CompHdr.MsgCompLen = CompHdr.MsgLen
                ComBytes = Struct2Bytes(CompHdr)
                Return AddUp(ComBytes, OrgBytes)
            End If

        Catch ex As Exception
            ErrorLog(ex)
            ' Any failure yields Nothing, which SendData treats as a failed send through
            ' GetBytes2Send.
            Return Nothing
        End Try

    End Function

    Private Sub objclient_SocketDisconnected() Handles g_objclient.SocketDisconnected
        Try
            ' g_Exit lets the application close the connection deliberately without prompting the
            ' user.
            If g_Exit <> True Then
                ' The prompt and the red indicator are shown whether or not the login form exists.
                If IsNothing(g_objfrmLogin) = False Then
                    MsgBox("Server Disconnected. Please reconnect.....")
                Else
                    MsgBox("Server Disconnected. Please Reconnect the server using Reconnect.")
                End If
                g_objMDIMain.DrawFilledCircle(g_objMDIMain.picOnOff, Color.Red, g_sHAWKEYESERVER)

            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False when framing yields Nothing or when the send fails. The error is only logged.
    ''' </summary>
    Public Function SendData(ByVal oData2Send As Object, ByVal MsgCode As MessageCodes, ByVal oCurrOSBit As eOSBit) As Boolean
        Dim bytes2Send() As Byte

        Try

            ' Framing uses the same bitness setting that incoming packets are decoded with.
            bytes2Send = GetBytes2Send(oData2Send, MsgCode, oCurrOSBit)
            If IsNothing(bytes2Send) = True Then Return False

            Return g_objclient.Send(bytes2Send)

        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function
    Public Sub ProcessData(ByVal iMsgCode As LimitStructure.mdlStructureServer.MessageCodes, ByVal Bytes2Process() As Byte)
        Try

            ' Codes without a case are ignored. Some codes share a handler and differ only by the
            ' flags passed: NewLimit and NewLimitMCast, BothReqApproveByHo and NewLimitByHOMCast.
            ' UpdateStatusByHo and HOLimitApprovalMCast use the same handler.
            Select Case iMsgCode
                Case MessageCodes.Login
                    ProcessLoginResponse(Bytes2Process)
                Case MessageCodes.PwdChangeResponse
                    Dim objResp As New ChangePasswordResponse
                    ' The response is decoded into ChangePasswordResponse and handed to the
                    ' change-password form directly.
                    g_ofrmChangePassword.OnResponse(Bytes2Struct(Bytes2Process, objResp.GetType))
                Case MessageCodes.UserRights
                    ProcessUsrMenuResponse(Bytes2Process)
                Case MessageCodes.XtbToEnable
                    ProccesXtbToEnableResponse(Bytes2Process)
                Case MessageCodes.PredefinedReasons
                    ProccesPredefinedReasons(Bytes2Process)
                Case MessageCodes.LoginIDWiseLimitAmt
                    ProccesLoginIDWiseLimitAmt(Bytes2Process)
                Case MessageCodes.LimitUpdationLog
                    ProcessLimitUpdationLog(Bytes2Process)
                Case MessageCodes.GetLimitHistoryDate
                    ProcessGetHistoryDate(Bytes2Process)
                Case MessageCodes.GetHisToricalData
                    ProcessGetHistoryData(Bytes2Process)
                Case MessageCodes.GetLimitHistoryDateWiseClientCode
                    ProcessGetLimitHistoryDateWiseClientCode(Bytes2Process)
                Case MessageCodes.GetEntityIds
                    ProcessEntityIDs(Bytes2Process)
                Case MessageCodes.GetExchange
                    ProcessExchangeData(Bytes2Process)
                Case MessageCodes.BrokGridData
                    ProcessBrokGridData(Bytes2Process)
                Case MessageCodes.BrokGridExchWiseData
                    ProcessBrokGridExchWiseData(Bytes2Process)
                Case MessageCodes.DesigNationMaster
                    ProcessDesigNationMaster(Bytes2Process)
                Case MessageCodes.BrokGridDataEntityWise
                    ProcessBrokGridDataEntityWise(Bytes2Process)
                Case MessageCodes.BrokGridDataDateWise
                    ProcessBrokGridDataDateWise(Bytes2Process)
                Case MessageCodes.GETMappedBrIPLIST
                    ProcessGETMappedBrIPLIST(Bytes2Process)
                Case MessageCodes.ClientCodeManagerMismatch
                    ProcessClientCodeManagerMismatch(Bytes2Process)
                Case MessageCodes.Column2Hide
                    ProccesColumn2HideResponse(Bytes2Process)
                Case MessageCodes.InitLimit
                    ProcessInitLimit(Bytes2Process)
                Case MessageCodes.DayLimitReq
                    ProcessDayLimit(Bytes2Process)
                Case MessageCodes.NewLimit
                    ProcessNewLimit(Bytes2Process, True)
                Case MessageCodes.NewLimitMCast
                    ProcessNewLimit(Bytes2Process, False)
                Case MessageCodes.BothReqApproveByHo
                    ProcessNewLimitByHO(Bytes2Process, False, True)
                Case MessageCodes.NewLimitByHOMCast
                    ProcessNewLimitByHO(Bytes2Process, True, False)
                Case MessageCodes.BankDetails
                    ProcessGetBankName(Bytes2Process)
                Case MessageCodes.UpdateStatusByHo
                    ProcessUpdateStatusByHoResponse(Bytes2Process)
                Case MessageCodes.HOLimitApprovalMCast
                    ProcessUpdateStatusByHoResponse(Bytes2Process)
                Case MessageCodes.ImageView
                    ProcessViewChqImageResponse(Bytes2Process)
                Case MessageCodes.CancelAddLimitReq
                    ProcessCancelAddLimiReq(Bytes2Process)
                Case MessageCodes.StatusDetails
                    ProcessStatusDetailsResponse(Bytes2Process)
                Case MessageCodes.ErrorMsg
                    ProcessErrorMsgResponse(Bytes2Process)
                Case MessageCodes.Notification
                    ShowHOMsg(Bytes2Process)
                Case MessageCodes.ClientVersionRes
                    ProcessClientVersionRes(Bytes2Process)
                Case MessageCodes.AutoUpdateResp
                    ProcessAutoUpdateResp(Bytes2Process)

            End Select
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The zlib library loaded matches the process, not the OS, so the process's bitness decides.
    ''' The value is passed when decoding incoming packets and when framing outgoing ones.
    ''' </summary>
    Public Sub SetOSVersion()
        Try
            ' The process's bitness decides, not the machine's: a 32-bit process running on 64-bit
            ' Windows gets Bit32.
            g_oCurrOSBit = If(Environment.Is64BitProcess, eOSBit.Bit64, eOSBit.Bit32)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
  End Module
