Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The server side of one accepted connection. clsListener creates it for each client and
''' clsListener1 keeps it by SocketID. It receives and de-frames the client's bytes the way
''' clsClient does, and sends through a clsSendQueue.
''' </summary>
Public Class clsWorkerSockets

#Region "   Events  "
    Public Event socketDisconnected(ByVal SocketID As Integer)
    Public Event socketDataArrived(ByVal SocketID As Integer, ByVal SocketData() As Byte)
    Public Event socketSendingData(ByVal SocketID As Integer, ByVal SocketData() As Byte, ByVal PktCount As Integer)
    Public Event socketDataSent(ByVal SocketID As Integer, ByVal SocketData() As Byte, ByVal PktCount As Integer)
    Public Event ProcessDataPacket(ByVal SocketID As Integer, ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort)
    Public Event OnError(ByVal ex As Exception, ByVal AuxMsg As String)
    Public Event CreateLog(ByVal SocketID As Integer, ByVal sLog As String)
    Public Event HeartBeatRecd()
#End Region

#Region "   Private Members "
    Private m_socWorker As Socket
    Private m_iSocketID As Integer
    Private WithEvents m_objSendQueue As clsSendQueue
    Private WithEvents m_objProcRecdData As New clsProcessRecdData
    Private m_HtBtTimer As Timer
    Private m_cfdBytes As Byte() = {}
    Private m_oeOSBit As eOSBit = mdlCommon.GetOSVersion()
    Private m_iHtBtInterval As Byte = 2
    Private m_bXtremServer As Boolean
    Private m_bSendHtBt As Boolean
    Private m_bComprUsedByClient As Boolean = True
    Private m_bSendComprPktToClient As Boolean = True
    Private m_bAllowEXEUpdate As Boolean = True
    Private m_bSingleThread As Boolean = True
    Private m_bWriteLog As Boolean
    Private m_bSocketClosing As Boolean
    Private m_bDisconnEventRaised As Boolean
#End Region

#Region "   Properties  "
    Public ReadOnly Property SocketID() As Integer
        Get
            Return m_iSocketID
        End Get
    End Property
    Public ReadOnly Property PktsInQ() As Integer
        Get
            Return m_objSendQueue.PktsInQ
        End Get
    End Property
    Public Property HtBtInterval() As Byte
        Get
            Return m_iHtBtInterval
        End Get
        Set(ByVal value As Byte)
            m_iHtBtInterval = value
        End Set
    End Property
    Public Property XtremServer() As Boolean
        Get
            Return m_bXtremServer
        End Get
        Set(ByVal value As Boolean)
            m_bXtremServer = value
        End Set
    End Property
    ''' <summary>
    ''' While True the heartbeat "FF HtBt NN" goes to the client at once and then every
    ''' HtBtInterval x 10 seconds.
    ''' </summary>
    Public Property SendHtBt() As Boolean
        Get
            Return m_bSendHtBt
        End Get
        Set(ByVal value As Boolean)
            m_bSendHtBt = value
            If m_HtBtTimer IsNot Nothing Then
                m_HtBtTimer.Dispose()
                m_HtBtTimer = Nothing
            End If
            If value AndAlso Not m_bSocketClosing Then
                m_HtBtTimer = New Timer(AddressOf HtBtTimerTick, Nothing, 0, m_iHtBtInterval * 10000)
            End If
        End Set
    End Property
    Public Property CompressionUsedByClient() As Boolean
        Get
            Return m_bComprUsedByClient
        End Get
        Set(ByVal value As Boolean)
            m_bComprUsedByClient = value
        End Set
    End Property
    Public Property SendCompressedPacketToClient() As Boolean
        Get
            Return m_bSendComprPktToClient
        End Get
        Set(ByVal value As Boolean)
            m_bSendComprPktToClient = value
        End Set
    End Property
    Public Property AllowEXEUpdate() As Boolean
        Get
            Return m_bAllowEXEUpdate
        End Get
        Set(ByVal value As Boolean)
            m_bAllowEXEUpdate = value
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
    Public Property WriteLog() As Boolean
        Get
            Return m_bWriteLog
        End Get
        Set(ByVal value As Boolean)
            m_bWriteLog = value
        End Set
    End Property
    Public Property SocketClosing() As Boolean
        Get
            Return m_bSocketClosing
        End Get
        Set(ByVal value As Boolean)
            m_bSocketClosing = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The listener starts receiving (WaitForData) once clsListener1.Add has applied its settings.
    ''' </summary>
    Public Sub New(ByVal socWorker As Socket, ByVal iSocketID As Integer)
        m_socWorker = socWorker
        m_iSocketID = iSocketID
        m_objSendQueue = New clsSendQueue(iSocketID)
    End Sub

#Region "   Receive "
    Public Sub WaitForData()
        Try
            Dim theSocPkt As New clsSocketPacket
            theSocPkt.thisSocket = m_socWorker
            theSocPkt.socketID = m_iSocketID
            m_socWorker.BeginReceive(theSocPkt.dataBuffer, 0, theSocPkt.dataBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf OnDataReceived), theSocPkt)
        Catch ex As ObjectDisposedException
            Close("WaitForData: socket disposed")
        Catch exSE As SocketException
            Close("WaitForData: " & exSE.Message)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: WaitForData")
        End Try
    End Sub

    Private Sub OnDataReceived(ByVal ar As IAsyncResult)
        Try
            Dim theSocPkt As clsSocketPacket = ar.AsyncState
            Dim iBytesReceived As Integer = theSocPkt.thisSocket.EndReceive(ar)
            If iBytesReceived = 0 Then
                Close("Zero BytesRecd in OnDataReceived method")
                Return
            End If
            Dim bytesRecd(iBytesReceived - 1) As Byte
            Array.Copy(theSocPkt.dataBuffer, 0, bytesRecd, 0, iBytesReceived)
            Log("BytesRecd=" & iBytesReceived)

            If IsHtBtPkt(bytesRecd) Then
                bytesRecd = ChopOff(bytesRecd, 6)
                RaiseEvent HeartBeatRecd()
            End If
            If IsUpdPropPkt(bytesRecd) Then
                Dim stPropValues As New PropValues
                Dim aProp(Runtime.InteropServices.Marshal.SizeOf(stPropValues) - 1) As Byte
                Array.Copy(bytesRecd, 4, aProp, 0, aProp.Length)
                stPropValues = Bytes2Struct(aProp, stPropValues.GetType)
                m_bXtremServer = stPropValues.XtremServer
                m_bComprUsedByClient = stPropValues.ComprUsedByClient
                bytesRecd = ChopOff(bytesRecd, 4 + aProp.Length)
            End If

            If bytesRecd.Length > 0 Then
                If m_bXtremServer AndAlso m_bComprUsedByClient Then
                    m_cfdBytes = m_objProcRecdData.ProcessRecdData(AddUp(m_cfdBytes, bytesRecd), m_oeOSBit, m_bSingleThread)
                Else
                    RaiseEvent socketDataArrived(m_iSocketID, bytesRecd)
                End If
            End If
            WaitForData()
        Catch ex As ObjectDisposedException
            Close("OnDataReceived: socket disposed")
        Catch exSE As SocketException
            Close("OnDataReceived: " & exSE.Message)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: OnDataReceived")
        End Try
    End Sub

    ''' <summary>
    ''' Auto-update codes are answered here (mdlChkNewVer) while AllowEXEUpdate is set; every other
    ''' message goes to the listener's owner.
    ''' </summary>
    Private Sub m_objProcRecdData_ProcessDataPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort) Handles m_objProcRecdData.ProcessDataPacket
        Try
            If m_bAllowEXEUpdate AndAlso MsgCd >= MessageCodesCS.UpdNo AndAlso MsgCd <= MessageCodesCS.ReqNewVerNew Then
                ProcessBytesRecd(Me, Bytes2Process, MsgCd)
            Else
                RaiseEvent ProcessDataPacket(m_iSocketID, Bytes2Process, MsgCd)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: ProcessDataPacket")
        End Try
    End Sub

    Private Sub m_objProcRecdData_RecdHtBtPkt(ByVal dataBuffer() As Byte) Handles m_objProcRecdData.RecdHtBtPkt
        RaiseEvent HeartBeatRecd()
    End Sub
#End Region

#Region "   Send    "
    ''' <summary>
    ''' Compresses (PrefixWithCompHdr framing) when XtremServer and SendCompressedPacketToClient are
    ''' set, then queues; returns False when the bytes could not be prepared.
    ''' </summary>
    Public Function SendFromQueue(ByVal BytesToSend() As Byte) As Boolean
        Try
            If m_bSocketClosing Then Return False
            If m_bXtremServer AndAlso m_bSendComprPktToClient Then BytesToSend = mdlCommon.CompressData(BytesToSend, m_oeOSBit)
            If BytesToSend Is Nothing Then Return False
            Return Enqueue(BytesToSend)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: SendFromQueue")
        End Try
    End Function

    Private Function Enqueue(ByVal BytesToSend() As Byte) As Boolean
        Dim theSocPkt As New clsSocketPacket
        theSocPkt.thisSocket = m_socWorker
        theSocPkt.socketID = m_iSocketID
        theSocPkt.dataBuffer = BytesToSend
        m_objSendQueue.Add(theSocPkt)
        Return True
    End Function

    Private Sub m_objSendQueue_SendBytes(ByVal theSocPkt As clsSocketPacket) Handles m_objSendQueue.SendBytes
        Try
            RaiseEvent socketSendingData(m_iSocketID, theSocPkt.dataBuffer, m_objSendQueue.PktsInQ)
            m_socWorker.BeginSend(theSocPkt.dataBuffer, 0, theSocPkt.dataBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf onSendComplete), theSocPkt)
        Catch ex As ObjectDisposedException
            Close("SendBytes: socket disposed")
        Catch exSE As SocketException
            Close("SendBytes: " & exSE.Message)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: SendBytes")
        End Try
    End Sub

    Private Sub onSendComplete(ByVal ar As IAsyncResult)
        Try
            Dim theSocPkt As clsSocketPacket = ar.AsyncState
            theSocPkt.thisSocket.EndSend(ar)
            RaiseEvent socketDataSent(m_iSocketID, theSocPkt.dataBuffer, m_objSendQueue.PktsInQ)
            m_objSendQueue.SendBackLog()
        Catch ex As ObjectDisposedException
            Close("onSendComplete: socket disposed")
        Catch exSE As SocketException
            Close("onSendComplete: " & exSE.Message)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: onSendComplete")
        End Try
    End Sub

    Private Sub m_objSendQueue_WriteLog(ByVal sMsg As String) Handles m_objSendQueue.WriteLog
        Log(sMsg)
    End Sub

    Private Sub HtBtTimerTick(ByVal state As Object)
        Try
            Enqueue(New Byte() {&HFF, 72, 116, 66, 116, m_iHtBtInterval})
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: HtBtTimerTick")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Closes the socket and raises socketDisconnected once, whatever the number of calls.
    ''' </summary>
    Public Sub Close(ByVal sReason As String)
        Try
            m_bSocketClosing = True
            Log("Close, Reason:" & sReason)
            If m_HtBtTimer IsNot Nothing Then
                m_HtBtTimer.Dispose()
                m_HtBtTimer = Nothing
            End If
            m_objSendQueue.SocketClosed = True
            Try
                m_socWorker.Shutdown(SocketShutdown.Both)
            Catch ex As Exception
            End Try
            m_socWorker.Close()
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method: Close")
        End Try
        If Not m_bDisconnEventRaised Then
            m_bDisconnEventRaised = True
            RaiseEvent socketDisconnected(m_iSocketID)
        End If
    End Sub

    Private Sub Log(ByVal sLog As String)
        If m_bWriteLog Then RaiseEvent CreateLog(m_iSocketID, Now.ToString("HH:mm:ss.ffff") & " - " & sLog)
    End Sub

End Class
