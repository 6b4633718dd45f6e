' Wraps a clsListener that accepts connections and keeps one clsWorkerSockets per accepted socket
' in a SortedList keyed by SocketID. When the listener raises AddWorkerSocket, Add copies this
' object's settings onto the worker, hooks the worker's events and stores it. The worker's events
' come back out as this class's public events. Setting SendHtBt, AllowEXEUpdate or WriteLog pushes
' the new value to every stored worker. A disconnect unhooks and removes the worker. Most members
' catch exceptions and raise OnError instead of throwing, so a failed call returns its type's
' default (False, 0 or Nothing).
Option Explicit On
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports ClassLibrary

Public Class clsListener1
    ''' <summary>
    ''' Maps SocketID (Integer) to clsWorkerSockets, kept in ascending key order. Adds and removes
    ''' lock on the list itself, and loops run over a SocketsSnapshot copy so sockets can come and
    ''' go during a loop.
    ''' </summary>
    Private m_SocketCol As New SortedList

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind the listener's events without explicit
    ''' AddHandler calls.
    ''' </summary>
    Private WithEvents m_objListener As clsListener

    Public Event ListeningStarted()
    Public Event ListeningStopped()
    Public Event onConnectionAccept(ByVal SocketID As Integer)
    Public Event onSocketDisconnected(ByVal SocketID As Integer)
    Public Event onDataArrival(ByVal SocketID As Integer, ByVal BytesRecd() As Byte)
    Public Event DataSent(ByVal SocketID As Integer, ByVal SocketData() As Byte, ByVal PktCount As Integer)
    Public Event SendingData(ByVal SocketID As Integer, ByVal SocketData() As Byte, ByVal PktCount As Integer)
    Public Event OnError(ByVal ex As Exception, ByVal AuxMsg As String)
    Public Event ProcessDataPacket(ByVal SocketID As Integer, ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort)
    Public Event CreateLog(ByVal SocketID As Integer, ByVal sLog As String)

    Public Event OnHeartBeatRecd()


    ''' <summary>
    ''' These settings and the ones below are copied onto each worker in Add; only some of them are
    ''' pushed again to workers already stored.
    ''' </summary>
    Private m_bXtremServer As Boolean = False
    Private m_bComprUsedByClient As Boolean = True
    Private m_bSendComprPktToClient As Boolean = True
    Private m_bAllowEXEUpdate As Boolean = True

    Private m_iPort As Integer
    Private m_bSendHtBt As Boolean = False
    ''' <summary>
    ''' The setter only stores the value, so a change reaches workers added afterwards, not existing
    ''' ones.
    ''' </summary>
    Private m_bSingleThread As Boolean = True

    Private m_oLog As clsWriteLog
    Private m_oListenLog As clsWriteLog
    Private m_bWriteLog As Boolean

    ''' <summary>
    ''' Filled from the constructor's Short argument, so a value outside 0 to 255 fails the
    ''' conversion at run time and lands in the constructor's Catch.
    ''' </summary>
    Private m_iHtBtInterval As Byte = 2


    Public ReadOnly Property IsListening() As Boolean
        Get
            ' Throws if the constructor failed before m_objListener was assigned, since the field
            ' then stays Nothing.
            Return m_objListener.isListening
        End Get
    End Property

    Property SendHtBt() As Boolean
        Get
            Return m_bSendHtBt
        End Get
        Set(ByVal Value As Boolean)
            ' Pushing to the workers only on a real change avoids a pointless loop when the same
            ' value is set again.
            If m_bSendHtBt <> Value Then
                m_bSendHtBt = Value
                SendHtBtStatusChanged()
            End If
        End Set
    End Property

    Property SingleThread() As Boolean
        Get
            Return m_bSingleThread
        End Get
        Set(ByVal Value As Boolean)
            m_bSingleThread = Value
        End Set
    End Property

    ''' <summary>
    ''' The non-generic SortedList returns Nothing for an absent key instead of throwing, which
    ''' Exists relies on.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Key As Integer) As clsWorkerSockets
        Get
            Return DirectCast(m_SocketCol.Item(Key), clsWorkerSockets)
        End Get
    End Property

    Public ReadOnly Property ItembyIndex(ByVal Key As Integer) As clsWorkerSockets
        Get
            ' An index outside 0 to Count-1 makes GetKey throw, and this property does not catch
            ' it; for a valid index the key always exists.
            If m_SocketCol.Contains(m_SocketCol.GetKey(Key)) Then
                Return DirectCast(m_SocketCol.Item(m_SocketCol.GetKey(Key)), clsWorkerSockets)
            End If
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return m_SocketCol.Count
        End Get
    End Property

    ''' <summary>
    ''' Turns a position into a SocketID so callers can loop 0 to Count-1. Example: sockets 7, 3 and
    ''' 12 added in that order sit at positions 0, 1 and 2 as 3, 7 and 12.
    ''' </summary>
    Public ReadOnly Property GetSocketID(ByVal Key As Integer) As Integer
        Get
            Return m_SocketCol.GetKey(Key)
        End Get
    End Property

    Public ReadOnly Property Port() As Integer
        Get
            Return m_iPort
        End Get
    End Property

    Public Property AllowEXEUpdate() As Boolean
        Get
            Return m_bAllowEXEUpdate
        End Get
        Set(ByVal value As Boolean)
            ' Unlike WriteLog, this setter pushes to every worker even when the value is
            ' unchanged.
            m_bAllowEXEUpdate = value
            Dim objColTemp As SortedList = SocketsSnapshot()
            For Each objSockets As DictionaryEntry In objColTemp
                DirectCast(objSockets.Value, clsWorkerSockets).AllowEXEUpdate = value
            Next
        End Set
    End Property

    Property WriteLog() As Boolean
        Get
            Return m_bWriteLog
        End Get
        Set(ByVal Value As Boolean)
            If m_bWriteLog <> Value Then
                m_bWriteLog = Value
                Dim objColTemp As SortedList = SocketsSnapshot()
                For Each objSockets As DictionaryEntry In objColTemp
                    DirectCast(objSockets.Value, clsWorkerSockets).WriteLog = Value
                Next
            End If
        End Set
    End Property
    Public Sub New(ByVal iPort As Integer, _
        Optional ByVal bXtremServer As Boolean = False, _
        Optional ByVal bComprUsedByClient As Boolean = True, _
        Optional ByVal bSendComprPktToClient As Boolean = True, _
        Optional ByVal bAllowEXEUpdate As Boolean = True, _
        Optional ByVal iHtBtInt As Short = 2)
        ' No outside handler can be attached while New runs. On failure, the fields after the
        ' failing step keep their defaults, and m_objListener may stay Nothing.
        Try
            m_objListener = New clsListener(iPort)
            m_iPort = iPort
            m_bXtremServer = bXtremServer
            m_bComprUsedByClient = bComprUsedByClient
            m_bSendComprPktToClient = bSendComprPktToClient
            m_bAllowEXEUpdate = bAllowEXEUpdate
            m_iHtBtInterval = iHtBtInt
            ' The date stamp is taken once at construction, so both log files keep that day's name
            ' for the object's lifetime.
            m_oLog = New clsWriteLog(Application.StartupPath & "\logs\WorkerSocket" & Now.ToString("yyyyMMdd") & ".txt")
            m_oListenLog = New clsWriteLog(Application.StartupPath & "\logs\WSocListen" & Now.ToString("yyyyMMdd") & ".txt")
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:NEW")
        End Try
    End Sub
    Public Sub Start()
        ' Stays 0 when StartListen returns False. The If below treats any non-zero Integer as
        ' True, so ListeningStarted fires only after a successful start that reports isListening.
        Dim iListening As Integer
        Try
            If m_objListener.StartListen() Then
                If m_objListener.isListening = True Then
                    iListening = 1
                Else
                    iListening = 0
                End If
            End If
            If iListening Then
                RaiseEvent ListeningStarted()
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:Start")
        End Try
    End Sub
    Public Sub StopListening()
        Try
            ' Accepting stops before the existing sockets are closed, so no new worker is added
            ' during the loop.
            m_objListener.StopListening()
            ' The loop runs over a copy, so a socket removed while closing, for instance through
            ' SocketDisconnected, does not break the enumeration.
            Dim objColTemp As SortedList = SocketsSnapshot()
            For Each objSoc As DictionaryEntry In objColTemp
                Dim objWS As clsWorkerSockets = objSoc.Value
                objWS.SocketClosing = True
                objWS.Close("Stopped Listening")
            Next
            RaiseEvent ListeningStopped()
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:StopListening")
        End Try
    End Sub
    Public Function Send(ByVal iSocketID As Integer, _
        ByVal bytes2send() As Byte) As Boolean
        Try
            ' An unknown ID gives Nothing here. SocketDisconnected then finds IndexOfKey = -1 and
            ' does nothing, and the function returns False.
            Dim objWorkSoc As clsWorkerSockets = DirectCast(m_SocketCol.Item(iSocketID), clsWorkerSockets)
            If objWorkSoc Is Nothing Then
                SocketDisconnected(iSocketID)
            Else
                Return objWorkSoc.SendFromQueue(bytes2send)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:Send")
        End Try
    End Function
    Public Function Send(ByVal objWorkSoc As clsWorkerSockets, _
        ByVal bytes2send() As Byte) As Boolean
        Try
            ' A Nothing worker falls through to the implicit False return.
            If Not objWorkSoc Is Nothing Then
                Return objWorkSoc.SendFromQueue(bytes2send)
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:Send(2)")
        End Try
    End Function
    ''' <summary>
    ''' Each socket's Send result is ignored, so True only means the loop finished without an
    ''' exception.
    ''' </summary>
    Public Function Send2All(ByVal bytes2send() As Byte, Optional ByVal sLogInfo As String = "") As Boolean
        Try
            Dim objColTemp As SortedList = SocketsSnapshot()

            For Each objSoc As DictionaryEntry In objColTemp
                Send(DirectCast(objSoc.Value, clsWorkerSockets), bytes2send)
            Next
            Return True
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:Send2All")
        End Try
    End Function
    Public Sub Close(ByVal iSocketID As Integer)
        Try
            If m_SocketCol.Contains(iSocketID) Then
                Dim objWorkerSoc As clsWorkerSockets = DirectCast(m_SocketCol.Item(iSocketID), clsWorkerSockets)
                ' If closing leads to SocketDisconnected removing the entry first, the Remove
                ' below is harmless, since SortedList.Remove ignores a missing key. Handlers are
                ' not removed on this path.
                objWorkerSoc.Close("Specific call from Listener1 to Close Socket")
                objWorkerSoc = Nothing
                SyncLock m_SocketCol
                    m_SocketCol.Remove(iSocketID)
                End SyncLock
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:Close")
        End Try
    End Sub
    Public Sub Add(ByVal objWorkerSoc As clsWorkerSockets)
        Try
            ' Settings are applied and handlers attached before the worker is stored. If SocketID
            ' is already a key, SortedList.Add throws and OnError fires, but the handlers attached
            ' just above stay attached.
            With objWorkerSoc
                .HtBtInterval = m_iHtBtInterval
                .XtremServer = m_bXtremServer
                .SendHtBt = m_bSendHtBt
                .CompressionUsedByClient = m_bComprUsedByClient
                .AllowEXEUpdate() = m_bAllowEXEUpdate
                .SendCompressedPacketToClient() = m_bSendComprPktToClient
                .SingleThread = m_bSingleThread
                .WriteLog = m_bWriteLog
                AddHandler .socketDisconnected, AddressOf SocketDisconnected
                AddHandler .socketDataArrived, AddressOf SocketDataArrival
                AddHandler .socketDataSent, AddressOf SocketDataSent
                AddHandler .socketSendingData, AddressOf SocketSendingData
                AddHandler .ProcessDataPacket, AddressOf ProcessSocketPacket
                AddHandler .OnError, AddressOf OnErrorRecd
                AddHandler .CreateLog, AddressOf OnCreateLog
                AddHandler .HeartBeatRecd, AddressOf HeartBeatRecd
                SyncLock m_SocketCol
                    m_SocketCol.Add(.SocketID, objWorkerSoc)
                End SyncLock
            End With
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:Add")
        End Try
    End Sub
    Public Function Exists(ByVal SocketID As Integer) As Boolean
        Try
            ' Item yields Nothing for an absent SocketID, which is what makes this return False
            ' rather than throw.
            Dim objWorkerSoc As clsWorkerSockets = Me.Item(SocketID)
            If objWorkerSoc Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:Exists")
        End Try
    End Function
    ''' <summary>A copy of the socket collection, taken under its lock, to loop over while sockets come and go.</summary>
    Private Function SocketsSnapshot() As SortedList
        SyncLock m_SocketCol
            ' Clone is shallow: the copy holds the same worker objects, so setting properties
            ' through snapshot entries changes the live workers.
            Return DirectCast(m_SocketCol.Clone, SortedList)
        End SyncLock
    End Function
    ''' <summary>
    ''' Public, so callers can re-push the current heartbeat flag to every worker without changing
    ''' it.
    ''' </summary>
    Public Sub SendHtBtStatusChanged()
        Try
            Dim objColTemp As SortedList = SocketsSnapshot()
            For Each objSockets As DictionaryEntry In objColTemp
                DirectCast(objSockets.Value, clsWorkerSockets).SendHtBt = m_bSendHtBt
            Next
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:SendHtBtStatusChanged")
        End Try
    End Sub
    Public Function GetPktsInQ(ByVal iSocketID As Integer) As Integer
        Try
            ' An unknown ID gives Nothing, so reading PktsInQ throws. The exception goes to
            ' ErrorLog and the function returns 0.
            Dim objWorkerSoc As clsWorkerSockets = Me.Item(iSocketID)
            Return objWorkerSoc.PktsInQ
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Storing the worker happens here. The public onConnectionAccept is raised separately from the
    ''' listener's ClientConnected event below.
    ''' </summary>
    Private Sub m_objListener_AddWorkerSocket(ByVal objSocWorker As ClientServer.clsWorkerSockets) Handles m_objListener.AddWorkerSocket
        Try
            Me.Add(objSocWorker)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub m_objListener_ConnectionAccept(ByVal objSocWorker As clsWorkerSockets) Handles m_objListener.ClientConnected
        Try
            ' Handlers receive only the SocketID; they can fetch the worker through Item once Add
            ' has stored it.
            RaiseEvent onConnectionAccept(objSocWorker.SocketID)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:m_objListener_ConnectionAccept")
        End Try
    End Sub
    Private Sub m_objListener_ListeningStopped() Handles m_objListener.ListeningStopped
        Try
            ' This goes to the worker-socket log, not the listener log. The public
            ' ListeningStopped event is raised by StopListening instead.
            m_oLog.Add(Now.ToString("HH:mm:ss.ffff") & " - Listening Stopped")
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub m_objListener_WriteLog(ByVal sLog As String) Handles m_objListener.WriteLog
        Try
            ' Each listener log line is prefixed with the time of day to ten-thousandths of a
            ' second.
            m_oListenLog.Add(Now.ToString("HH:mm:ss.ffff") & " - " & sLog)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub m_objListener_OnError(ByVal ex As System.Exception) Handles m_objListener.OnError
        ' No Try here, so an exception thrown by an OnError subscriber propagates back into the
        ' listener.
        RaiseEvent OnError(ex, "Method:m_objListener_OnError")
    End Sub
    Private Sub SocketDisconnected(ByVal iSocketID As Integer)
        Try
            ' Checking first makes a repeated or unknown disconnect a no-op.
            If m_SocketCol.IndexOfKey(iSocketID) <> -1 Then
                ' Raised before removal, so subscribers can still look the socket up with Item
                ' while handling it.
                RaiseEvent onSocketDisconnected(iSocketID)
                Dim objWorkerSoc As clsWorkerSockets = DirectCast(m_SocketCol.Item(iSocketID), clsWorkerSockets)
                With objWorkerSoc
                    ' Detaches exactly the eight handlers Add attached, so a removed worker no
                    ' longer calls back into this object.
                    RemoveHandler .socketDisconnected, AddressOf SocketDisconnected
                    RemoveHandler .socketDataArrived, AddressOf SocketDataArrival
                    RemoveHandler .socketDataSent, AddressOf SocketDataSent
                    RemoveHandler .socketSendingData, AddressOf SocketSendingData
                    RemoveHandler .ProcessDataPacket, AddressOf ProcessSocketPacket
                    RemoveHandler .OnError, AddressOf OnErrorRecd
                    RemoveHandler .CreateLog, AddressOf OnCreateLog
                    RemoveHandler .HeartBeatRecd, AddressOf HeartBeatRecd
                End With
                objWorkerSoc = Nothing
                SyncLock m_SocketCol
                    m_SocketCol.Remove(iSocketID)
                End SyncLock
            End If
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:SocketDisconnected")
        End Try
    End Sub
    ''' <summary>
    ''' RaiseEvent calls subscribers synchronously, so the Try in each forwarder catches exceptions
    ''' thrown by the application's own handlers.
    ''' </summary>
    Private Sub SocketDataArrival(ByVal SocketID As Integer, ByVal SocketData() As Byte)
        Try
            RaiseEvent onDataArrival(SocketID, SocketData)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:SocketDataArrival")
        End Try
    End Sub
    Private Sub ProcessSocketPacket(ByVal SocketID As Integer, ByVal SocketData() As Byte, ByVal iMsgCd As UShort)
        Try
            ' Unlike the other forwarders, an exception from a ProcessDataPacket subscriber is
            ' swallowed without raising OnError.
            RaiseEvent ProcessDataPacket(SocketID, SocketData, iMsgCd)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SocketSendingData(ByVal SocketID As Integer, ByVal SocketData() As Byte, ByVal PktCount As Integer)
        Try
            RaiseEvent SendingData(SocketID, SocketData, PktCount)
        Catch ex As Exception
            RaiseEvent OnError(ex, "Method:SocketSendingData")
        End Try
    End Sub
    Private Sub SocketDataSent(ByVal SocketID As Integer, ByVal SocketData() As Byte, ByVal PktCount As Integer)
        Try
            RaiseEvent DataSent(SocketID, SocketData, PktCount)
        Catch ex As Exception
            RaiseEvent OnError(ex, "SockedDataSent")
        End Try
    End Sub
    Private Sub OnErrorRecd(ByVal ex As Exception, ByVal AuxMsg As String)
        ' These three forwarders have no Try, so a subscriber's exception propagates back into the
        ' worker that raised the event.
        RaiseEvent OnError(ex, AuxMsg)
    End Sub
    Private Sub OnCreateLog(ByVal SocketID As Integer, ByVal sLog As String)
        RaiseEvent CreateLog(SocketID, sLog)
    End Sub
    Private Sub HeartBeatRecd()
        RaiseEvent OnHeartBeatRecd()
    End Sub
    '*** Functions for version Checking
    Public Function PerformServerOperation(ByVal sPath As String) As Boolean
        ' Both calls run, in this order, only for an existing directory. A missing path still
        ' returns True; only an exception gives False.
        Try
            If IO.Directory.Exists(sPath) = True Then
                g_objChkNewVer.PerformServerOperation(sPath)
                g_objChkNewVer.ReadFiles2Memory(sPath)
            End If
            Return True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    Public Function getFileDetails(ByVal sFileName As String) As FileDet
        Try
            ' On an exception the error goes to ErrorLog and the function returns Nothing.
            Return g_objChkNewVer.getFileDetails(sFileName)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
End Class
