Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Wraps one outgoing TCP connection and reports what happens to it only through events.
''' BeginConnect leads to onConnectionComplete, which starts a receive loop: WaitForData and
''' OnDataReceived re-arm each other until zero bytes arrive or an error occurs. Received data is
''' either raised raw or passed to m_objProcRecdData, whose packet events come back into
''' ProcessBytesRecd. Heartbeat and idle timers exist only after the first heartbeat packet arrives.
''' Queued sends go through SendFromQueue, and at most one asynchronous send is in flight at a time.
''' </summary>
Public Class clsClient
#Region "   Events  "
    Public Event SocketConnected()
    Public Event ServerSocketNotAvailable()
    Public Event SocketDisconnected()
    Public Event SocketDataArrival(ByVal BytesRecd() As Byte)
    Public Event DataSent(ByVal BytesSent() As Byte)
    Public Event OnError(ByVal ex As Exception, ByVal AuxMsg As String)
    Public Event OnSendError(ByVal ex As Exception, ByVal Bytes() As Byte)
    ''' <summary>
    ''' Raised for decoded packets whose message code falls outside the range this class handles
    ''' itself.
    ''' </summary>
    Public Event ProcessDataPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort)
    Public Event RestartApp()
    Public Event ShowProgress(ByVal sFileName As String, ByVal iMax As Integer, ByVal iVal As Integer)
    Public Event OnHeartBeatRecd()
#End Region

#Region "   Private Members "
    Private m_socClient As Socket
    Private m_proxy As WebProxy
    ''' <summary>
    ''' Collects downloaded file pieces in ProcessNewVer and raises DownloadFailure, which triggers
    ''' a re-request of the file.
    ''' </summary>
    Private WithEvents m_objPkts As New ClientServer.clsFilePackets
    Private m_HtBtTimer As Timer
    Private m_IdleTimer As Timer
    Private m_bDisconnEventRaised As Boolean
    ''' <summary>
    ''' The log path is built once at construction, so one client object writes to a single daily
    ''' file (logs\ClientyyyyMMdd.txt under the startup folder) for its whole lifetime.
    ''' </summary>
    Private m_oLog As New ClassLibrary.clsWriteLog(Application.StartupPath & "\logs\Client" & Now.ToString("yyyyMMdd") & ".txt")
    Private m_bXtremServer As Boolean
    Private m_bXSAssigned As Boolean = False
    Private m_bSingleThread As Boolean = True
    Private m_bPerformDownload As Boolean
    Private m_sLocalIP As String
    Private m_oeOSBit As eOSBit = mdlCommon.GetOSVersion()
    Private m_bComprUsedByServer As Boolean = True
    Private m_bSendComprPktToServer As Boolean = True
    Private m_bNoDelay As Boolean = True
    Private m_bWriteLog As Boolean = False
    Private m_bWriteBytesLog As Boolean = False
    ''' <summary>
    ''' Base unit for both timers, replaced by the last byte of the first heartbeat received. The
    ''' heartbeat period is this value times 10000 ms and the idle timeout is this value times 30000
    ''' ms, so the default 2 gives 20 s and 60 s.
    ''' </summary>
    Private m_iHtBtInterval As Byte = 2
    Private WithEvents m_objProcRecdData As New ClientServer.clsProcessRecdData
    ''' <summary>
    ''' Holds the bytes ProcessRecdData hands back after each chunk. These are passed in again with
    ''' the next chunk, so a packet split across two receives can still be decoded. Connect clears
    ''' it.
    ''' </summary>
    Private m_cfdBytes As Byte() = {}
    ''' <summary>
    ''' True when no queued asynchronous send is in flight. It is only read or changed under the
    ''' m_bSendQueue lock, except for the reset in onConnectionComplete.
    ''' </summary>
    Private m_bCanSend As Boolean = True
    ''' <summary>
    ''' Packets waiting for the in-flight BeginSend to finish. Each is sent in FIFO order from
    ''' onSendComplete through DeQueueSendPkts.
    ''' </summary>
    Private m_bSendQueue As New Queue(Of ClientServer.clsSocketPacket)
    Private m_sHostAddress As String
#End Region

#Region "   Properties  "
    Public Property XtremServer() As Boolean
        Get
            Return m_bXtremServer
        End Get
        Set(ByVal Value As Boolean)
            ' Assigning through the property also records that the mode was set explicitly.
            ' OnHtBtPkt writes the field directly and bypasses this flag.
            m_bXSAssigned = Value
            m_bXtremServer = Value
        End Set
    End Property
    Public Property SingleThread() As Boolean
        Get
            Return m_bSingleThread
        End Get
        Set(ByVal value As Boolean)
            m_bSingleThread = value
        End Set
    End Property
    Public Property PerformDnld() As Boolean
        Get
            Return m_bPerformDownload
        End Get
        Set(ByVal value As Boolean)
            m_bPerformDownload = value
        End Set
    End Property
    Public ReadOnly Property LocalIP() As String
        Get
            ' Resolves the local host name through DNS and returns the first address in the list,
            ' or an empty string when DNS returns none.
            Dim hostName As String = Dns.GetHostName()
            Dim host As IPHostEntry = Dns.GetHostEntry(hostName)
            If host.AddressList.Length > 0 Then
                Return host.AddressList(0).ToString
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property IsConnected() As Boolean
        Get
            Return mdlCommon.Connected(m_socClient)
        End Get
    End Property
    Public Property CompressionUsedByServer() As Boolean
        Get
            Return m_bComprUsedByServer
        End Get
        Set(ByVal value As Boolean)
            m_bComprUsedByServer = value
        End Set
    End Property
    Public Property SendCompressedPacketToServer() As Boolean
        Get
            Return m_bSendComprPktToServer
        End Get
        Set(ByVal value As Boolean)
            m_bSendComprPktToServer = value
        End Set
    End Property
    Public Property NoDelay() As Boolean
        Get
            Return m_bNoDelay
        End Get
        Set(ByVal value As Boolean)
            m_bNoDelay = value
        End Set
    End Property
    Public Property WriteLog() As Boolean
        Get
            Return m_bWriteLog
        End Get
        Set(ByVal value As Boolean)
            m_bWriteLog = value
        End Set
    End Property
    Public Property WriteBytesLog() As Boolean
        Get
            Return m_bWriteBytesLog
        End Get
        Set(ByVal value As Boolean)
            m_bWriteBytesLog = value
        End Set
    End Property
#End Region

#Region "   Public Methods  "
    Public Event evtWriteLog(ByVal sLog As String)
    ''' <summary>
    ''' Returns True as soon as the connection attempt has started, not when it succeeds. The caller
    ''' learns the outcome from SocketConnected, ServerSocketNotAvailable or OnError. A failure
    ''' inside the Try falls through with the Boolean default, False.
    ''' </summary>
    Public Function Connect(ByVal sHostAddress As String, ByVal iHostPort As Integer _
                            , Optional ByVal bXtremServer As Boolean = True _
                            , Optional ByVal bPerformDnld As Boolean = False _
                            , Optional ByVal bCompressionUsedByServer As Boolean = True _
                            , Optional ByVal bSendCompressedPacketToServer As Boolean = True) As Boolean
        m_cfdBytes = {}
        ' IPAddress.Parse accepts only a literal address, not a host name. It sits outside the
        ' Try, so a malformed address throws straight to the caller rather than raising OnError.
        Dim ep As IPEndPoint = New IPEndPoint(Net.IPAddress.Parse(sHostAddress), iHostPort)
        ' Each call creates a new IPv4 socket. Any previous socket is simply replaced in the
        ' field.
        m_socClient = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        Try
            m_socClient.BeginConnect(ep, New AsyncCallback(AddressOf onConnectionComplete), Nothing)
            Me.XtremServer = bXtremServer
            Me.PerformDnld = bPerformDnld
            Me.CompressionUsedByServer = bCompressionUsedByServer
            Me.SendCompressedPacketToServer = bSendCompressedPacketToServer
            m_socClient.ReceiveBufferSize = 8192
            m_sHostAddress = sHostAddress
            Return True
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: Connect")
        End Try
    End Function
    ''' <summary>
    ''' Completion callback for BeginConnect; it runs on a thread-pool thread. It starts receiving
    ''' before it signals anything, so no server reply can arrive unread. It also resets the send
    ''' queue state, so packets queued on an earlier connection are dropped.
    ''' </summary>
    Public Sub onConnectionComplete(ByVal ar As IAsyncResult)
        Try
            m_socClient.EndConnect(ar)
            Me.WaitForData(m_socClient)
            m_bCanSend = True
            m_bSendQueue.Clear()
            ' In download mode, SocketConnected is held back. The version-check request goes out
            ' first, and the event is raised later when ProcessBytesRecd returns
            ' eEvent.SocketConnected.
            If m_bXtremServer AndAlso m_bPerformDownload Then SendChkVerReqNew(Me) Else RaiseEvent SocketConnected()
            m_socClient.NoDelay = m_bNoDelay
            ' Re-arms RaiseDisconnectEvent so that this new connection can report its own
            ' disconnect once.
            m_bDisconnEventRaised = False
        Catch ex As ObjectDisposedException
            RaiseEvent OnError(ex, "Method: OnConnectionComplete(ode)")
        Catch exSE As SocketException
            ' This single error code clears the socket and is reported as ServerSocketNotAvailable
            ' rather than as a general error.
            If exSE.ErrorCode = 10061 Then
                m_socClient = Nothing
                RaiseEvent ServerSocketNotAvailable()
            Else
                RaiseEvent OnError(exSE, "Method: OnConnectionComplete(se)")
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: OnConnectionComplete(ex)")
        End Try
    End Sub
    Public Sub Disconnect(Optional ByVal sReason As String = "Unknown Reason")
        Try
            Dim sLog As String = Now.ToString("HH:mm:ss.ffff") & ", Disconnect, Reason:" & sReason
            m_oLog.Add(sLog)
            RaiseEvent evtWriteLog(sLog)
            ' Shutdown is attempted only on a connected socket. Close runs either way, so a
            ' half-open socket is still released.
            If m_socClient.Connected Then m_socClient.Shutdown(SocketShutdown.Both)
            m_socClient.Close()
            ' Both timers are created together in SetTimers, so a non-null heartbeat timer means
            ' the idle timer exists too. Before the first heartbeat both are Nothing and nothing
            ' is disposed.
            If m_HtBtTimer IsNot Nothing Then
                m_HtBtTimer.Dispose()
                m_HtBtTimer = Nothing
                m_IdleTimer.Dispose()
                m_IdleTimer = Nothing
            End If
            RaiseDisconnectEvent()
        Catch ex As SocketException
            RaiseEvent OnError(ex, "Method: Disconnect(se)")
        Catch ex As ObjectDisposedException
            RaiseDisconnectEvent()
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: Disconnect(ex)")
        End Try
    End Sub
    ''' <summary>
    ''' Raises SocketDisconnected at most once per connection. Disconnect, the receive and send
    ''' error paths, and the disposed-socket paths can all reach this, and the flag makes the later
    ''' calls do nothing.
    ''' </summary>
    Private Sub RaiseDisconnectEvent()
        Try
            If Not m_bDisconnEventRaised Then
                m_bDisconnEventRaised = True
                RaiseEvent SocketDisconnected()
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: RaiseDisconnectEvent")
        End Try
    End Sub
#Region "   Methods to receive data "
    ''' <summary>
    ''' Posts one asynchronous receive into a fresh clsSocketPacket buffer. OnDataReceived calls
    ''' this again after each chunk, so exactly one receive is pending while the connection is open.
    ''' </summary>
    Public Sub WaitForData(ByVal soc As Socket)
        Try
            Dim theSocPkt As New clsSocketPacket
            theSocPkt.thisSocket = soc
            soc.BeginReceive(theSocPkt.dataBuffer, 0, theSocPkt.dataBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf OnDataReceived), theSocPkt)
        Catch ex As ObjectDisposedException
            If Err.Number <> 5 Then RaiseEvent OnError(ex, "Method: WaitForData(ode)")
        Catch exSE As SocketException
            If exSE.ErrorCode <> 10058 Then RaiseEvent OnError(exSE, "Method: WaitForData(se)")
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: WaitForData(ex)")
        End Try
    End Sub
    ''' <summary>
    ''' Receive completion callback. It copies out the bytes actually read, restarts the idle
    ''' countdown, strips a leading heartbeat, routes the rest and then posts the next receive. A
    ''' result of zero bytes means the peer closed the stream, so the method disconnects instead of
    ''' re-arming.
    ''' </summary>
    Public Sub OnDataReceived(ByVal ar As IAsyncResult)
        Try
            Dim theSocPkt As clsSocketPacket = ar.AsyncState
            Dim iBytesReceived As Integer = theSocPkt.thisSocket.EndReceive(ar)
            If iBytesReceived > 0 Then
                ' The buffer is trimmed to the exact count, e.g. 300 bytes read into an 8192-byte
                ' buffer become a 300-element array indexed 0 to 299.
                Dim bytesRecd(iBytesReceived - 1) As Byte
                Array.Copy(theSocPkt.dataBuffer, 0, bytesRecd, 0, iBytesReceived)
                theSocPkt.dataBuffer = Nothing

                Dim sLog$
                If m_IdleTimer IsNot Nothing Then
                    ' Stopping the timer and restarting it gives a full idle period again, counted
                    ' from this receive. Any incoming data therefore keeps the connection alive.
                    m_IdleTimer.Change(-1, -1)
                    m_IdleTimer.Change(m_iHtBtInterval * 30000, m_iHtBtInterval * 30000)
                    sLog = Now.ToString("HH:mm:ss.ffff") & " - m_IdleTimer:Enabled"
                    If m_bWriteLog Then m_oLog.Add(sLog)
                    RaiseEvent evtWriteLog(sLog)
                Else
                    sLog = Now.ToString("HH:mm:ss.ffff") & " - m_IdleTimer is nothing"
                    If m_bWriteLog Then m_oLog.Add(sLog)
                    RaiseEvent evtWriteLog(sLog)
                End If
                If m_bWriteLog Then m_oLog.Add(Now.ToString("HH:mm:ss.ffff") & " - BytesRecd=" & iBytesReceived)
                RaiseEvent evtWriteLog(sLog)

                ' A heartbeat at the front of the chunk is the first six bytes. It is handled
                ' here, and only the remainder goes on. A heartbeat found this way does not raise
                ' OnHeartBeatRecd; only the one reported by m_objProcRecdData does.
                If IsHtBtPkt(bytesRecd) Then
                    Dim oByteArr(5) As Byte
                    Array.Copy(bytesRecd, 0, oByteArr, 0, oByteArr.Length)
                    bytesRecd = ChopOff(bytesRecd, oByteArr.Length)

                    Me.OnHtBtPkt(oByteArr)
                End If

                If bytesRecd.Length > 0 Then
                    Dim bXtremServer = m_bXtremServer
                    Dim bComprUsedByServer = m_bComprUsedByServer
                    ' Only in XtremServer mode with server compression are the bytes handed to the
                    ' packet decoder, together with any leftover from earlier chunks. In every
                    ' other case the caller gets the raw bytes through SocketDataArrival.
                    If m_bXtremServer AndAlso m_bComprUsedByServer Then
                        sLog = Now.ToString("HH:mm:ss.ffff") & " - Raising ProcessRecdData" _
                            & " as m_bXtremServer=" & IIf(bXtremServer, "True", "False").ToString _
                            & " and m_bComprUsedByClient=" & IIf(bComprUsedByServer, "True", "False").ToString _
                            & ". BytesRecd=" & iBytesReceived.ToString
                        If m_bWriteLog Then m_oLog.Add(sLog)
                        RaiseEvent evtWriteLog(sLog)
                        m_cfdBytes = m_objProcRecdData.ProcessRecdData(mdlCommon.AddUp(m_cfdBytes, bytesRecd), m_oeOSBit, m_bSingleThread)
                    Else
                        sLog = Now.ToString("HH:mm:ss.ffff") & " - Raising SocketDataarrived" _
                            & " as m_bXtremServer=" & IIf(bXtremServer, "True", "False").ToString _
                            & " and m_bComprUsedByClient=" & IIf(bComprUsedByServer, "True", "False").ToString _
                            & ". BytesRecd=" & iBytesReceived.ToString
                        If m_bWriteLog Then m_oLog.Add(sLog)
                        RaiseEvent evtWriteLog(sLog)
                        RaiseEvent SocketDataArrival(bytesRecd)
                    End If
                End If
                ' The receive is re-armed even when the chunk held nothing but a heartbeat.
                WaitForData(m_socClient)
            Else
                Disconnect("Zero BytesRecd in OnDataReceived method")
            End If
        Catch ex As ObjectDisposedException
            ' A disposed socket here usually means Disconnect closed it while the receive was
            ' pending.
            If Not IsNothing(ar.AsyncState) Then RaiseDisconnectEvent()
        Catch exSE As SocketException
            ' These error codes are treated as a lost connection and reported only through
            ' SocketDisconnected. Any other socket error goes to OnError and ends the receive
            ' loop, because WaitForData is not called again.
            If exSE.ErrorCode = 10054 OrElse exSE.ErrorCode = 10053 OrElse exSE.ErrorCode = 10022 _
                OrElse exSE.ErrorCode = 10060 Then
                RaiseDisconnectEvent()
            Else
                RaiseEvent OnError(exSE, "Method: OnDataReceived(se)")
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: OnDataReceived(ex)")
        End Try
    End Sub
#End Region
#Region "   Methods to Send Data    "
    ''' <summary>
    ''' Sends synchronously on the calling thread. In XtremServer mode with
    ''' SendCompressedPacketToServer set, the data is compressed first. It returns False if
    ''' compression yields Nothing. A disconnect-type error also returns False, after raising the
    ''' disconnect event.
    ''' </summary>
    Public Function Send(ByVal BytesToSend() As Byte) As Boolean
        Try
            Dim sLog$ = Now.ToString("HH:mm:ss.ffff") & ", Send:" _
                            & " as m_bXtremServer=" & IIf(m_bXtremServer, "True", "False").ToString _
                            & " and m_bComprUsedByClient=" & IIf(m_bSendComprPktToServer, "True", "False").ToString _
                            & ". BytesSent=" & BytesToSend.Length.ToString
            If m_bWriteLog Then m_oLog.Add(sLog)
            RaiseEvent evtWriteLog(sLog)
            If m_bXtremServer AndAlso m_bSendComprPktToServer Then BytesToSend = mdlCommon.CompressData(BytesToSend, m_oeOSBit)
            If BytesToSend Is Nothing Then Return False
            m_socClient.Send(BytesToSend, BytesToSend.Length, SocketFlags.None)
            Return True
        Catch ex As ObjectDisposedException
            RaiseDisconnectEvent()
        Catch exSE As SocketException
            If exSE.ErrorCode = 10054 OrElse exSE.ErrorCode = 10053 OrElse exSE.ErrorCode = 10022 _
                OrElse exSE.ErrorCode = 10060 Then
                RaiseDisconnectEvent()
            Else
                RaiseEvent OnError(exSE, "Method: Send(se)")
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: Send(ex)")
        End Try
    End Function
    ''' <summary>
    ''' Like Send but never compresses. The heartbeat goes through this, so it always reaches the
    ''' wire exactly as built.
    ''' </summary>
    Public Function SendAsIs(ByVal BytesToSend() As Byte) As Boolean
        Try
            Dim sLog$ = Now.ToString("HH:mm:ss.ffff") & ", SendAsIs:" _
                            & " as m_bXtremServer=" & IIf(m_bXtremServer, "True", "False").ToString _
                            & " and m_bComprUsedByClient=" & IIf(m_bSendComprPktToServer, "True", "False").ToString _
                            & ". BytesSent=" & BytesToSend.Length.ToString
            If m_bWriteLog Then m_oLog.Add(sLog)
            RaiseEvent evtWriteLog(sLog)
            If BytesToSend Is Nothing Then Return False
            m_socClient.Send(BytesToSend, BytesToSend.Length, SocketFlags.None)
            Return True
        Catch ex As ObjectDisposedException
            RaiseDisconnectEvent()
        Catch exSE As SocketException
            If exSE.ErrorCode = 10054 OrElse exSE.ErrorCode = 10053 OrElse exSE.ErrorCode = 10022 _
                OrElse exSE.ErrorCode = 10060 Then
                RaiseDisconnectEvent()
            Else
                RaiseEvent OnError(exSE, "Method: Send(se)")
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: Send(ex)")
        End Try
    End Function
    ''' <summary>
    ''' Queues a packet for asynchronous sending and applies the same compression rule as Send. The
    ''' first caller to find m_bCanSend True starts the dequeue chain; later callers only enqueue.
    ''' For example, three rapid calls send the first at once, and the other two follow one by one
    ''' as each send completes. True means queued, not yet delivered.
    ''' </summary>
    Public Function SendFromQueue(ByVal BytesToSend() As Byte) As Boolean
        Try
            Dim sLog$ = Now.ToString("HH:mm:ss.ffff") & ", Send, " _
                            & " as m_bXtremServer=" & IIf(m_bXtremServer, "True", "False").ToString _
                            & " and m_bComprUsedByClient=" & IIf(m_bSendComprPktToServer, "True", "False").ToString _
                            & ". BytesToSend=" & BytesToSend.Length.ToString
            If m_bWriteLog Then m_oLog.Add(sLog)
            RaiseEvent evtWriteLog(sLog)
            If m_bXtremServer AndAlso m_bSendComprPktToServer Then BytesToSend = mdlCommon.CompressData(BytesToSend, m_oeOSBit)
            If BytesToSend Is Nothing Then Return False
            Dim theSocPkt = New clsSocketPacket()
            theSocPkt.thisSocket = m_socClient
            theSocPkt.dataBuffer = BytesToSend
            ' The flag is read and taken under the queue's lock, so a send completing on another
            ' thread cannot free it between this packet's enqueue and the check.
            Dim bSendNow As Boolean
            SyncLock m_bSendQueue
                m_bSendQueue.Enqueue(theSocPkt)
                bSendNow = m_bCanSend
                m_bCanSend = False
            End SyncLock
            If bSendNow Then DeQueueSendPkts()
            Return True
        Catch ex As ObjectDisposedException
            RaiseDisconnectEvent()
        Catch exSE As SocketException
            If exSE.ErrorCode = 10054 OrElse exSE.ErrorCode = 10053 OrElse exSE.ErrorCode = 10022 _
                OrElse exSE.ErrorCode = 10060 Then
                RaiseDisconnectEvent()
            Else
                RaiseEvent OnError(exSE, "Method: SendFromQueue(se)")
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: SendFromQueue(ex)")
        End Try
    End Function

    ''' <summary>
    ''' Takes the next packet and starts its BeginSend. When the queue is empty it sets m_bCanSend
    ''' back to True instead, so the next SendFromQueue call restarts the chain.
    ''' </summary>
    Private Sub DeQueueSendPkts()
        Dim BytesToSend As Byte() = {}
        Try
            Dim theSocPkt As clsSocketPacket = Nothing
            SyncLock m_bSendQueue
                If m_bSendQueue.Count > 0 Then theSocPkt = m_bSendQueue.Dequeue() Else m_bCanSend = True
            End SyncLock
            If theSocPkt IsNot Nothing Then
                BytesToSend = theSocPkt.dataBuffer
                m_socClient.BeginSend(BytesToSend, 0, BytesToSend.Length, SocketFlags.None, New AsyncCallback(AddressOf onSendComplete), theSocPkt)
            End If
        Catch ex As ObjectDisposedException
            RaiseDisconnectEvent()
        Catch exSE As SocketException
            If exSE.ErrorCode = 10054 OrElse exSE.ErrorCode = 10053 OrElse exSE.ErrorCode = 10022 _
                OrElse exSE.ErrorCode = 10060 Then
                RaiseDisconnectEvent()
            Else
                ' A failed send hands the caller back the uncompressed form of the bytes where
                ' compression was applied, so the caller sees what it originally passed in. If the
                ' failure came before a packet was taken, the array is the empty initial one.
                If m_bXtremServer AndAlso m_bSendComprPktToServer Then
                    RaiseEvent OnSendError(exSE, mdlCommon.UncompressData(BytesToSend, m_oeOSBit))
                Else
                    RaiseEvent OnSendError(exSE, BytesToSend)
                End If
            End If
        Catch ex As Exception
            If m_bXtremServer AndAlso m_bSendComprPktToServer Then
                RaiseEvent OnSendError(ex, mdlCommon.UncompressData(BytesToSend, m_oeOSBit))
            Else
                RaiseEvent OnSendError(ex, BytesToSend)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Completion of a queued send. It pushes the heartbeat back a full period, because a completed
    ''' queued send already shows the link is alive. It then reports the data and continues with the
    ''' next queued packet. Synchronous Send and SendAsIs do not reset the heartbeat timer.
    ''' </summary>
    Private Sub onSendComplete(ByVal ar As IAsyncResult)
        Try
            Dim theSocPkt As clsSocketPacket = ar.AsyncState
            Dim thisSocket As Socket = theSocPkt.thisSocket
            Dim iBytesSent As Integer = thisSocket.EndSend(ar)
            If m_HtBtTimer IsNot Nothing Then
                m_HtBtTimer.Change(-1, -1)
                m_HtBtTimer.Change(m_iHtBtInterval * 10000, m_iHtBtInterval * 10000)
                Dim sLog$ = Now.ToString("HH:mm:ss.ffff") & ", HtBtTimerTick re-enabled on SendComplete"
                If m_bWriteLog Then m_oLog.Add(sLog)
                RaiseEvent evtWriteLog(sLog)
            End If
            If m_bXtremServer AndAlso m_bSendComprPktToServer Then
                ' DataSent carries the uncompressed data when compression was applied, mirroring
                ' what the caller passed to SendFromQueue.
                RaiseEvent DataSent(mdlCommon.UncompressData(theSocPkt.dataBuffer, m_oeOSBit))
            Else
                RaiseEvent DataSent(theSocPkt.dataBuffer)
            End If
            DeQueueSendPkts()
        Catch ex As ObjectDisposedException
            RaiseDisconnectEvent()
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: OnSendComplete")
        End Try
    End Sub
#End Region
#End Region

#Region "   Private Methods "
    ''' <summary>
    ''' Stops the timer during the send so that a slow send cannot overlap a second tick. It
    ''' restarts the timer whether or not the send succeeded. The six-byte packet ends with the
    ''' current interval, the same byte OnHtBtPkt reads on the receiving side.
    ''' </summary>
    Private Sub HtBtTimerTick(ByVal state As Object)
        Try
            Dim sLog$ = Now.ToString("HH:mm:ss.ffff") & ", HtBtTimerTick paused"
            If m_bWriteLog Then m_oLog.Add(sLog)
            RaiseEvent evtWriteLog(sLog)
            m_HtBtTimer.Change(-1, -1)
            If Me.SendAsIs(New Byte() {&HFF, 72, 116, 66, 116, m_iHtBtInterval}) Then
                sLog = Now.ToString("HH:mm:ss.ffff") & ", HtBtTimerTick re-enabled on TimerElapsed & send success"
                If m_bWriteLog Then m_oLog.Add(sLog)
                RaiseEvent evtWriteLog(sLog)
                m_HtBtTimer.Change(m_iHtBtInterval * 10000, m_iHtBtInterval * 10000)
            Else
                sLog = Now.ToString("HH:mm:ss.ffff") & ", HtBtTimerTick re-enabled on TimerElapsed & send failure"
                If m_bWriteLog Then m_oLog.Add(sLog)
                RaiseEvent evtWriteLog(sLog)
                m_HtBtTimer.Change(m_iHtBtInterval * 10000, m_iHtBtInterval * 10000)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: HtBtTimerTick")
        End Try
    End Sub
    ''' <summary>
    ''' Fires when no data has arrived for interval times 30 s, e.g. 60 s at the default of 2, and
    ''' closes the connection.
    ''' </summary>
    Private Sub IdleTimerTick(ByVal state As Object)
        Try
            m_IdleTimer.Dispose()
            Disconnect("Closed becoz Socket was idle for the defined period of time")
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: IdleTimerTick")
        End Try
    End Sub
    ''' <summary>
    ''' Starts both timers with their first due time equal to their period: heartbeat at interval
    ''' times 10 s and idle at interval times 30 s. Called only from OnHtBtPkt, when no heartbeat
    ''' timer exists yet.
    ''' </summary>
    Private Sub SetTimers()
        Try
            m_HtBtTimer = New Timer(AddressOf HtBtTimerTick, Nothing, m_iHtBtInterval * 10000, m_iHtBtInterval * 10000)
            Dim sLog$ = Now.ToString("HH:mm:ss.ffff") & ", Started HtBtTimerTick"
            If m_bWriteLog Then m_oLog.Add(sLog)
            RaiseEvent evtWriteLog(sLog)
            m_IdleTimer = New Timer(AddressOf IdleTimerTick, Nothing, m_iHtBtInterval * 30000, m_iHtBtInterval * 30000)
            sLog = Now.ToString("HH:mm:ss.ffff") & ", Started IdleTimerTick"
            If m_bWriteLog Then m_oLog.Add(sLog)
            RaiseEvent evtWriteLog(sLog)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: SetTimers")
        End Try
    End Sub
#Region "   Private events  "
    Private Sub m_objProcRecdData_ProcessDataPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort) Handles m_objProcRecdData.ProcessDataPacket
        Try
            Select Case MsgCd
                ' Codes in this enum range are download and version traffic handled inside the
                ' client. The resulting eEvent is mapped to the public SocketConnected or
                ' RestartApp event, and any other result raises nothing.
                Case MessageCodesCS.UpdateNo To MessageCodesCS.NextReq
                    Dim Evt As eEvent = ProcessBytesRecd(Me, Bytes2Process, MsgCd)
                    If Evt = eEvent.SocketConnected Then
                        RaiseEvent SocketConnected()
                    ElseIf Evt = eEvent.RestartApp Then
                        RaiseEvent RestartApp()
                    End If
                Case Else
                    RaiseEvent ProcessDataPacket(Bytes2Process, MsgCd)
            End Select
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: ProcessDataPacket")
        End Try
    End Sub
    ''' <summary>
    ''' Heartbeats found by the packet decoder go through the same handling as those seen at the
    ''' front of a raw chunk, and also raise OnHeartBeatRecd.
    ''' </summary>
    Private Sub m_objProcRecdData_RecdHtBtPkt(ByVal dataBuffer() As Byte) Handles m_objProcRecdData.RecdHtBtPkt
        Call Me.OnHtBtPkt(dataBuffer)
        RaiseEvent OnHeartBeatRecd()
    End Sub
#End Region
#Region "   Process bytes received  "
#Region "       XS specific "
    ''' <summary>
    ''' Dispatches a decoded packet by message code. The Packets case, unlisted codes and exceptions
    ''' all return the default eEvent value, which matches neither SocketConnected nor RestartApp in
    ''' the caller's test.
    ''' </summary>
    Public Function ProcessBytesRecd(ByVal objClient As clsClient, ByVal Bytes2Process() As Byte, ByVal MsgCd As MessageCodesCS) As eEvent
        Try
            Select Case MsgCd
                Case MessageCodesCS.UpdateNo : Return ProcessUpdateNo(Bytes2Process)
                Case MessageCodesCS.NewVerAlert : Return ProcessNewVerAlert(Me, Bytes2Process)
                Case MessageCodesCS.DownloadingNewVer : Return ProcessNewVer(m_socClient, Bytes2Process)
                Case MessageCodesCS.Packets : ProcessFiles(objClient, Bytes2Process) : Exit Select
                Case MessageCodesCS.NextReq : Return ProcessNextFileReq(objClient)
                Case MessageCodesCS.DwnldOver : Return ProcessDwnldOver(Bytes2Process)
            End Select
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: ProcessBytesRecd")
        End Try
    End Function
    ''' <summary>
    ''' The socket parameter shadows the field of the same name. The file is written using the
    ''' socket passed in.
    ''' </summary>
    Public Function ProcessNewVer(ByVal m_socClient As Socket, ByVal BytesRecd() As Byte) As eEvent
        Try
            Dim pkt As FileData = New FileData
            pkt = mdlCommon.Bytes2Struct(BytesRecd, pkt.GetType)
            Call m_objPkts.Add(pkt)
            ' The progress maximum is the number of pieces, found by integer division plus one.
            ' For example, a FileSize of 10000 with a BytesToRead of 4096 gives 2 + 1 = 3. A
            ' BytesToRead of zero throws, and the error ends up in OnError.
            RaiseEvent ShowProgress(pkt.FileName, (pkt.FileSize \ pkt.BytesToRead) + 1, pkt.SeqNo)
            If pkt.DownloadComplete Then m_objPkts.WriteFile(m_socClient, pkt) Else
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: ProcessNewVer")
        End Try
    End Function

#End Region
#Region "       Non-XS specific "
    ''' <summary>
    ''' When the packet collector reports a failed download, the same file is requested again by
    ''' name.
    ''' </summary>
    Private Sub m_objPkts_DownloadFailure1(ByVal socClient As System.Net.Sockets.Socket, ByVal sFile As String) Handles m_objPkts.DownloadFailure
        Try
            Dim ReqFl As ReqdFile = New ReqdFile
            ReqFl.FileName = sFile
            ReqFile(Me, ReqFl)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: m_objPkts_DownloadFailure1")
        End Try
    End Sub
#End Region
#End Region
    ''' <summary>
    ''' The first heartbeat adopts the server's interval from its last byte and starts the timers;
    ''' later heartbeats leave both alone. A client not yet in XtremServer mode answers at once with
    ''' its own heartbeat. It then switches to XtremServer mode, which changes how later received
    ''' data is routed and whether Send compresses.
    ''' </summary>
    Private Sub OnHtBtPkt(ByVal dataBuffer As Byte())
        Try
            If m_HtBtTimer Is Nothing Then
                m_iHtBtInterval = dataBuffer(dataBuffer.Length - 1)
                Me.SetTimers()
            End If
            If Not m_bXtremServer Then Me.HtBtTimerTick(Nothing)
            m_bXtremServer = True
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: OnHtBtPkt")
        End Try
    End Sub
#End Region
End Class
