Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Net
Imports System.Threading
Imports UTIL.mdlLog
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' The client's link to the server and the helpers the rest of the module calls: connecting,
''' framing and sending a request on g_objclient (016 clsClient), the login id stamped on data
''' requests, logout, the activity and error logs, and routing a server message to a window.
''' </summary>
Partial Public Module mdlRes_ClientCommon

#Region "Globals the login sets"
    Public g_oUserINFO As UTIL.clsConfig_Client
    Public g_iServerPort As Integer = 0
    Public g_bNewBroadcast As Boolean = False
    Public g_Value As Double = 1
    Public g_iLoginRights As Integer = 0
    Public g_AutoRefresh As Integer = 0
    Public g_bAutoRefreshEnabled As Boolean = False
    Public g_iAutoRefreshIntvl As Integer = 0
    Public g_iAutoSaveIntvl As Integer = 0
    ''' <summary>The NSE FNO expiries (as numbers) the expiry boxes list after their first entry.</summary>
    Public g_scNFNOExpiries As New List(Of Long)
    Public g_Product As Object
    Public g_Date As Object
    Public objfrmChngPwd As frmChangePasswordNew

    Public Property g_sLoginId() As String
        Get
            Return _g_sLoginId
        End Get
        Set(ByVal value As String)
            _g_sLoginId = value
        End Set
    End Property
#End Region

#Region "Connection and sending"
    ''' <summary>The login window's thread, where the server's replies are handled.</summary>
    Private m_oUIContext As SynchronizationContext

    Public Function Connect2Server() As Boolean
        Try
            m_oUIContext = SynchronizationContext.Current
            Return g_objclient.Connect(g_sSERVERIP, g_iServerPort)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Marshals the request structure (an empty body when it is Nothing) and sends it framed with
    ''' its message code. Every SendData2Server overload ends here; there is one server socket, so
    ''' iSocketID (-1 from every caller) picks nothing.
    ''' </summary>
    Public Function SendData2Server1(ByVal ReqStru As Object, ByVal MsgCd As MessageCodes, ByVal iSocketID As Integer) As Boolean
        Dim Bytes2Send As Byte() = If(ReqStru Is Nothing, New Byte() {}, ClientServer.mdlCommon.Struct2Bytes(ReqStru))
        Return SendMsg2SERVER(Bytes2Send, MsgCd)
    End Function

    Public Function SendMsg2SERVER(ByVal Bytes2Send As Byte(), ByVal MsgCd As Integer) As Boolean
        Try
            If g_objclient Is Nothing OrElse Not g_bServerConnected Then Return False
            Return ClientServer.mdlCommon.SendMsg2Server(g_objclient, Bytes2Send, CUShort(MsgCd))
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        End Try
    End Function

    ' The typed overloads below send through here; a request that fails to marshal is logged and not sent.
    Private Function SendStruct2Server(ByVal ReqStru As Object, ByVal MsgCd As MessageCodes, ByVal iSocketID As Integer) As Boolean
        Try
            Return SendData2Server1(ReqStru, MsgCd, iSocketID)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Function

    Public Function SendData2Server(ByVal ReqStru As ClientPosnRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
        Return SendStruct2Server(ReqStru, MsgCd, iSocketID)
    End Function

    Public Function SendData2Server(ByVal ReqStru As ClientPwdChgRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
        Return SendStruct2Server(ReqStru, MsgCd, iSocketID)
    End Function

    Public Function SendData2Server(ByVal ReqStru As PointerStructures.mdlPointer.ChgPwdReq, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
        Return SendStruct2Server(ReqStru, MsgCd, iSocketID)
    End Function

    Public Function SendData2Server(ByVal ReqStru As PMLASTR, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
        Return SendStruct2Server(ReqStru, MsgCd, iSocketID)
    End Function

    Public Function SendData2Server(ByVal ReqStru As ClientReq, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
        Return SendStruct2Server(ReqStru, MsgCd, iSocketID)
    End Function

    ''' <summary>A table goes to the server in pieces through SendDt2Server.</summary>
    Public Function SendData2Server(ByVal dt As DataTable, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
        SendDt2Server(dt, MsgCd)
        Return True
    End Function

    Public Sub SendLogOutRequest(ByVal sLoginID As String)
        Dim stLogout As New LogoutRequest
        g_sLoginId = Trim(sLoginID)
        SendData2Server(stLogout, MessageCodes.LogoutRequest, -1)
    End Sub

    ''' <summary>Resolves a configured server address (an IP or a host name) to an IPv4 address text.</summary>
    Public Function GetIP(ByVal sHost As String) As String
        Try
            sHost = If(sHost, "").Trim
            Dim oIP As IPAddress = Nothing
            If sHost = "" OrElse IPAddress.TryParse(sHost, oIP) Then Return sHost
            For Each oIP In Dns.GetHostAddresses(sHost)
                If oIP.AddressFamily = Sockets.AddressFamily.InterNetwork Then Return oIP.ToString
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        Return sHost
    End Function
#End Region

#Region "Receiving"
    ''' <summary>
    ''' The login goes out from the windows' thread: after a reconnect the login window is already
    ''' closed and cannot marshal the call itself.
    ''' </summary>
    Private Sub g_objclient_SocketConnected() Handles g_objclient.SocketConnected
        g_bServerConnected = True
        If m_oUIContext Is Nothing Then objfrmLogin.ServerConnAccepted() Else m_oUIContext.Post(Sub(o) objfrmLogin.ServerConnAccepted(), Nothing)
    End Sub

    Private Sub g_objclient_ServerSocketNotAvailable() Handles g_objclient.ServerSocketNotAvailable
        objfrmLogin.ServerNotAvailable()
        If m_oUIContext IsNot Nothing Then m_oUIContext.Post(AddressOf EnableReconnect, Nothing)
    End Sub

    Private Sub g_objclient_SocketDisconnected() Handles g_objclient.SocketDisconnected
        g_bServerConnected = False
        UpdateLogFile("Server disconnected")
        If m_oUIContext IsNot Nothing Then m_oUIContext.Post(AddressOf EnableReconnect, Nothing)
    End Sub

    ''' <summary>The link is down: Main › Reconnect comes back (the login disables it while connected).</summary>
    Private Sub EnableReconnect(ByVal state As Object)
        If g_objMDIMain IsNot Nothing AndAlso Not g_objMDIMain.IsDisposed Then g_objMDIMain.mnuMain_ReconnectToRiskPertServer.Enabled = True
    End Sub

    Private Sub g_objclient_OnError(ByVal ex As Exception, ByVal AuxMsg As String) Handles g_objclient.OnError
        ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
    End Sub

    ''' <summary>Each de-framed reply goes to ProcessData on the windows' thread, in the order it came.</summary>
    Private Sub g_objclient_ProcessDataPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort) Handles g_objclient.ProcessDataPacket
        If m_oUIContext Is Nothing Then
            ProcessData(Bytes2Process, CType(MsgCd, MessageCodes))
        Else
            m_oUIContext.Post(Sub(o) ProcessData(Bytes2Process, CType(MsgCd, MessageCodes)), Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Routes one server reply by its message code: login, logout, password and shutdown replies to
    ''' ProcessDataUserAuthentication, the Pointer replies to ProcessPointerRes, the masters to
    ''' ProcessMaster, the menu captions to ProcessMenuNamesResponse, error messages to
    ''' PerformErrorAction, every other (report) reply to ProcessDataHawkEye.
    ''' </summary>
    Public Sub ProcessData(ByVal Bytes2Process() As Byte, ByVal iMsgCode As MessageCodes)
        Try
            Select Case iMsgCode
                Case MessageCodes.MSGCODE_CLIENT_LOGIN_RESPONSE, MessageCodes.MSGCODE_CLIENT_LOGOUT_RESPONSE,
                     MessageCodes.MSGCODE_CLIENT_PASSWORDCHANGE_RESPONSE, MessageCodes.UserDetails,
                     MessageCodes.MSGCODE_SRVR_PERFORMSHUTDOWN, MessageCodes.EmailDetails
                    ProcessDataUserAuthentication(Bytes2Process, iMsgCode)
                Case MessageCodes.SP_LOGIN_RES, MessageCodes.SP_CHGPWD_RES
                    ProcessPointerRes(Bytes2Process, iMsgCode)
                Case MessageCodes.CLIENTMASTER, MessageCodes.CLIENTMASTERSPAN, MessageCodes.CLIENTMASTEREXPOSURE,
                     MessageCodes.CLIENTMTM, MessageCodes.CLIENTPOSITIONLIMIT, MessageCodes.CLIENTMTMCMLINK,
                     MessageCodes.NONSTOCKDATAREQ, MessageCodes.EXCHANGEMASTER, MessageCodes.HOLIDAYMASTER,
                     MessageCodes.TENDERMASTER, MessageCodes.ADDCLIENTPOSITIONLIMIT
                    ProcessMaster(Bytes2Process, iMsgCode)
                Case MessageCodes.MenuNames
                    ProcessMenuNamesResponse(Bytes2Process)
                Case MessageCodes.ErrorMsg
                    PerformErrorAction(CType(ClientServer.mdlCommon.Bytes2Struct(Bytes2Process, GetType(ErrorMessage)), ErrorMessage))
                Case MessageCodes.GeneralError
                    PerformErrorAction(CType(ClientServer.mdlCommon.Bytes2Struct(Bytes2Process, GetType(GeneralError)), GeneralError))
                Case Else
                    ProcessDataHawkEye(Bytes2Process, iMsgCode)
            End Select
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Login helpers"
    ''' <summary>
    ''' setGlobalVar has put the login, branch and segments of the reply in gblVar; the broadcast
    ''' side also reads the user it works for. The report windows' auto refresh is on when the login
    ''' allows it (g_AutoRefresh), every AUTOREFRESHVALUE seconds of the config.
    ''' </summary>
    Public Sub SetBCastGblVar(ByVal oLoginRes As ClientLoginResponse)
        gblVar.UserID = g_sLoginId
        g_bAutoRefreshEnabled = (g_AutoRefresh = 1)
        If g_oUserINFO IsNot Nothing Then g_iAutoRefreshIntvl = g_oUserINFO.AutoRefreshVal * 1000
    End Sub

    ''' <summary>The table of the logged-in user's clients, filled as the client master arrives.</summary>
    Public Sub CreateClientDT()
        m_ClientDt = New DataTable("ClientData")
        g_dtClientData = m_ClientDt
    End Sub
#End Region

#Region "Logs and messages"
    Private Const c_iLOGKEEPDAYS As Integer = 30
    Private ReadOnly m_oLogLock As New Object

    ''' <summary>Deletes the log files older than c_iLOGKEEPDAYS days. Runs on a pool thread at login.</summary>
    Public Sub CleanUpLogs(ByVal state As Object)
        Try
            If Not Directory.Exists(g_sLogdirectory) Then Return
            For Each sFile As String In Directory.GetFiles(g_sLogdirectory)
                If File.GetLastWriteTime(sFile) < Now.AddDays(-c_iLOGKEEPDAYS) Then File.Delete(sFile)
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Appends a time-stamped line to today's activity log in the log folder.</summary>
    Public Sub UpdateLogFile(ByVal sMsg As String)
        Try
            SyncLock m_oLogLock
                Directory.CreateDirectory(g_sLogdirectory)
                File.AppendAllText(Path.Combine(g_sLogdirectory, "Activity" & Now.ToString("yyyyMMdd") & ".txt"), Now.ToString("HH:mm:ss.fff") & " " & sMsg & Environment.NewLine)
            End SyncLock
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub ShowMsgWnd(ByVal sMsg As String)
        MsgBox(sMsg, MsgBoxStyle.Information)
    End Sub

    ''' <summary>Ends a Pointer login that waited on a password change: its login window closes.</summary>
    Public Sub OnLoginDone()
        If g_ofrmLogin IsNot Nothing AndAlso Not g_ofrmLogin.IsDisposed Then g_ofrmLogin.Close()
    End Sub
#End Region

End Module
End Namespace
