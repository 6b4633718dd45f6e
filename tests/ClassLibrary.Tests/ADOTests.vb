Imports System.Net
Imports System.Net.Sockets

Public Class ADOTests

    <Fact>
    Public Sub OpenWithAnotherConnectionStringConnectsThere()
        Dim server As New TcpListener(IPAddress.Loopback, 0)
        server.Start()
        Dim ado As New clsADO
        Try
            ' Nothing listens on port 1: the first open fails but leaves its connection behind.
            Assert.ThrowsAny(Of Exception)(Function() ado.Open("Data Source=127.0.0.1,1;Connect Timeout=1"))
            Assert.ThrowsAny(Of Exception)(Function() ado.Open("Data Source=127.0.0.1," & CType(server.LocalEndpoint, IPEndPoint).Port & ";Connect Timeout=1"))
            Assert.True(server.Pending(), "the second server was not asked")
        Finally
            server.Stop()
        End Try
    End Sub

End Class
