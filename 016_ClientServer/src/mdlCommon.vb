Option Strict Off
Option Explicit On

Imports System.Buffer
Imports System.Text
Imports System.BitConverter
Imports System.Security
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports ClassLibrary

Public Module mdlCommon

    ''' <summary>
    ''' Treats a socket as closed by the peer when a 10 ms read poll reports it readable yet
    ''' Available is 0. An idle open socket with nothing to read returns True. Nothing, a disposed
    ''' socket or any other exception gives False.
    ''' </summary>
    Public Function Connected(ByVal Skt As System.Net.Sockets.Socket) As Boolean
        Try
            If Skt Is Nothing Then Return False
            Dim isMsgAvailable As Boolean = Skt.Poll(10000, SelectMode.SelectRead)
            If Skt Is Nothing Then Return False
            Dim cntMsg As Integer = Skt.Available
            Return Not (isMsgAvailable AndAlso cntMsg = 0)
        Catch ex As ObjectDisposedException
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks whether the buffer starts with the fixed five-byte signature below. A buffer shorter
    ''' than five bytes, or Nothing, makes Array.Copy throw, which gives False.
    ''' </summary>
    Public Function IsHtBtPkt(ByVal BytesRecd As Byte()) As Boolean
        Dim aBytes As Byte()
        Try
            ReDim aBytes(4)
            Array.Copy(BytesRecd, 0, aBytes, 0, aBytes.Length)
            Return ArraysEqual(aBytes, New Byte() {255, 72, 116, 66, 116})
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same test against a four-byte signature. Only the first four bytes are examined, so any
    ''' trailing payload does not affect the result.
    ''' </summary>
    Public Function IsUpdPropPkt(ByVal BytesRecd As Byte()) As Boolean
        Dim aBytes As Byte()
        Try
            ReDim aBytes(3)
            Array.Copy(BytesRecd, 0, aBytes, 0, aBytes.Length)
            Return ArraysEqual(aBytes, New Byte() {255, 244, 68, 107})
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' Compares two byte arrays
    Private Function ArraysEqual(ByVal first As Byte(), ByVal second As Byte()) As Boolean
        ' The same reference counts as equal, and that includes both arguments being Nothing.
        If first Is second Then Return True
        If first Is Nothing OrElse second Is Nothing Then Return False

        If (first.Length <> second.Length) Then Return False

        For i As Integer = 0 To first.Length - 1
            If (first(i) <> second(i)) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Marshals a structure into a byte array of its unmanaged size by way of a temporary unmanaged
    ''' block. The block is freed once the bytes are copied back. Any failure returns Nothing.
    ''' </summary>
    Public Function Struct2Bytes(ByVal MyType As Object) As Byte()
        Try
            Dim iSize As Integer = Marshal.SizeOf(MyType)
            Dim p As IntPtr = Marshal.AllocHGlobal(iSize)
            ' A string field never set (Nothing) is skipped by the marshaller; the buffer is cleared
            ' first so it goes out as zeros rather than whatever the memory held.
            Marshal.Copy(New Byte(iSize - 1) {}, 0, p, iSize)
            ' False is passed because the block is freshly cleared and holds no earlier structure
            ' to release.
            Marshal.StructureToPtr(MyType, p, False)
            Dim aBytes As Byte() = New Byte(iSize - 1) {}
            Marshal.Copy(p, aBytes, 0, iSize)
            Marshal.FreeHGlobal(p)
            Return aBytes
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function Bytes2Struct(ByVal Buff As Byte(), ByVal MyType As Type) As Object
        Try
            ' Pinning stops the garbage collector from moving Buff while PtrToStructure reads from
            ' its address. Buff must hold at least the structure's unmanaged size.
            Dim handle As GCHandle = GCHandle.Alloc(Buff, GCHandleType.Pinned)
            Dim tmp As Object = Marshal.PtrToStructure(handle.AddrOfPinnedObject(), MyType)
            handle.Free()
            Return tmp
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' ASCII encoding turns characters above 127 into question marks. A Nothing string lands in the
    ''' Catch and gives an empty array.
    ''' </summary>
    Public Function Str2Bytes(ByVal sText As String) As Byte()
        Try
            Return Encoding.ASCII.GetBytes(sText)
        Catch ex As Exception
            Return New Byte() {}
        End Try
    End Function

    ''' <summary>
    ''' Bytes above 127 decode as question marks, and Nothing gives an empty string.
    ''' </summary>
    Public Function Bytes2Str(ByVal bytes As Byte()) As String
        Try
            Return Encoding.ASCII.GetString(bytes)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Concatenates the two arrays: a 4-byte and a 6-byte array give a 10-byte array with the first
    ''' array's bytes in front. Nothing for either argument returns Nothing.
    ''' </summary>
    Public Function AddUp(ByVal aBytes1 As Byte(), ByVal aBytes2 As Byte()) As Byte()
        Try
            Dim aBytes3(aBytes1.Length + aBytes2.Length - 1) As Byte
            System.Array.Copy(aBytes1, 0, aBytes3, 0, aBytes1.Length)
            System.Array.Copy(aBytes2, 0, aBytes3, aBytes1.Length, aBytes2.Length)
            Return aBytes3
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Drops the first iBytes2Remove bytes. The count is clamped to the length, so removing 10 from
    ''' 6 bytes gives an empty array rather than an error.
    ''' </summary>
    Public Function ChopOff(ByVal aBytes1 As Byte(), ByVal iBytes2Remove As Integer) As Byte()
        Dim aBytes2 As Byte()

        Try
            iBytes2Remove = Math.Min(aBytes1.Length, iBytes2Remove)
            ReDim aBytes2(aBytes1.Length - iBytes2Remove - 1)
            Array.Copy(aBytes1, iBytes2Remove, aBytes2, 0, aBytes2.Length)
            Return aBytes2
        Catch ex As Exception
            Return New Byte() {}
        End Try
    End Function

    ''' <summary>
    ''' Drops as many leading bytes as aBytes2 has, ignoring what those bytes contain. If aBytes2 is
    ''' as long as aBytes1 or longer, the result is empty.
    ''' </summary>
    Public Function ChopOff(ByVal aBytes1 As Byte(), ByVal aBytes2 As Byte()) As Byte()
        Dim aBytes3 As Byte()

        Try
            If aBytes2.Length < aBytes1.Length Then
                ReDim aBytes3(aBytes1.Length - aBytes2.Length - 1)
                Array.Copy(aBytes1, aBytes2.Length, aBytes3, 0, aBytes3.Length)
                Return aBytes3
            Else
                Return New Byte() {}
            End If

        Catch ex As Exception
            Return New Byte() {}
        End Try
    End Function

    ''' <summary>
    ''' Compresses with the wrapper that matches oCurrOSBit and, on Z_OK, frames the result with a
    ''' MSG_HEADERCOMP. Any other status is logged with the wrapper's exception and gives Nothing.
    ''' </summary>
    Public Function CompressData(ByVal Bytes2Send As Byte(), Optional oCurrOSBit As eOSBit = eOSBit.Bit32) As Byte()
        Dim stResults As New zLibResult
        Try
            Dim oz32 As clsZLib
            Dim oz64 As clsZLib64

            If oCurrOSBit = eOSBit.Bit32 Then
                oz32 = New clsZLib
                stResults = oz32.CompByteArray(Bytes2Send)
            ElseIf oCurrOSBit = eOSBit.Bit64 Then
                oz64 = New clsZLib64
                stResults = oz64.CompByteArray(Bytes2Send)
            End If

            If stResults.iResult = enumzLibResult.Z_OK Then
                ' The original bytes are passed along so the header can record the uncompressed
                ' length and fall back to sending them raw.
                Return PrefixWithCompHdr(Bytes2Send, stResults.byteResult)
            Else
                ErrorLog(stResults.excResult)
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the compression header from the front of CompBytes and hands off to GetBytes2Process.
    ''' CompBytes is passed ByVal, so the ByRef trimming in that routine changes only this local
    ''' copy, not the caller's array.
    ''' </summary>
    Public Function UncompressData(ByVal CompBytes As Byte(), oCurrOSBit As eOSBit) As Byte()
        Try
            Dim stCompData As MSG_HEADERCOMP
            stCompData = GetCompHdr(CompBytes)

            Return GetBytes2Process(CompBytes, stCompData, oCurrOSBit)

        Catch ex As Exception
            MsgBox(ex.ToString)
            Return New Byte() {}
        End Try
    End Function

    ''' <summary>
    ''' For headerless zlib data. With a start index of 0, DeCompressData uses the whole of
    ''' CompBytes, so iLen serves only as the expected uncompressed size.
    ''' </summary>
    Public Function UncompressData(ByVal CompBytes As Byte(), ByVal iLen As Integer, Optional oCurrOSBit As eOSBit = eOSBit.Bit32) As Byte()
        Try
            Return DeCompressData(iLen, iLen, 0, CompBytes, oCurrOSBit)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the wire form: a header whose MsgLen is the original length, followed by the payload.
    ''' If compression helped, say 500 bytes down to 120, MsgCompLen is 120 and the compressed bytes
    ''' follow. If it did not, say 10 bytes up to 18, MsgCompLen equals MsgLen (10) and the original
    ''' bytes follow raw. That equality is what GetBytes2Process tests for.
    ''' </summary>
    Public Function PrefixWithCompHdr(ByVal OrgBytes As Byte(), ByVal ComprBytes As Byte()) As Byte()
        Try
            Dim stCompData As New MSG_HEADERCOMP
            Dim ReqBytes As Byte()
            stCompData.MsgLen = OrgBytes.Length
            If OrgBytes.Length > ComprBytes.Length Then
                ' CUShort throws OverflowException above 65535, which lands in the Catch and
                ' returns Nothing.
                stCompData.MsgCompLen = CUShort(ComprBytes.Length)
                ReqBytes = Struct2Bytes(stCompData)
                Return AddUp(ReqBytes, ComprBytes)
            Else
                stCompData.MsgCompLen = stCompData.MsgLen
                ReqBytes = Struct2Bytes(stCompData)
                Return AddUp(ReqBytes, OrgBytes)
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Unmarshals a MSG_HEADERCOMP from as many leading bytes as the structure's unmanaged size. A
    ''' shorter buffer makes Array.Copy throw, which returns Nothing.
    ''' </summary>
    Public Function GetCompHdr(ByVal BytesRecd As Byte()) As MSG_HEADERCOMP
        Dim stCompMsgHeader As MSG_HEADERCOMP = Nothing, aBytes As Byte(), ret As New MSG_HEADERCOMP
        Try
            ReDim aBytes(Marshal.SizeOf(stCompMsgHeader) - 1)

            Array.Copy(BytesRecd, 0, aBytes, 0, aBytes.Length)
            stCompMsgHeader = CType(Bytes2Struct(aBytes, ret.GetType), MSG_HEADERCOMP)
            Return stCompMsgHeader
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads a MSG_HEADER from exactly the first four bytes, the size this code assumes for that
    ''' header. Shorter input returns Nothing.
    ''' </summary>
    Public Function GetMsgHdr(ByVal BytesRecd As Byte()) As MSG_HEADER
        Dim stMsgHeader As MSG_HEADER, aBytes As Byte(), ret As New MSG_HEADER
        Try
            ReDim aBytes(3)
            Array.Copy(BytesRecd, 0, aBytes, 0, aBytes.Length)
            stMsgHeader = CType(Bytes2Struct(aBytes, ret.GetType), MSG_HEADER)
            Return stMsgHeader
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Extracts one message that follows its compression header. Through ByRef it also advances
    ''' BytesRecd past the header and payload, so any data after them is left for the next call.
    ''' </summary>
    Public Function GetBytes2Process(ByRef BytesRecd() As Byte, ByVal stCompMsgHdr As MSG_HEADERCOMP, Optional oCurrOSBit As eOSBit = eOSBit.Bit32) As Byte()
        Try
            Dim iCurrPos As Integer
            Dim aDecrypt As Byte(), aRemove As Byte(), aDecompressed As Byte()

            ' Example: with header size H, MsgLen 500, MsgCompLen 120 and a buffer of H+120+30
            ' bytes, the call returns 500 decompressed bytes and BytesRecd keeps the last 30.
            iCurrPos = Marshal.SizeOf(stCompMsgHdr)
            ' aRemove stays zero-filled; only its length, the header size, is used when trimming.
            ReDim aRemove(iCurrPos - 1)

            ' Equal lengths mark a payload that was sent uncompressed, so it is copied out as it
            ' is.
            If stCompMsgHdr.MsgLen = stCompMsgHdr.MsgCompLen Then
                ReDim aDecrypt(stCompMsgHdr.MsgLen - 1)
                Array.Copy(BytesRecd, iCurrPos, aDecrypt, 0, aDecrypt.Length)
                ' ChopOff uses only the length of this concatenation (payload plus header), never
                ' its contents.
                BytesRecd = ChopOff(BytesRecd, AddUp(aDecrypt, aRemove))
                Return aDecrypt
            Else
                aDecompressed = DeCompressData(stCompMsgHdr.MsgCompLen, stCompMsgHdr.MsgLen, iCurrPos, BytesRecd, oCurrOSBit)
                BytesRecd = ChopOff(BytesRecd, stCompMsgHdr.MsgCompLen + aRemove.Length)
                Return aDecompressed
            End If

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ' Note: The values of iMsgCompLen, iMsgLen, iStartAt have to be -
    '   a.  iMsgCompLen has to be the no of bytes the compressed-bytes occupy
    '   b.  iMsgLen has to be the no of bytes the uncompressed-bytes occupy
    '   c.  iStartAt has to be the index from where we want to uncompress data
    Private Function DeCompressData(ByVal iMsgCompLen As Integer, ByVal iMsgLen As Integer, _
                                    ByVal iStartAt As Integer, _
                                    ByVal BytesRecd As Byte(), Optional oCurrOSBit As eOSBit = eOSBit.Bit32) As Byte()
        ' Returns the decompressed bytes on Z_OK and Nothing on a zlib error status. It returns an
        ' empty array when an exception is raised inside the Try.
        Dim CompressedBytes As Byte()
        Dim DecompressedBytes As Byte() = New Byte() {}
        Try
            ReDim CompressedBytes(iMsgCompLen - 1)
            Dim byteVar As Byte() = New Byte(iStartAt - 1) {}
            ' With iStartAt at 0, the whole buffer goes to zlib and iMsgCompLen is ignored.
            ' Otherwise exactly iMsgCompLen bytes are taken starting at iStartAt.
            If iStartAt > 0 Then
                Array.Copy(BytesRecd, iStartAt, CompressedBytes, 0, CompressedBytes.Length)
            Else
                CompressedBytes = BytesRecd
            End If

            Dim stResults As New zLibResult
            Dim oz32 As clsZLib
            Dim oz64 As clsZLib64

            ' oCurrOSBit picks the zlib.dll or zlib64.dll wrapper; both need iMsgLen to be the
            ' exact uncompressed size.
            If oCurrOSBit = eOSBit.Bit32 Then
                oz32 = New clsZLib
                stResults = oz32.DecompByteArray(CompressedBytes, iMsgLen)
            ElseIf oCurrOSBit = eOSBit.Bit64 Then
                oz64 = New clsZLib64
                stResults = oz64.DecompByteArray(CompressedBytes, iMsgLen)
            End If

            If stResults.iResult = enumzLibResult.Z_OK Then
                DecompressedBytes = stResults.byteResult
                Return DecompressedBytes
            Else
                ErrorLog(stResults.excResult)
                Return Nothing
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return DecompressedBytes
    End Function

    Public Function GetIPAddress(ByVal value As String) As UInt32
        Try
            If Not value Is Nothing Then
                value = value.Trim
                If value.Length < 7 Then Return 0
                ' For an IPv6 address, only the first four of its sixteen bytes are read.
                Return BitConverter.ToUInt32(IPAddress.Parse(value).GetAddressBytes, 0)
            End If
        Catch F As FormatException
            Return 0
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Frames the payload with a MSG_HEADER whose MsgLen counts header plus payload, then queues it
    ''' on the worker socket and returns SendFromQueue's result. A frame over 65535 bytes overflows
    ''' CUShort; the error is logged and the function falls through to False.
    ''' </summary>
    Public Function SendMsg2Client(ByVal objServer As clsWorkerSockets, ByVal Bytes2Send As Byte(), ByVal MsgCd As UShort) As Boolean
        Try
            Dim msg As New MSG_HEADER

            msg.MsgCd = MsgCd
            msg.MsgLen = CUShort(Bytes2Send.Length + (Marshal.SizeOf(msg)))
            Bytes2Send = AddUp(Struct2Bytes(msg), Bytes2Send)
            Return objServer.SendFromQueue(Bytes2Send)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same framing toward the server. It returns True once the data is queued, whatever
    ''' SendFromQueue reports, and False only when framing or queuing throws.
    ''' </summary>
    Public Function SendMsg2Server(ByVal objClient As clsClient, ByVal oData2Send As Byte(), ByVal MsgCode As UShort) As Boolean
        Try
            Dim Data2Send As Byte(), stMsgHeader As New MSG_HEADER
            stMsgHeader.MsgCd = MsgCode
            stMsgHeader.MsgLen = CUShort(oData2Send.Length + (Marshal.SizeOf(stMsgHeader)))
            Data2Send = AddUp(Struct2Bytes(stMsgHeader), oData2Send)
            objClient.SendFromQueue(Data2Send)
            Return True
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Passed as oCurrOSBit, the result selects between the zlib.dll and zlib64.dll wrappers.
    ''' </summary>
    Public Function GetOSVersion() As eOSBit
        Try
            ' The zlib library loaded matches the process, not the OS.
            If Environment.Is64BitProcess Then
                Return eOSBit.Bit64
            Else
                Return eOSBit.Bit32
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return eOSBit.Bit32
        End Try
    End Function

End Module
