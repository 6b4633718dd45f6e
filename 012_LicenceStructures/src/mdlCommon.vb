' Helpers shared by the licence code. Struct2Bytes and Bytes2Struct copy a fixed-layout structure
' to and from a byte array through unmanaged memory. DaysFrom2000 and DateFrom2000 map dates to
' and from a day count since 1 January 2000. On any exception, each function passes it to ErrorLog
' and returns a fallback value instead of throwing.
Imports System
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

Public Module mdlCommon

    Public Function Struct2Bytes(ByVal Struct As Object) As Byte()
        ' Convert a structure to bytes
        Try

            Dim Buff() As Byte
            ' The array length is the marshalled size, so a Pack 1 structure yields no padding
            ' bytes.
            Dim bSize As Integer = Marshal.SizeOf((Struct))
            Dim ptr As IntPtr = Marshal.AllocHGlobal(bSize)

            Marshal.StructureToPtr((Struct), ptr, False)
            ReDim Buff(bSize - 1)
            Marshal.Copy(ptr, Buff, 0, bSize)
            Marshal.FreeHGlobal(ptr)
            Return (Buff)

        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Public Function Bytes2Struct(ByVal Buff() As Byte, ByVal StructType As Type) As Object
        ' Convert Bytes to structure by knowing the structure type
        Try

            ' Pinning stops the garbage collector moving the array while PtrToStructure reads from
            ' it.
            Dim buffHandle As GCHandle = GCHandle.Alloc(Buff, GCHandleType.Pinned)
            Dim tmp As Object = Marshal.PtrToStructure(buffHandle.AddrOfPinnedObject, StructType)
            buffHandle.Free()
            Return (tmp)

        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetMD5Hash(ByVal strToHash As String) As String
        Try
            ' Hashes the ASCII bytes with SHA-1 and returns 40 lowercase hex characters, two per
            ' byte.
            Dim M As New SHA1Managed
            Dim inputBuff() As Byte = System.Text.Encoding.ASCII.GetBytes(strToHash)
            Dim hash As String = ""

            inputBuff = M.ComputeHash(inputBuff)

            For Each b As Byte In inputBuff
                hash &= b.ToString("x2")
            Next

            Return hash

        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
            Return ""
        End Try


    End Function

    Public Function DaysFrom2000(dt As Date) As Integer
        Try
            ' TotalDays is rounded with ties to even: 11 Jan 2000 at midnight gives 10, and at
            ' noon 10.5 also gives 10.
            Return CType(dt.Subtract(DateSerial(2000, 1, 1)).TotalDays, Integer)
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
        Return -1
    End Function

    Public Function DateFrom2000(iDays As Integer) As Date
        Try
            ' 10 gives 11 Jan 2000; a failure gives the base date itself.
            Return DateSerial(2000, 1, 1).AddDays(iDays)
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
            Return DateSerial(2000, 1, 1)
        End Try
    End Function

    Public Function SubStr(ByVal sStr As String, ByVal iStart As Integer, ByVal iLength As Integer) As String

        Try
            ' A start past the end gives ""; a start exactly at the end also gives "" through the
            ' next branch.
            If sStr.Length < iStart Then
                Return ""
            ElseIf sStr.Length < (iStart + iLength) Then
                Return sStr.Substring(iStart, sStr.Length - iStart)
            Else
                Return sStr.Substring(iStart, iLength)
            End If
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
            Return ""
        End Try


    End Function

End Module
