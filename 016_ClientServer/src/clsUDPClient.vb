' Receives UDP datagrams on a bound socket, optionally joined to a multicast group, and passes
' them to listeners through events. Connect binds the socket and posts the first receive, and
' WaitForData and OnDataReceived then re-arm each other after each completion. When XtremServer
' and CompressionUsedByServer are both set, new bytes are combined with the leftover buffer
' m_cfdBytes under m_oRecvLock and framed by ProcessRecdData, which raises ProcessDataPacket for
' each message. Otherwise each datagram is raised unchanged through SocketDataArrival. Disconnect
' closes the socket, which ends the receive chain.
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices

Public Class clsUDPClient

    Event SocketConnected()
    Event SocketDisconnected()
    Event SocketDataArrival(ByVal BytesRecd() As Byte)
    Event ProcessDataPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort)
    Event OnError(ByVal ex As Exception)

    Private m_socClient As Socket
    Private RemoteEndPoint As IPEndPoint
    ''' <summary>
    ''' Holds bytes that ProcessRecdData did not consume. It starts empty and is replaced by that
    ''' function's return value after every framed datagram.
    ''' </summary>
    Private m_cfdBytes() As Byte = {}
    ''' <summary>
    ''' Guards m_cfdBytes, because receive completions can run on different thread-pool threads.
    ''' </summary>
    Private ReadOnly m_oRecvLock As New Object

    Private m_bXtremServer As Boolean
    ''' <summary>
    ''' Defaults to True, so setting XtremServer alone turns on framing.
    ''' </summary>
    Private m_bComprUsedByServer As Boolean = True
    ''' <summary>
    ''' Read once in the constructor and passed to ProcessRecdData and GetBytes2Process.
    ''' </summary>
    Private m_OSBit As eOSBit

    Public Sub New()
        m_OSBit = GetOSVersion()
    End Sub

    Public Property XtremServer As Boolean
        Get
            Return m_bXtremServer
        End Get
        Set(value As Boolean)
            m_bXtremServer = value
        End Set
    End Property

    Public Property CompressionUsedByServer As Boolean
        Get
            Return m_bComprUsedByServer
        End Get
        Set(value As Boolean)
            m_bComprUsedByServer = value
        End Set
    End Property
#Region "Connect to Server"
    Public Function Connect(ByVal sHostAddress As String, ByVal iHostPort As Integer, Optional ByVal sBindIP As String = "") As Boolean
        Dim bSts As Boolean

        Try
            If sBindIP = "" Then
                m_socClient = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
                Dim ep As New IPEndPoint(IPAddress.Any, iHostPort)

                m_socClient.Bind(ep)
                If sHostAddress <> "0.0.0.0" Then
                    Dim ip As IPAddress
                    ip = IPAddress.Parse(sHostAddress)
                    m_socClient.SetSocketOption(SocketOptionLevel.IP, _
                               SocketOptionName.AddMembership, _
                               New MulticastOption(ip, IPAddress.Any))
                End If
            Else
                m_socClient = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
                Dim ep As New IPEndPoint(IPAddress.Parse(sBindIP), iHostPort)

                m_socClient.Bind(ep)
                If sHostAddress <> "0.0.0.0" Then
                    Dim ip As IPAddress
                    ip = IPAddress.Parse(sHostAddress)
                    m_socClient.SetSocketOption(SocketOptionLevel.IP, _
                               SocketOptionName.AddMembership, _
                               New MulticastOption(ip, IPAddress.Parse(sBindIP)))
                End If
            End If

            ' Must follow Bind, because receiving from an unbound socket fails.
            WaitForData(m_socClient)
            RaiseEvent SocketConnected()
            bSts = True

        Catch ex As Exception
            RaiseEvent OnError(ex)
            Disconnect()
        End Try

        Return bSts
    End Function
#End Region

#Region "Disconnect from Server"
    Public Sub Disconnect()
        Try
            ' A socket that is only bound reports Connected as False, so Shutdown is skipped and
            ' Close alone releases it.
            If m_socClient.Connected Then m_socClient.Shutdown(SocketShutdown.Both)
            m_socClient.Close()
            RaiseEvent SocketDisconnected()
        Catch ex As SocketException
            RaiseEvent OnError(ex)

        Catch ex As Exception
            RaiseEvent OnError(ex)

        End Try
    End Sub
#End Region

#Region "Wait for Data from Server"
    ''' <summary>
    ''' Each call creates a fresh clsUDPSocketPacket, so every pending receive has its own buffer
    ''' and end point. That packet is passed as the async state for OnDataReceived to recover.
    ''' </summary>
    Public Sub WaitForData(ByVal soc As Socket)
        Try
            Dim theSocPkt As New clsUDPSocketPacket()
            theSocPkt.thisSocket = soc

            soc.BeginReceiveFrom(theSocPkt.dataBuffer, 0, theSocPkt.dataBuffer.Length, SocketFlags.None, _
                            theSocPkt.RemoteEndPoint, New AsyncCallback(AddressOf OnDataReceived), theSocPkt)

        Catch ex As SocketException
            If ex.ErrorCode <> 10058 Then
                RaiseEvent OnError(ex)
            End If
        End Try
    End Sub
#End Region

#Region "Callback On Data Arrival"
    ''' <summary>
    ''' Copies exactly the received count out of the packet buffer. For example, 300 bytes fill
    ''' BytesRecd indices 0 through 299.
    ''' </summary>
    Public Sub OnDataReceived(ByVal ar As IAsyncResult)
        Dim iBytesRcvd As Integer
        Dim BytesRecd() As Byte
        Dim theSocPkt As clsUDPSocketPacket

        Try
            theSocPkt = ar.AsyncState
            iBytesRcvd = theSocPkt.thisSocket.EndReceiveFrom(ar, theSocPkt.RemoteEndPoint)

            If iBytesRcvd > 0 Then
                ReDim BytesRecd(iBytesRcvd - 1)
                Array.Copy(theSocPkt.dataBuffer, 0, BytesRecd, 0, iBytesRcvd)
                ' Re-arms before any events run, so datagrams that arrive meanwhile still get a
                ' pending receive.
                WaitForData(theSocPkt.thisSocket)

                If m_bXtremServer AndAlso m_bComprUsedByServer Then
                    SyncLock m_oRecvLock
                        ' For example, 10 leftover bytes and a new 50-byte datagram go to AddUp,
                        ' and whatever ProcessRecdData returns becomes the next leftover.
                        m_cfdBytes = _
                            ProcessRecdData(AddUp(m_cfdBytes, BytesRecd), m_OSBit)
                    End SyncLock
                Else
                    RaiseEvent SocketDataArrival(BytesRecd)
                End If
            Else
                ' An empty datagram is ignored, but receiving continues.
                WaitForData(theSocPkt.thisSocket)
            End If

        Catch ex As ObjectDisposedException
            ' Closing the socket in Disconnect makes the pending EndReceiveFrom throw this, and it
            ' is reported as a disconnect.
            RaiseEvent SocketDisconnected()
        Catch ex As SocketException
            If ex.ErrorCode = 10054 Then '10054 = WSAECONNRESET - The virtual circuit was reset by the remote side
                RaiseEvent SocketDisconnected()
            Else
                RaiseEvent OnError(ex)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex)

        End Try
    End Sub
#End Region

#Region "Process the data"
    ''' <summary>
    ''' Loops over frames, each starting with a MSG_HEADERCOMP whose MsgCompLen gives the length of
    ''' what follows. Whenever the array is too short for a header, or for a header plus MsgCompLen,
    ''' it is returned as it stands so the caller keeps the partial frame. It returns an empty array
    ''' when the loop exits or on error.
    ''' </summary>
    Private Function ProcessRecdData(ByVal BytesRecd() As Byte, ByVal eOSBit As eOSBit) As Byte()
        Dim udtMsgHdrComp As MSG_HEADERCOMP, iSizUdtComp As Integer
        Dim udtMsgHdr As MSG_HEADER, iSizMsgHdr As Integer, bCompressed() As Byte
        Dim i2ProcessBytes() As Byte

        Try

            Do While BytesRecd.Length > 0

                iSizUdtComp = Marshal.SizeOf(udtMsgHdrComp)
                If BytesRecd.Length < iSizUdtComp Then Return BytesRecd

                If m_bXtremServer AndAlso m_bComprUsedByServer Then
                    iSizMsgHdr = Marshal.SizeOf(udtMsgHdr)
                    If BytesRecd.Length < iSizUdtComp + iSizMsgHdr Then Return BytesRecd

                    udtMsgHdrComp = GetCompHdr(BytesRecd)

                    ' For example, with an 8-byte compressed header and MsgCompLen 100, at least
                    ' 108 bytes are needed before decoding.
                    If BytesRecd.Length < udtMsgHdrComp.MsgCompLen + iSizUdtComp Then Return BytesRecd

                    i2ProcessBytes = GetBytes2Process(BytesRecd, udtMsgHdrComp, m_OSBit)

                    udtMsgHdr = GetMsgHdr(i2ProcessBytes)

                    If i2ProcessBytes Is Nothing Then Exit Do

                    ' Accepts only lengths that cover the MSG_HEADER and fit inside the decoded
                    ' bytes.
                    If udtMsgHdr.MsgLen > 0 AndAlso udtMsgHdr.MsgLen >= iSizMsgHdr _
                        AndAlso udtMsgHdr.MsgLen <= i2ProcessBytes.Length Then
                        ' The payload excludes the header. For example, MsgLen 40 with a 12-byte
                        ' header copies 28 bytes starting at offset 12.
                        ReDim bCompressed(udtMsgHdr.MsgLen - iSizMsgHdr - 1)
                        Array.Copy(i2ProcessBytes, iSizMsgHdr, bCompressed, 0, bCompressed.Length)

                        RaiseEvent ProcessDataPacket(bCompressed, udtMsgHdr.MsgCd)
                    End If
                Else
                    Dim Bytes2Process() As Byte

                    Bytes2Process = _
                        GetPacket(BytesRecd, udtMsgHdrComp.MsgCompLen + iSizUdtComp)
                    If Bytes2Process.Length > 0 Then RaiseEvent SocketDataArrival(Bytes2Process)
                End If

            Loop

        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try

        Return {}
    End Function

    ''' <summary>
    ''' Returns the first iLen bytes and, through ByRef, replaces the caller's array with ChopOff's
    ''' result. If the copy throws, OnError is raised, an empty array is returned and the caller's
    ''' array is left as it was.
    ''' </summary>
    Private Function GetPacket(ByRef BytesRecd() As Byte, ByVal iLen As Integer) As Byte()
        Try
            Dim str() As Byte
            ReDim str(iLen - 1)
            Array.Copy(BytesRecd, 0, str, 0, iLen)
            BytesRecd = ChopOff(BytesRecd, iLen)
            Return str

        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try

        Return {}
    End Function
#End Region

End Class
