' Holds a socket, its ID, an 8192-byte buffer and a remote endpoint that starts as any address on
' port 0.
Imports System.Net
Imports System.Net.Sockets

Public Class clsUDPSocketPacket
    Public thisSocket As Socket
    Public Const cBUFFERSIZE As Integer = 8192
    Public dataBuffer() As Byte
    Public socketID As Integer

    Public RemoteEndPoint As EndPoint

    Public Sub New()
        Try
            ReDim dataBuffer(cBUFFERSIZE - 1)

            RemoteEndPoint = New IPEndPoint(IPAddress.Any, 0)
        Catch ex As Exception

        End Try
    End Sub

End Class
