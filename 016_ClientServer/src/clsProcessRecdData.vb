' Splits a received byte stream into heartbeats and framed messages and hands each message body
' out through events. Each pass first tests for a six-byte heartbeat, then needs a complete
' compressed header, the body it announces, and an inner message header before the payload is cut
' out. A payload is handled either inline or on the thread pool through a separate
' clsProcessPacket, which calls back into ProcessPacket here. Bytes too short to form a frame are
' returned to the caller to keep for the next read.
Imports System.Runtime.InteropServices
Imports ClassLibrary.mdlCommon

Public Class clsProcessRecdData

    Event ProcessDataPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort)
    Event ProcessError()
    Event RecdHtBtPkt(ByVal dataBuffer() As Byte)
    Event EnableIdleTimer()

    ''' <summary>
    ''' Returns the unparsed trailing bytes when a header or body is still incomplete; otherwise
    ''' returns an empty array, including after an exception, which is also reported through
    ''' ProcessError.
    ''' </summary>
    Public Function ProcessRecdData(ByVal BytesRecd() As Byte, ByVal osBit As eOSBit, Optional ByVal SingleThread As Boolean = False) As Byte()
        Dim iSizeOfMsgHdrComp As Integer
        Dim iSizeOfMsgHdr As Integer
        Dim msgHdrComp As MSG_HEADERCOMP
        Dim Bytes2Process() As Byte
        Dim MsgHdr As MSG_HEADER
        Dim BytesActual() As Byte
        Dim bytHrtBt() As Byte
        Dim bHrtBt As Boolean
        Try
            Dim BytesRecdOrg() As Byte

            BytesRecdOrg = BytesRecd
            Do While BytesRecd.Length > 0
                ' Check for heartbeat
                If (BytesRecd.Length >= 6) Then
                    ' Only the first six bytes are tested; a heartbeat is removed from the front
                    ' and reported, and the loop restarts on the remainder.
                    ReDim bytHrtBt(5)
                    Array.Copy(BytesRecd, 0, bytHrtBt, 0, bytHrtBt.Length)
                    bHrtBt = IsHtBtPkt(bytHrtBt)
                    If bHrtBt Then
                        BytesRecd = ChopOff(BytesRecd, bytHrtBt.Length)
                        RaiseEvent RecdHtBtPkt(bytHrtBt)
                        Continue Do
                    End If
                End If

                iSizeOfMsgHdrComp = Marshal.SizeOf(msgHdrComp)
                ' Too few bytes for even the compressed header, so they go back to the caller
                ' unparsed.
                If BytesRecd.Length < iSizeOfMsgHdrComp Then Return BytesRecd


                iSizeOfMsgHdr = Marshal.SizeOf(MsgHdr)
                If BytesRecd.Length < (iSizeOfMsgHdrComp + iSizeOfMsgHdr) Then Return BytesRecd


                msgHdrComp = GetCompHdr(BytesRecd)

                ' The announced body length MsgCompLen plus the compressed header must all have
                ' arrived before the body is taken.
                If BytesRecd.Length < (msgHdrComp.MsgCompLen + iSizeOfMsgHdrComp) Then Return BytesRecd

                Bytes2Process = GetBytes2Process(BytesRecd, msgHdrComp, osBit)

                MsgHdr = GetMsgHdr(Bytes2Process)

                If Bytes2Process Is Nothing Then Exit Do

                If MsgHdr.MsgLen > 0 Then
                    ' MsgLen includes the message header, so it must be at least the header size
                    ' and fit inside the bytes obtained; otherwise the stream is treated as broken
                    ' and parsing stops.
                    If MsgHdr.MsgLen < iSizeOfMsgHdr OrElse MsgHdr.MsgLen > Bytes2Process.Length Then
                        RaiseEvent ProcessError()
                        Exit Do
                    End If
                    ' The payload is MsgLen minus the header: for example, MsgLen 50 with a
                    ' 10-byte header copies 40 bytes starting at offset 10.
                    ReDim BytesActual(MsgHdr.MsgLen - iSizeOfMsgHdr - 1)
                    Array.Copy(Bytes2Process, iSizeOfMsgHdr, BytesActual, 0, BytesActual.Length)

                    Dim oPacket As New clsProcessPacket
                    With oPacket
                        AddHandler .ProcessDataPacket, AddressOf ProcessPacket
                        .Bytes2Process = BytesActual
                        .MsgCd = MsgHdr.MsgCd

                        ' Inline handling keeps messages in arrival order; queued work items may
                        ' run concurrently and finish out of order.
                        If SingleThread Then
                            RaiseEvent EnableIdleTimer()
                            ProcessPacket(BytesActual, MsgHdr.MsgCd)
                        Else
                            System.Threading.ThreadPool.QueueUserWorkItem(AddressOf .ProcessPacket)
                        End If
                    End With
                End If
            Loop
        Catch ex As Exception
            RaiseEvent ProcessError()
        End Try
        Return New Byte() {}
    End Function

    ''' <summary>
    ''' Exceptions from ProcessDataPacket handlers are swallowed, so they do not escape into the
    ''' thread-pool item or the receive loop.
    ''' </summary>
    Private Sub ProcessPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort)
        Try
            RaiseEvent ProcessDataPacket(Bytes2Process, MsgCd)
        Catch ex As Exception

        End Try
    End Sub

End Class
