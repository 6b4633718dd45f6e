' Carries a socket, its ID and a data buffer preallocated at 8192 bytes, the same limit
' clsSendQueue uses for each batch.
Imports System.Net.Sockets

Public Class clsSocketPacket

    Public thisSocket As Socket
    Public Const cBUFFERSIZE As Integer = 8192
    Public dataBuffer() As Byte
    Public socketID As Integer

    Public OrgBytes() As Byte

    Public Sub New()
        Try
            ReDim dataBuffer(cBUFFERSIZE - 1)
        Catch ex As Exception

        End Try
    End Sub
End Class
