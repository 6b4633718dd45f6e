Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Runtime.InteropServices

Public Class FramingTests

    ''' <summary>
    ''' A frame as SendMsg2Server/SendMsg2Client build it (MSG_HEADER with MsgLen counting the
    ''' header) and as SendFromQueue sends it (CompressData).
    ''' </summary>
    Private Shared Function Frame(ByVal payload As Byte(), ByVal code As UShort) As Byte()
        Dim hdr As New MSG_HEADER
        hdr.MsgCd = code
        hdr.MsgLen = CUShort(payload.Length + Marshal.SizeOf(hdr))
        Return mdlCommon.CompressData(mdlCommon.AddUp(mdlCommon.Struct2Bytes(hdr), payload), mdlCommon.GetOSVersion())
    End Function

    <Fact>
    Public Sub StreamSplitAcrossChunksIsDeframedInOrder()
        Dim aText As Byte() = System.Text.Encoding.ASCII.GetBytes(New String("A"c, 3000))
        Dim noise(99) As Byte
        Call New Random(7).NextBytes(noise)
        Dim f1 As Byte() = Frame(aText, 101)
        Dim f2 As Byte() = Frame(noise, 102)
        Assert.True(f1.Length < aText.Length)                 ' compressed through zlib
        Assert.Equal(4 + 4 + noise.Length, f2.Length)        ' incompressible: sent raw

        Dim stream As Byte() = mdlCommon.AddUp(mdlCommon.AddUp(f1, New Byte() {&HFF, 72, 116, 66, 116, 3}), f2)
        Dim cut As Integer = f1.Length + 3                   ' inside the heartbeat
        Dim chunk1(cut - 1) As Byte
        Array.Copy(stream, chunk1, cut)

        Dim recd As New List(Of KeyValuePair(Of UShort, Byte()))
        Dim iHtBt As Integer
        Dim proc As New clsProcessRecdData
        AddHandler proc.ProcessDataPacket, Sub(b, cd) recd.Add(New KeyValuePair(Of UShort, Byte())(cd, b))
        AddHandler proc.RecdHtBtPkt, Sub(b) iHtBt += 1

        Dim left As Byte() = proc.ProcessRecdData(chunk1, mdlCommon.GetOSVersion(), True)
        Assert.Equal(1, recd.Count)
        Assert.Equal(3, left.Length)
        left = proc.ProcessRecdData(mdlCommon.AddUp(left, mdlCommon.ChopOff(stream, cut)), mdlCommon.GetOSVersion(), True)

        Assert.Empty(left)
        Assert.Equal(1, iHtBt)
        Assert.Equal(2, recd.Count)
        Assert.Equal(CUShort(101), recd(0).Key)
        Assert.Equal(aText, recd(0).Value)
        Assert.Equal(CUShort(102), recd(1).Key)
        Assert.Equal(noise, recd(1).Value)
    End Sub

    <Fact>
    Public Sub StructureGoesClientToServerAndBack()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim iPort As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        Dim server As New clsListener1(iPort, bXtremServer:=True)
        Dim client As New clsClient
        Dim connected As New ManualResetEvent(False)
        Dim atServer As New ManualResetEvent(False)
        Dim atClient As New ManualResetEvent(False)
        Dim stServer As PktRecd, stClient As PktRecd
        Dim iServerCd As UShort, iClientCd As UShort

        AddHandler server.ProcessDataPacket,
            Sub(id, b, cd)
                stServer = CType(mdlCommon.Bytes2Struct(b, GetType(PktRecd)), PktRecd)
                iServerCd = cd
                atServer.Set()
                Dim stReply As PktRecd = stServer
                stReply.SeqNo += 1
                mdlCommon.SendMsg2Client(server(id), mdlCommon.Struct2Bytes(stReply), CUShort(cd + 1))
            End Sub
        AddHandler client.SocketConnected, Sub() connected.Set()
        AddHandler client.ProcessDataPacket,
            Sub(b, cd)
                stClient = CType(mdlCommon.Bytes2Struct(b, GetType(PktRecd)), PktRecd)
                iClientCd = cd
                atClient.Set()
            End Sub
        Try
            server.Start()
            Assert.True(server.IsListening)
            client.Connect("127.0.0.1", iPort)
            Assert.True(connected.WaitOne(10000), "not connected")

            Dim st As New PktRecd
            st.SeqNo = 41
            st.FileName = "Margin Report.csv"
            Assert.True(mdlCommon.SendMsg2Server(client, mdlCommon.Struct2Bytes(st), 5001))

            Assert.True(atServer.WaitOne(10000), "server got nothing")
            Assert.Equal(CUShort(5001), iServerCd)
            Assert.Equal(41, stServer.SeqNo)
            Assert.Equal("Margin Report.csv", stServer.FileName)

            Assert.True(atClient.WaitOne(10000), "client got nothing")
            Assert.Equal(CUShort(5002), iClientCd)
            Assert.Equal(42, stClient.SeqNo)
            Assert.Equal("Margin Report.csv", stClient.FileName)
        Finally
            client.Disconnect("test over")
            server.StopListening()
        End Try
    End Sub

    <Fact>
    Public Sub UncompressedSendIsReportedAsSent()
        ' As 028 connects: no XtremServer, so the frame goes out as it is.
        Dim server As New TcpListener(IPAddress.Loopback, 0)
        server.Start()
        Dim client As New clsClient
        Dim connected As New ManualResetEvent(False), sent As New ManualResetEvent(False)
        Dim aSent As Byte() = Nothing
        AddHandler client.SocketConnected, Sub() connected.Set()
        AddHandler client.DataSent, Sub(b)
                                        aSent = b
                                        sent.Set()
                                    End Sub
        Try
            client.Connect("127.0.0.1", CType(server.LocalEndpoint, IPEndPoint).Port, False)
            Assert.True(connected.WaitOne(10000), "not connected")
            Dim aFrame As Byte() = {9, 0, &H89, &H13, 1, 2, 3, 4, 5}
            Assert.True(client.SendFromQueue(aFrame))
            Assert.True(sent.WaitOne(10000), "no DataSent")
            Assert.Equal(aFrame, aSent)
        Finally
            client.Disconnect("test over")
            server.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub DummyPacketShowsItsNumberAndMessage()
        Dim st As New DummyPkt With {.PktNo = 7, .Msg = "Server busy"}
        Assert.Equal("7 - Server busy", String.Format("{0}", mdlCommon.Bytes2Struct(mdlCommon.Struct2Bytes(st), GetType(DummyPkt))))
    End Sub

End Class
