Imports System.Runtime.InteropServices
Imports ClassLibrary.mdlCommon
Public Module mdlCommon
    ''' <summary>
    ''' Copies a structure's marshalled layout into a new array of Marshal.SizeOf bytes by way of a
    ''' temporary unmanaged buffer; any failure is logged and Nothing returned.
    ''' </summary>
    Public Function Struct2Bytes(ByVal MyType As Object) As Byte()
        Try
            Dim iLen As Integer
            Dim iPtr As IntPtr
            Dim bytePtr() As Byte

            iLen = Marshal.SizeOf(MyType)
            iPtr = Marshal.AllocHGlobal(iLen)
            ' A string field never set (Nothing) is skipped by the marshaller; the buffer is cleared
            ' first so it goes out as zeros rather than whatever the memory held.
            Marshal.Copy(New Byte(iLen - 1) {}, 0, iPtr, iLen)
            ' False because the freshly zeroed buffer holds no earlier structure whose owned
            ' memory would need freeing first.
            Marshal.StructureToPtr(MyType, iPtr, False)
            ReDim bytePtr(iLen - 1)
            Marshal.Copy(iPtr, bytePtr, 0, iLen)
            Marshal.FreeHGlobal(iPtr)
            Return bytePtr
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads a MyType value from the start of Buff, so Buff must hold at least
    ''' Marshal.SizeOf(MyType) bytes; pinning keeps the array from moving while its address is in
    ''' use.
    ''' </summary>
    Public Function Bytes2Struct(ByVal Buff() As Byte, ByVal MyType As Type) As Object
        Try
            Dim handle As GCHandle = GCHandle.Alloc(Buff, GCHandleType.Pinned)
            Dim objRead As Object

            objRead = Marshal.PtrToStructure(handle.AddrOfPinnedObject(), MyType)
            handle.Free()

            Return objRead
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Concatenates two arrays: 3 bytes followed by 2 bytes give a 5-byte array in which aBytes2
    ''' starts at index 3.
    ''' </summary>
    Public Function AddUp(ByVal aBytes1() As Byte, ByVal aBytes2() As Byte) As Byte()
        Dim aRet() As Byte

        Try
            ReDim aRet(aBytes1.Length + aBytes2.Length - 1)
            System.Array.Copy(aBytes1, 0, aRet, 0, aBytes1.Length)
            System.Array.Copy(aBytes2, 0, aRet, aBytes1.Length, aBytes2.Length)
            Return aRet
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Drops the first iBytes2Remove bytes: from 10 bytes with 4 removed, the 6 bytes from index 4
    ''' onward remain. Removing every byte gives an empty array, and removing more than the length
    ''' makes the ReDim fail, so Nothing is returned.
    ''' </summary>
    Public Function ChopOff(ByVal aBytes1() As Byte, ByVal iBytes2Remove As Integer) As Byte()
        Dim aRet() As Byte

        Try
            ReDim aRet(aBytes1.Length - iBytes2Remove - 1)
            System.Array.Copy(aBytes1, iBytes2Remove, aRet, 0, aRet.Length)
            Return aRet
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only aBytes2's length matters: that many leading bytes are dropped, and the contents are
    ''' never compared.
    ''' </summary>
    Public Function ChopOff(ByVal aBytes1() As Byte, ByVal aBytes2() As Byte) As Byte()
        Dim aRet() As Byte

        Try
            ReDim aRet(aBytes1.Length - aBytes2.Length - 1)
            System.Array.Copy(aBytes1, aBytes2.Length, aRet, 0, aRet.Length)
            Return aRet
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Selects the zlib binding; callers here test only for Bit32, so None and Bit64 both take the
    ''' zlib64.dll path.
    ''' </summary>
    Public Enum eOSBit As Short
        None = 0
        Bit32 = 1
        Bit64 = 2
    End Enum

    ''' <summary>
    ''' Takes one frame, which starts with a ComprMsgHdr, off the front of BytesRecd and returns its
    ''' payload uncompressed; BytesRecd is replaced by what remains after it.
    ''' </summary>
    Public Function GetBytes2Process(ByRef BytesRecd() As Byte, ByVal stCompMsgHdr As mdlStructureServer.ComprMsgHdr, ByVal oCurrOSBit As eOSBit) As Byte()
        Try
            Dim iHdrLen As Integer
            Dim oMsgBytes() As Byte
            Dim oMsgCompBytes() As Byte

            Dim iPrfix(3) As Byte

            iHdrLen = Runtime.InteropServices.Marshal.SizeOf(stCompMsgHdr)

            ' Equal lengths mark a payload that PrefixWithCompHdr sent without compression, so it
            ' is copied out as is.
            If stCompMsgHdr.MsgLen = stCompMsgHdr.MsgCompLen Then

                ReDim oMsgBytes(stCompMsgHdr.MsgLen - 1)
                Array.Copy(BytesRecd, iHdrLen, oMsgBytes, 0, oMsgBytes.Length)
                ' Removes the payload length plus four bytes, since iPrfix is a four-byte zero
                ' array used only for its length: a 250-byte buffer with a 100-byte payload is
                ' left with 146 bytes.
                BytesRecd = ChopOff(BytesRecd, AddUp(oMsgBytes, iPrfix))
                Return oMsgBytes

            Else

                ReDim oMsgCompBytes(stCompMsgHdr.MsgCompLen - 1)
                Array.Copy(BytesRecd, iHdrLen, oMsgCompBytes, 0, oMsgCompBytes.Length)

                If oCurrOSBit = eOSBit.Bit32 Then
                    'Uncompress using 32 Bit Code
                    Dim oz32Io As New clsZLib
                    Dim oz32Rslt As clsZLib.zLibResult
                    ' MsgLen is the uncompressed size, which DecompByteArray uses as its output
                    ' buffer size.
                    oz32Rslt = oz32Io.DecompByteArray(oMsgCompBytes, stCompMsgHdr.MsgLen)

                    oMsgBytes = oz32Rslt.byteResult
                    ' The frame is consumed before the status check, so a failed decompression
                    ' still advances BytesRecd and then returns Nothing.
                    BytesRecd = ChopOff(BytesRecd, AddUp(oMsgCompBytes, iPrfix))
                    If oz32Rslt.iResult <> clsZLib.enumzLibResult.Z_OK Then Return Nothing
                Else
                    'Uncompress using 64 Bit Code
                    Dim oz64Io As New clsZLib64
                    Dim oz64Rslt As clsZLib64.zLibResult
                    oz64Rslt = oz64Io.DecompByteArray64(oMsgCompBytes, stCompMsgHdr.MsgLen)

                    oMsgBytes = oz64Rslt.byteResult
                    BytesRecd = ChopOff(BytesRecd, AddUp(oMsgCompBytes, iPrfix))
                    If oz64Rslt.iResult <> clsZLib64.enumzLibResult.Z_OK Then Return Nothing
                End If
                Return oMsgBytes

            End If
        Catch
            ' Any exception returns Nothing without logging, and BytesRecd keeps whatever it held
            ' when the exception was raised.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the MsgLen bytes that follow a MSGHEADER at the start of BytesRecd; unlike the
    ''' compressed overload, it never reassigns BytesRecd despite the ByRef.
    ''' </summary>
    Public Function GetBytes2Process(ByRef BytesRecd() As Byte, ByVal stMsgHdr As mdlStructureServer.MSGHEADER) As Byte()
        Try
            Dim iHdrLen As Integer
            Dim oMsgBytes() As Byte

            iHdrLen = Runtime.InteropServices.Marshal.SizeOf(stMsgHdr)

            ReDim oMsgBytes(stMsgHdr.MsgLen - 1)
            Array.Copy(BytesRecd, iHdrLen, oMsgBytes, 0, oMsgBytes.Length)
            Return oMsgBytes
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Decodes the leading Marshal.SizeOf(ComprMsgHdr) bytes; if BytesRecd is shorter, the copy
    ''' throws and the default-valued header is returned without logging.
    ''' </summary>
    Public Function GetCompHdr(ByVal BytesRecd() As Byte) As mdlStructureServer.ComprMsgHdr
        Dim aBytes2Read() As Byte
        Dim stHdr As New mdlStructureServer.ComprMsgHdr, stRetHdr As mdlStructureServer.ComprMsgHdr

        Try
            ReDim aBytes2Read(Runtime.InteropServices.Marshal.SizeOf(stHdr) - 1)
            Array.Copy(BytesRecd, 0, aBytes2Read, 0, aBytes2Read.Length)
            stRetHdr = CType(Bytes2Struct(aBytes2Read, stHdr.GetType()), mdlStructureServer.ComprMsgHdr)

            Return stRetHdr
        Catch exc As Exception
            Return stRetHdr
        End Try
    End Function

    Public Function GetMsgHdr(ByVal BytesRecd() As Byte) As mdlStructureServer.MSGHEADER
        Dim stHdr As mdlStructureServer.MSGHEADER, stRetHdr As mdlStructureServer.MSGHEADER
        Dim aBytes2Read() As Byte

        Try
            ' Exactly four bytes are copied and handed to Bytes2Struct as the MSGHEADER image.
            ReDim aBytes2Read(3)
            Array.Copy(BytesRecd, 0, aBytes2Read, 0, aBytes2Read.Length)
            stRetHdr = CType(Bytes2Struct(aBytes2Read, stHdr.GetType()), mdlStructureServer.MSGHEADER)

            Return stRetHdr
        Catch exc As Exception
            ErrorLog(exc)
            Return stRetHdr
        End Try
    End Function

    ''' <summary>
    ''' Compresses a complete frame with the chosen zlib binding and prefixes it with a ComprMsgHdr;
    ''' any status other than Z_OK falls through to Nothing.
    ''' </summary>
    Public Function CompressData(ByVal Bytes2Send() As Byte, ByVal oCurrOSBit As eOSBit) As Byte()
        Try
            If oCurrOSBit = eOSBit.Bit32 Then

                Dim oz32 As New clsZLib
                Dim oz32Rslt As clsZLib.zLibResult

                oz32Rslt = oz32.CompByteArray(Bytes2Send)
                If oz32Rslt.iResult = clsZLib.enumzLibResult.Z_OK Then Return PrefixWithCompHdr(Bytes2Send, oz32Rslt.byteResult)

            Else

                Dim oz64 As New clsZLib64
                Dim oz64Rslt As clsZLib64.zLibResult

                oz64Rslt = oz64.CompByteArray64(Bytes2Send)
                If oz64Rslt.iResult = clsZLib64.enumzLibResult.Z_OK Then Return PrefixWithCompHdr(Bytes2Send, oz64Rslt.byteResult)

            End If

            Return Nothing
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' MsgLen always records the original size, and the compressed bytes are kept only when
    ''' strictly shorter: 120 bytes compressing to 80 give header {120, 80} plus 80 bytes, while 20
    ''' bytes compressing to 31 give {20, 20} plus the original 20, the equal-length case that
    ''' GetBytes2Process treats as raw.
    ''' </summary>
    Public Function PrefixWithCompHdr(ByVal OrgBytes() As Byte, ByVal ComprBytes() As Byte) As Byte()
        Try
            Dim stHdr As New mdlStructureServer.ComprMsgHdr
            Dim aHdrBytes() As Byte, aB2() As Byte

            stHdr.MsgLen = OrgBytes.Length      ' Original Length

            If OrgBytes.Length > ComprBytes.Length Then

                stHdr.MsgCompLen = ComprBytes.Length ' Compressed Length
                aHdrBytes = Struct2Bytes(stHdr)
                Return AddUp(aHdrBytes, ComprBytes)

            Else

                stHdr.MsgCompLen = stHdr.MsgLen
                aHdrBytes = Struct2Bytes(stHdr)
                Return AddUp(aHdrBytes, OrgBytes)

            End If
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a MSGHEADER followed by the marshalled oData2Send, with MsgLen set to the payload
    ''' size, and passes the whole frame through CompressData.
    ''' </summary>
    Public Function GetBytes2Send(ByVal oData2Send As Object, ByVal MsgCode As mdlStructureServer.MessageCodes, ByVal oCurrOSBit As eOSBit) As Byte()
        Dim aData() As Byte, aTmp() As Byte
        Dim stHdr As mdlStructureServer.MSGHEADER, stEmpHdr As New mdlStructureServer.MSGHEADER

        Try
            If Not IsNothing(oData2Send) Then
                aData = Struct2Bytes(oData2Send)

                stHdr.MsgCd = MsgCode
                stHdr.MsgLen = Runtime.InteropServices.Marshal.SizeOf(oData2Send)

                aTmp = AddUp(Struct2Bytes(stHdr), aData)
            Else

                ' With no data the frame is the header alone, and MsgLen is set to the header's
                ' own size rather than to zero.
                stEmpHdr.MsgCd = MsgCode
                stEmpHdr.MsgLen = Runtime.InteropServices.Marshal.SizeOf(stEmpHdr)

                aTmp = Struct2Bytes(stEmpHdr)
            End If

            ' Struct2Bytes returns Nothing on failure, and when only the data half fails, AddUp's
            ' caught exception also yields Nothing.
            If IsNothing(aTmp) Then Return Nothing

            aData = CompressData(aTmp, oCurrOSBit)
            If IsNothing(aData) Then Return Nothing
            Return aData
        Catch exc As Exception
            ErrorLog(exc)
            Return Nothing
        End Try
    End Function

    Public Function GetIPAddress(ByVal value As String) As UInt32
        Try
            If Not IsNothing(value) Then
                value = value.Trim()
                If value.Length < 7 Then
                    Return 0
                Else
                    Return BitConverter.ToUInt32(Net.IPAddress.Parse(value).GetAddressBytes(), 0)
                End If
            End If
        Catch exc As Exception
            ErrorLog(exc)
        End Try
    End Function
End Module
