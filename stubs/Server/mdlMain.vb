' Stand-in for the server that 006_xHawkEyeClient logs into (the real one cannot be had).
' It listens on the port named in Server.cfg beside it (key PORT), or the first argument, through
' 016_ClientServer's own server side (clsListener1 and clsWorkerSockets: 016's framing, heartbeats
' sent), names the mail host of Server.cfg (key MAILHOST) in the e-mail details after a login, and
' answers each request from the files of the data folder beside it, or the folder given as second
' argument (data/README.txt describes them). Its console takes:
'   who                          the logins connected
'   shutdown <login> [message]   tells that login's client to shut down (MSGCODE_SRVR_PERFORMSHUTDOWN)
'   quit
Imports System.Threading
Imports ClientServer.mdlCommon

Public Module mdlMain
    Public g_oData As clsServerData
    Public g_oListener As clsListener1
    Public g_sMinClientVersion As String = "0.0"
    ''' <summary>The mail (SMTP) host sent in the e-mail details after a login (Server.cfg MAILHOST); none when empty.</summary>
    Public g_sMailHost As String = ""
    Private ReadOnly m_dictSessions As New Dictionary(Of Integer, clsSession)

    Sub Main(ByVal args As String())
        Dim oCfg As New ClassLibrary.clsPersistValues(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Server.cfg"))
        Dim iPort As Integer = CInt(If(args.Length > 0, args(0), oCfg.ReadValue("PORT")))
        If oCfg.VariableExists("MINCLIENTVERSION") Then g_sMinClientVersion = oCfg.ReadValue("MINCLIENTVERSION")
        If oCfg.VariableExists("MAILHOST") Then g_sMailHost = oCfg.ReadValue("MAILHOST")
        Dim sDataDir As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        If Not StartServer(iPort, sDataDir) Then Log("cannot listen on port " & iPort) : Exit Sub
        Do
            Dim sLine As String = Console.ReadLine()
            ' Without a console (input closed) the server simply keeps serving.
            If sLine Is Nothing Then Thread.Sleep(Timeout.Infinite)
            Dim asWords As String() = sLine.Trim.Split(New Char() {" "c}, 3, StringSplitOptions.RemoveEmptyEntries)
            If asWords.Length = 0 Then Continue Do
            Select Case asWords(0).ToLower
                Case "quit" : Exit Do
                Case "who"
                    For Each oSession As clsSession In Sessions()
                        Console.WriteLine("socket " & oSession.SocketID & "  " & If(oSession.LoginID = "", "(not logged in)", oSession.LoginID))
                    Next
                Case "shutdown"
                    If asWords.Length < 2 Then Console.WriteLine("usage: shutdown <login> [message]") : Continue Do
                    Dim st As New stMessageAll
                    st.Msg = If(asWords.Length > 2, asWords(2), "The server has shut this client down")
                    Dim iSent As Integer = 0
                    For Each oSession As clsSession In Sessions()
                        If String.Compare(oSession.LoginID, asWords(1), True) = 0 Then oSession.Send(st, MessageCodes.MSGCODE_SRVR_PERFORMSHUTDOWN) : iSent += 1
                    Next
                    Log("shutdown sent to " & iSent & " client(s) of " & asWords(1))
                Case Else
                    Console.WriteLine("commands: who | shutdown <login> [message] | quit")
            End Select
        Loop
        StopServer()
    End Sub

    ''' <summary>Loads the data folder and starts listening; False when the port cannot be had.</summary>
    Public Function StartServer(ByVal iPort As Integer, ByVal sDataDir As String) As Boolean
        g_oData = New clsServerData(sDataDir)
        g_oListener = New clsListener1(iPort, bXtremServer:=True, bAllowEXEUpdate:=False)
        g_oListener.SendHtBt = True
        AddHandler g_oListener.ProcessDataPacket, AddressOf OnDataPacket
        AddHandler g_oListener.onConnectionAccept, Sub(id) Log("client connected, socket " & id)
        AddHandler g_oListener.onSocketDisconnected, AddressOf OnDisconnected
        AddHandler g_oListener.OnError, Sub(ex, sAux) Log("error " & sAux & ": " & ex.Message)
        g_oListener.Start()
        If Not g_oListener.IsListening Then Return False
        Log("server stand-in listening on port " & iPort & ", data in " & sDataDir)
        Return True
    End Function

    Public Sub StopServer()
        g_oListener.StopListening()
        SyncLock m_dictSessions
            m_dictSessions.Clear()
        End SyncLock
    End Sub

    Private Function Sessions() As clsSession()
        SyncLock m_dictSessions
            Return New List(Of clsSession)(m_dictSessions.Values).ToArray
        End SyncLock
    End Function

    Private Sub OnDataPacket(ByVal iSocketID As Integer, ByVal abData() As Byte, ByVal iCode As UShort)
        Dim oSession As clsSession = Nothing
        SyncLock m_dictSessions
            If Not m_dictSessions.TryGetValue(iSocketID, oSession) Then
                oSession = New clsSession(iSocketID)
                m_dictSessions.Add(iSocketID, oSession)
            End If
        End SyncLock
        Try
            oSession.Process(CType(iCode, MessageCodes), abData)
        Catch ex As Exception
            Log("error on " & CType(iCode, MessageCodes).ToString & ": " & ex.ToString)
        End Try
    End Sub

    Private Sub OnDisconnected(ByVal iSocketID As Integer)
        Dim oSession As clsSession = Nothing
        SyncLock m_dictSessions
            If m_dictSessions.TryGetValue(iSocketID, oSession) Then m_dictSessions.Remove(iSocketID)
        End SyncLock
        Log("socket " & iSocketID & If(oSession IsNot Nothing AndAlso oSession.LoginID <> "", " (" & oSession.LoginID & ")", "") & " disconnected")
    End Sub

    Public Sub Log(ByVal sMsg As String)
        Console.WriteLine(Now.ToString("HH:mm:ss") & " " & sMsg)
    End Sub
End Module
