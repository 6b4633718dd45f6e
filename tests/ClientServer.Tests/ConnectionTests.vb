Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class ConnectionTests

    Private Shared Function FreePort(ByVal bUdp As Boolean) As Integer
        Dim soc As New Socket(AddressFamily.InterNetwork, If(bUdp, SocketType.Dgram, SocketType.Stream), If(bUdp, ProtocolType.Udp, ProtocolType.Tcp))
        soc.Bind(New IPEndPoint(IPAddress.Loopback, 0))
        FreePort = CType(soc.LocalEndPoint, IPEndPoint).Port
        soc.Close()
    End Function

    <Fact>
    Public Sub ListenerAcceptsClientsThatConnectWhileItStarts()
        Dim iPort As Integer = FreePort(False)
        Dim listener As New clsListener(iPort)
        Dim iConnected As Integer
        Dim early As New TcpClient, late As New TcpClient
        AddHandler listener.ClientConnected, Sub(w) Interlocked.Increment(iConnected)
        ' A client that is quick off the mark connects while ListeningStarted handlers still run.
        AddHandler listener.ListeningStarted, Sub()
                                                  early.Connect("127.0.0.1", iPort)
                                                  Thread.Sleep(500)
                                              End Sub
        Try
            Assert.True(listener.StartListen())
            late.Connect("127.0.0.1", iPort)
            Dim dtEnd As Date = Now.AddSeconds(10)
            While iConnected < 2 AndAlso Now < dtEnd : Thread.Sleep(20) : End While
            Assert.Equal(2, iConnected)
        Finally
            early.Close() : late.Close()
            listener.StopListening()
        End Try
    End Sub

    <Fact>
    Public Sub UdpClientKeepsReceivingAfterEmptyDatagram()
        Dim iPort As Integer = FreePort(True)
        Dim udp As New clsUDPClient
        Dim recd As New List(Of Byte())
        Dim arrived As New ManualResetEvent(False)
        AddHandler udp.SocketDataArrival, Sub(b)
                                              recd.Add(b)
                                              arrived.Set()
                                          End Sub
        Assert.True(udp.Connect("0.0.0.0", iPort))
        Using sender As New UdpClient
            sender.Send(New Byte() {}, 0, "127.0.0.1", iPort)
            Thread.Sleep(200)
            sender.Send(New Byte() {1, 2, 3}, 3, "127.0.0.1", iPort)
        End Using
        Assert.True(arrived.WaitOne(5000), "nothing after the empty datagram")
        Assert.Equal(New Byte() {1, 2, 3}, recd(0))
        udp.Disconnect()
    End Sub

    <Fact>
    Public Sub RepeatedFilePacketDoesNotLockOutOtherThreads()
        Dim pkts As New clsFilePackets
        For Each iSeq As Integer In New Integer() {0, 1, 1}
            Dim fd As New mdlCustom.FileData
            fd.FileName = "upd.exe"
            fd.SeqNo = iSeq
            fd.FileContent = New Byte() {CByte(10 + iSeq), CByte(20 + iSeq)}
            fd.NoOfBytes = 2
            pkts.Add(fd)
        Next
        Assert.Equal(New Byte() {10, 20, 11, 21}, pkts.GetAllBytes("upd.exe", New String() {}))
        Assert.Equal(4, pkts.BytesRecd)
        ' The next packet is handled on another receive thread.
        Dim other As Task(Of Byte()) = Task.Run(Function() pkts.GetAllBytes("upd.exe", New String() {}))
        Assert.True(other.Wait(5000), "second thread blocked")
        Assert.Equal(New Byte() {10, 20, 11, 21}, other.Result)
    End Sub

    <Fact>
    Public Sub UpdateNumberIsReadWhileAnotherReaderHasTheFileOpen()
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "cnv" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sDir)
        Try
            Dim chk As New clsChkNewVer
            Assert.True(chk.SaveUpdateNo(sDir, 7))
            Using reader As New FileStream(Path.Combine(sDir, "UpdNo.cnv"), FileMode.Open, FileAccess.Read, FileShare.Read)
                Assert.Equal(7, chk.ReadUpdateNo(sDir))
            End Using
        Finally
            Directory.Delete(sDir, True)
        End Try
    End Sub

End Class
