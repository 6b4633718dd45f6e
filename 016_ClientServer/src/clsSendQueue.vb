' Batches outgoing packets and raises SendBytes with merged buffers of up to 8192 bytes. Add
' queues packets and sends at once when SendAfterPkts is reached; otherwise a timer sends whatever
' is queued on each tick. Packets that do not fit in one batch are moved to a backlog that
' SendBackLog drains. The m_bIsSendingBkLog flag lets only one batch be in progress. It is set
' when a batch starts and cleared when SendBackLog finds the backlog empty, when an exception
' occurs, or when the timer sees 10 seconds pass without a send.
Imports ClassLibrary.mdlCommon
Imports Microsoft.VisualBasic.DateAndTime

Public Class clsSendQueue

    Event SendBytes(ByVal theSocPkt As clsSocketPacket)
    Event WriteLog(ByVal sMsg As String)

    ''' <summary>
    ''' Packets waiting to be batched, locked with Monitor while adding or taking a snapshot.
    ''' </summary>
    Private m_lstSocPkt As Generic.List(Of clsSocketPacket)
    ''' <summary>
    ''' Overflow from the last batch, waiting for SendBackLog.
    ''' </summary>
    Private m_lstToSend As Generic.List(Of clsSocketPacket)
    Private m_PktLastSentAt As Date
    Private m_iSendAfterPkts As Integer = 25
    Private m_iMilliSecondDiff As Integer = 100
    Private m_timer As System.Timers.Timer
    Private m_bSocketClosed As Boolean = False
    ''' <summary>
    ''' While True, neither Add nor the timer starts a new batch.
    ''' </summary>
    Private m_bIsSendingBkLog As Boolean = False
    Private m_bPktsInQ As Integer
    Private m_iSocketID As Integer

    Private m_NoofPktsAdded As Integer
    Private m_NoofPktsSent As Integer


    Public Property SendAfterPkts() As Integer
        Get
            Return m_iSendAfterPkts
        End Get
        Set(ByVal value As Integer)
            m_iSendAfterPkts = value
        End Set
    End Property

    Public Property MilliSecondDiff() As Integer
        Get
            Return m_iMilliSecondDiff
        End Get
        Set(ByVal value As Integer)
            m_iMilliSecondDiff = value
        End Set
    End Property

    Public Property SocketClosed() As Boolean
        Get
            Return m_bSocketClosed
        End Get
        Set(ByVal value As Boolean)
            m_bSocketClosed = value
        End Set
    End Property


    Public Property IsSendingBkLog() As Boolean
        Get
            Return m_bIsSendingBkLog
        End Get
        Set(ByVal value As Boolean)
            m_bIsSendingBkLog = value
        End Set
    End Property

    Public ReadOnly Property PktsInQ() As Integer
        Get
            Return m_lstSocPkt.Count
        End Get
    End Property


    ''' <summary>
    ''' The timer starts at once using the interval value held now, so later changes to
    ''' MilliSecondDiff do not alter the tick rate.
    ''' </summary>
    Public Sub New(Optional ByVal iSocketID As Integer = -1)
        Try
            m_iSocketID = iSocketID
            m_lstSocPkt = New Generic.List(Of clsSocketPacket)
            m_lstToSend = New Generic.List(Of clsSocketPacket)

            m_timer = New System.Timers.Timer
            AddHandler m_timer.Elapsed, AddressOf TriggerSend
            m_timer.Enabled = True
            m_timer.Interval = m_iMilliSecondDiff
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


    Public Sub Add(ByVal theSocPkt As clsSocketPacket)
        Try
            m_NoofPktsAdded += 1

            Threading.Monitor.Enter(m_lstSocPkt)
            m_lstSocPkt.Add(theSocPkt)
            Threading.Monitor.Exit(m_lstSocPkt)
            ' Reaching the threshold sends immediately with the timer paused; with the default of
            ' 25, the 25th queued packet triggers the batch.
            If m_lstSocPkt.Count >= m_iSendAfterPkts _
                AndAlso (Not m_bIsSendingBkLog) Then
                m_bIsSendingBkLog = True
                m_timer.Enabled = False
                SendFromAL()
                m_timer.Enabled = True
            End If

        Catch ex As Exception
            ErrorLog(ex)
            m_timer.Enabled = True
            m_bIsSendingBkLog = False
        End Try
    End Sub

    ''' <summary>
    ''' Sending the backlog may push overflow back into m_lstToSend, so repeated calls are needed
    ''' until it is empty, which finally releases the sending flag.
    ''' </summary>
    Public Sub SendBackLog()
        Try
            If m_lstToSend.Count > 0 Then
                Threading.Monitor.Enter(m_lstToSend)
                Dim TempLst As New Generic.List(Of clsSocketPacket)(m_lstToSend)
                m_lstToSend.Clear()
                Threading.Monitor.Exit(m_lstToSend)

                AddComprNSend(TempLst)
            Else
                m_bIsSendingBkLog = False
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The timer is stopped for the duration of the handler so that ticks do not overlap.
    ''' </summary>
    Private Sub TriggerSend(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs)
        Try
            m_timer.Enabled = False


            If m_lstSocPkt.Count > 0 AndAlso (Not m_bIsSendingBkLog) Then
                m_bIsSendingBkLog = True
                SendFromAL()
            Else
                Dim timeDiff As TimeSpan = Now.Subtract(m_PktLastSentAt)
                ' This also releases a batch flag that has stayed set with no send for 10 seconds,
                ' letting the next tick send again.
                If timeDiff.TotalSeconds >= 10 Then ' Haven't sent for more than 10 seconds
                    m_bIsSendingBkLog = False
                End If

                If m_lstSocPkt.Count > 0 Then
                    RaiseEvent WriteLog("Timer fired, but packets not sent. PktCount is " & m_lstSocPkt.Count & ". ToSendCount is " & m_lstToSend.Count)
                End If
            End If

            ' Once SocketClosed is set, the timer is not restarted.
            If Not m_bSocketClosed Then m_timer.Enabled = True
        Catch ex As Exception
            ErrorLog(ex)
            m_timer.Enabled = True
            m_bIsSendingBkLog = False
        End Try
    End Sub

    ''' <summary>
    ''' A copy is taken and the queue cleared under the lock, so Add can continue while the batch is
    ''' built.
    ''' </summary>
    Private Sub SendFromAL()
        Try
            Threading.Monitor.Enter(m_lstSocPkt)
            Dim lst As New Generic.List(Of clsSocketPacket)(m_lstSocPkt)
            m_lstSocPkt.Clear()
            Threading.Monitor.Exit(m_lstSocPkt)

            AddComprNSend(lst)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Packets are appended in order until the next one would exceed 8192 bytes. That packet and
    ''' all after it go to m_lstToSend. For example, three 3000-byte packets send 6000 bytes and
    ''' defer the third. A packet larger than 8192 bytes goes out alone. Nothing entries are skipped.
    ''' </summary>
    Private Sub AddComprNSend(ByVal lst As Generic.List(Of clsSocketPacket))
        Dim outBuff() As Byte
        Dim outSocketPkt As clsSocketPacket

        Try
            ' With the socket marked closed, the snapshot is discarded and those packets are never
            ' sent.
            If lst.Count > 0 AndAlso (Not m_bSocketClosed) Then

                ReDim outBuff(-1)

                For pktNo As Integer = 0 To lst.Count - 1
                    Dim SocPkt As clsSocketPacket
                    SocPkt = lst.Item(pktNo)
                    If Not SocPkt Is Nothing Then
                        If outBuff.Length = 0 OrElse (outBuff.Length + SocPkt.dataBuffer.Length) <= clsSocketPacket.cBUFFERSIZE Then
                            ' Buffer not overflown
                            m_NoofPktsSent += 1
                            outBuff = AddUp(outBuff, SocPkt.dataBuffer)
                        Else
                            ' Packet will overflow the buffer. Send only what has been added so far
                            m_lstToSend.AddRange(lst.GetRange(pktNo, lst.Count - pktNo))
                            Exit For
                        End If
                    End If
                Next

                ' The first entry carries the merged buffer, so its socket and ID go with the
                ' batch; if that entry is Nothing, the exception is logged and nothing is sent.
                outSocketPkt = lst.Item(0)  ' for PV etc details
                outSocketPkt.dataBuffer = outBuff
                ' TriggerSend reads this time for its 10-second check.
                m_PktLastSentAt = Now
                RaiseEvent SendBytes(outSocketPkt)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
End Class
