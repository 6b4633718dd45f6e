Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Public Class clsListener
    'declare events to be fired
    Public Event ListeningStarted()
    Public Event ListeningStopped()
    ''' <summary>
    ''' These events are raised from the accept callback, which runs on a thread-pool thread, so
    ''' Windows Forms handlers must marshal to the UI thread.
    ''' </summary>
    Public Event ClientConnected(ByVal objSocWorker As clsWorkerSockets)
    Public Event AddWorkerSocket(ByVal objSocWorker As clsWorkerSockets)
    Public Event OnError(ByVal ex As Exception)
    Public Event WriteLog(ByVal sLog As String)

    'declare variables 
    Private m_socListener As Socket 'listener socket object on which client connectionsgets accepted
    ''' <summary>
    ''' Each accept overwrites this field, so it only refers to the latest client.
    ''' </summary>
    Private m_socWorker As Socket 'worker socket object which handles individual client's events
    Private m_iSocketID As String   'identifier of socket
    Private m_iSocketPort As Integer   'host port number for both listener and worker sockets
    Private m_isListening As Boolean
    Private iID As Integer

    ReadOnly Property isListening() As Boolean
        Get
            Return m_isListening
        End Get
    End Property

    'constructor takes server port no. as input parameter
    Public Sub New(ByVal iHostPort As Integer)
        '     Set socket details
        Try
            m_iSocketPort = iHostPort
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try

    End Sub

    'this method starts the listener socket 
    Public Function StartListen() As Boolean
        Dim bRet As Boolean
        Try
            RaiseEvent WriteLog("StartListen fired")

            'create listener socket object
            m_socListener = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

            'get local ip address
            Dim epLocal As New IPEndPoint(IPAddress.Any, m_iSocketPort)
            'bind with given ip address and port number 
            m_socListener.Bind(epLocal)

            'Start listening to the given ip and port address 
            m_socListener.Listen(4)
            RaiseEvent WriteLog("IP, port bound.. socket put in listen mode")

            'Create the call back for connections of client
            m_isListening = True
            m_socListener.BeginAccept(New AsyncCallback(AddressOf OnClientConnect), Nothing)

            ' isListening already reads True inside ListeningStarted handlers, because the flag is
            ' set before the accept is armed.
            RaiseEvent ListeningStarted()

            bRet = True

        Catch SocketExcept As SocketException
            RaiseEvent OnError(SocketExcept)
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try

        ' This returns False on any failure, which is reported through OnError rather than thrown.
        Return bRet
    End Function

    'method to stop the running listener socket
    Public Sub StopListening()
        Try
            m_isListening = False
            ' Closing the listener completes the pending accept, and EndAccept then throws
            ' ObjectDisposedException inside OnClientConnect. If StartListen never ran, the
            ' listener is Nothing and the error goes to OnError.
            m_socListener.Close()
            RaiseEvent ListeningStopped()
        Catch ex As Exception
            RaiseEvent OnError(ex)
        End Try
    End Sub

    'Callback method to accept incoming connections and also to raise event for the main thread
    Public Sub OnClientConnect(ByVal ar As IAsyncResult)
        Dim socAccepted As Socket = Nothing
        Dim bRearmed As Boolean = False
        Try
            RaiseEvent WriteLog("New client connection received")

            ' Complete the asynchronous accept of the incoming connection
            m_socWorker = (m_socListener.EndAccept(ar))
            socAccepted = m_socWorker

            ' A connection completed before StartListen sets m_isListening, or after StopListening
            ' clears it, is shut down rather than handed out.
            If m_isListening Then
                ' The first client gets ID 1. StopListening does not reset the counter, so IDs
                ' keep rising across restarts.
                iID += 1
                RaiseEvent WriteLog("ID provided for new connection is " & iID)

                Dim objWorkerSocket As New clsWorkerSockets(m_socWorker, iID)
                RaiseEvent WriteLog("New object of WorkerSocket created")

                'Let the worker socket do the further processing for the just connected client
                RaiseEvent AddWorkerSocket(objWorkerSocket)
                objWorkerSocket.WaitForData()
                socAccepted = Nothing ' the worker owns the socket from here

                'Wait for more clients 
                'In asynchronous mode the 'BeginAccept' returns immediately but its processes in background
                RaiseEvent WriteLog("Listener socket back in Listen mode..waiting for new connection")

                ' Each callback arms exactly one new accept, so only one accept is pending at a
                ' time. It is armed before ClientConnected so accepting resumes however long the
                ' handlers take.
                m_socListener.BeginAccept(New AsyncCallback(AddressOf OnClientConnect), Nothing)
                bRearmed = True

                RaiseEvent ClientConnected(objWorkerSocket)
            Else
                RaiseEvent WriteLog("New connection cannot be processed as value of m_isListening is false")
                m_socWorker.Shutdown(SocketShutdown.Both)
                m_socWorker.Close()
            End If
        Catch ObjDisposed As ObjectDisposedException
            'Signalled that this thread is done processing
            'Can use this opportunity to raise events
            If (Not IsNothing(ar.AsyncState)) Then
                RaiseEvent WriteLog("Listening stopped on ObjectDisposedException" & vbCrLf & ObjDisposed.ToString)
                RaiseEvent ListeningStopped()
            Else
                If m_socListener.Connected Then
                    RaiseEvent WriteLog("Begin Accept called as 'ar' or 'ar.AsyncState' is 'nothing'")
                    m_socListener.BeginAccept(New AsyncCallback(AddressOf OnClientConnect), Nothing)
                Else
                    RaiseEvent WriteLog("Begin Accept not called though 'ar' or 'ar.AsyncState' is 'nothing' as m_socListener is not connected")
                End If
            End If

        Catch SocketExcept As SocketException
            If Not bRearmed AndAlso socAccepted IsNot Nothing Then
                socAccepted.Close()
            End If
            If m_socListener.Connected Then
                RaiseEvent WriteLog("Begin Accept called on SocketException")
                m_socListener.BeginAccept(New AsyncCallback(AddressOf OnClientConnect), Nothing)
            Else
                RaiseEvent WriteLog("Begin Accept called on SocketException despite socket not being connected")
                m_socListener.BeginAccept(New AsyncCallback(AddressOf OnClientConnect), Nothing)
            End If
        Catch ex As Exception
            If Not bRearmed AndAlso socAccepted IsNot Nothing Then
                socAccepted.Close()
                If m_isListening Then
                    Try
                        m_socListener.BeginAccept(New AsyncCallback(AddressOf OnClientConnect), Nothing)
                    Catch exAccept As Exception
                        RaiseEvent OnError(exAccept)
                    End Try
                End If
            End If
            RaiseEvent OnError(ex)
        End Try

    End Sub


End Class
