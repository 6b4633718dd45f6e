' Wraps a UDP socket that connects to one address and port, joins that address's multicast group
' on the loopback interface, then receives datagrams continuously and hands them out through
' events. Receiving is a chain: the connect callback starts the first receive, and each completed
' receive starts the next one until an exception ends it. Outgoing data is compressed when the
' flag is set and then put on a send queue. The queue raises SendBytes to start each asynchronous
' send, and each completed send asks the queue for its backlog. All work runs on the shared
' m_socServer and RemoteEndPoint, which Connect sets up, so Connect must be called before any
' other member.
Option Strict On
Option Explicit On

Imports System.Net
Imports System.Net.Sockets
 
Public Class clsUDPServer

    ''' <summary>
    ''' Defaults to True, so Send compresses outgoing data until a caller turns this off.
    ''' </summary>
    Dim m_bSendComprPktToClient As Boolean = True
    Dim WithEvents m_objSendQueue As New clsSendQueue(-1)
    Dim RemoteEndPoint As IPEndPoint

    'Declare a Socket
    Dim m_socServer As Socket

    ''' <summary>
    ''' Read once in the constructor and passed to CompressData on every compressed send.
    ''' </summary>
    Dim m_oeOSBit As eOSBit

    Event SocketConnected()
    Event SocketDisconnected()
    Event SocketDataArrival(ByVal BytesRecd() As Byte)
    Event DataSent(ByVal BytesSent() As Byte)
    Event OnError(ByVal ex As System.Exception)


    Public Property SendCompressedPacketToClient() As Boolean
        Get
            Return m_bSendComprPktToClient
        End Get

        Set(ByVal Value As Boolean)
            m_bSendComprPktToClient = Value
        End Set
    End Property

    Public Sub New()
        m_oeOSBit = GetOSVersion()
    End Sub

    Public Function Connect(ByVal sHostAddress As String, ByVal iHostPort As Int32) As Boolean
        Try
            'UDP Server
            m_socServer = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)

            'Prepare the end point
            Dim ipAdd As IPAddress = IPAddress.Parse(sHostAddress)
            ' WaitForData reuses this endpoint as the source endpoint for every receive.
            RemoteEndPoint = New IPEndPoint(ipAdd, iHostPort)

            'Connect to the server
            m_socServer.BeginConnect(RemoteEndPoint, New AsyncCallback(AddressOf onConnectionComplete), m_socServer)

            'join the Multicast group from local host to the local host

            m_socServer.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveBuffer, 65536)

            m_socServer.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.AddMembership, _
            New MulticastOption(ipAdd, IPAddress.Parse("127.0.0.1")))

            ''Set the Time-To-Live for the server to 2. We do not want the packet to
            ''wander further away from the network. Note that this is only a HINT
            ''to the router and the router is at liberty to ignore this.
            m_socServer.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.MulticastTimeToLive, 2)
            ' True only means the setup calls did not throw; the connect itself is still pending
            ' and reports through onConnectionComplete.
            Return True
        Catch ex As Exception
            ' On failure the socket is closed here, so later calls on the socket fail and report
            ' through OnError.
            If m_socServer IsNot Nothing Then m_socServer.Close()
            RaiseEvent OnError(ex)
            Return False
        End Try

    End Function

    Public Sub onConnectionComplete(ByVal ar As IAsyncResult)
        Try
            ' SocketConnected is raised only after EndConnect succeeds, and only then does the
            ' receive chain start.
            m_socServer.EndConnect(ar)
            'Raise an event informing that a connection is established
            'Pass the connection to the caller
            RaiseEvent SocketConnected()
            WaitForData(m_socServer)
        Catch ObjDisposedException As ObjectDisposedException
            RaiseEvent SocketDisconnected()
        Catch SockException As SocketException
            ' Error code 10061 is reported as a disconnect rather than as an error.
            If SockException.ErrorCode = 10061 Then
                RaiseEvent SocketDisconnected()
            Else
                RaiseEvent OnError(SockException)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

    Public Sub Disconnect()
        Try
            ' If the socket was never created, the exception goes to OnError and
            ' SocketDisconnected is not raised.
            If m_socServer.Connected Then m_socServer.Shutdown(SocketShutdown.Both)
            ' The socket is closed even when it was not connected. A pending receive then ends
            ' with ObjectDisposedException, which reports a second SocketDisconnected.
            m_socServer.Close()
            RaiseEvent SocketDisconnected()
        Catch SockException As SocketException
            RaiseEvent OnError(SockException)
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

    Public Sub WaitForData(ByVal soc As Socket)
        Try
            ' Each receive gets its own packet object, so its buffer and endpoint travel through
            ' the async state to OnDataReceived.
            Dim theSocPkt As New clsUDPSocketPacket
            theSocPkt.thisSocket = soc
            theSocPkt.RemoteEndPoint = RemoteEndPoint
            'Start listening to the data asynchronously
            soc.BeginReceiveFrom(theSocPkt.dataBuffer, _
            0, _
            theSocPkt.dataBuffer.Length, _
            SocketFlags.None, _
            theSocPkt.RemoteEndPoint, _
            New AsyncCallback(AddressOf OnDataReceived), theSocPkt)
        Catch SockException As SocketException
            RaiseEvent OnError(SockException)
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

    Public Sub OnDataReceived(ByVal ar As IAsyncResult)
        Try
            Dim theSocPkt As clsUDPSocketPacket = CType(ar.AsyncState, clsUDPSocketPacket)
            ' EndReceiveFrom returns the datagram length and writes the sender into the packet's
            ' endpoint.
            Dim iRx As Integer = theSocPkt.thisSocket.EndReceiveFrom(ar, theSocPkt.RemoteEndPoint)

            ' The array is sized to exactly iRx bytes. For example, a 12-byte datagram gives
            ' indices 0 to 11, and iRx = 0 gives an empty array.
            Dim BytesRecd(iRx - 1) As Byte
            Array.Copy(theSocPkt.dataBuffer, BytesRecd, iRx)
            RaiseEvent SocketDataArrival(BytesRecd)
            ' Starting the next receive here keeps the chain going, and it always uses m_socServer
            ' rather than the packet's socket.
            WaitForData(m_socServer)
        Catch ObjDisposedException As ObjectDisposedException
            RaiseEvent SocketDisconnected()
        Catch SockException As SocketException
            ' Error code 10054 ends the chain as a disconnect, while other socket errors are
            ' reported through OnError.
            If SockException.ErrorCode = 10054 Then
                RaiseEvent SocketDisconnected()
            Else
                RaiseEvent OnError(SockException)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

    Public Function Send(ByVal BytesToSend() As Byte) As Boolean
        Try
            Dim theSocPkt As New clsSocketPacket
            theSocPkt.thisSocket = m_socServer

            If m_bSendComprPktToClient Then
                theSocPkt.dataBuffer = CompressData(BytesToSend, m_oeOSBit)
            Else
                theSocPkt.dataBuffer = BytesToSend
            End If

            ' Only queueing happens here; the queue's SendBytes event decides when the actual send
            ' starts.
            m_objSendQueue.Add(theSocPkt)
            Return True
        Catch ex As Exception
            ' After an exception the function falls through and returns the default False.
            RaiseEvent OnError(ex)
        End Try
    End Function

    Private Sub onSendComplete(ByVal ar As IAsyncResult)
        Try
            Dim theSocPkt As clsSocketPacket = CType(ar.AsyncState, clsSocketPacket)
            Dim LocalSock As Socket = theSocPkt.thisSocket

            ' EndSendTo, the backlog pump and DataSent all happen only while the socket reports
            ' connected; otherwise the completion is dropped.
            If Connected(LocalSock) = True Then
                Dim iBytesSent As Integer = LocalSock.EndSendTo(ar)
                m_objSendQueue.SendBackLog()
                ' The buffer raised here is the data that was sent, so it is compressed when
                ' compression was on.
                RaiseEvent DataSent(theSocPkt.dataBuffer)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

    Private Sub m_objSendQueue_SendBytes(ByVal theSocPkt As clsSocketPacket) Handles m_objSendQueue.SendBytes
        Try
            ' The destination is the socket's connected remote endpoint, not the RemoteEndPoint
            ' field.
            m_socServer.BeginSendTo(theSocPkt.dataBuffer, 0, _
                    theSocPkt.dataBuffer.Length, SocketFlags.None, _
                       m_socServer.RemoteEndPoint, _
                       New AsyncCallback(AddressOf onSendComplete), theSocPkt)
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

    Private Sub m_objSendQueue_WriteLog(ByVal sMsg As String) Handles m_objSendQueue.WriteLog
        Try
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

End Class
