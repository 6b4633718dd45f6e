' Holds a compression result as a status, a byte buffer and any exception, plus two byte-packed
' four-byte headers made of two 16-bit counts.
Imports System.Runtime.InteropServices

Public Structure zLibResult
    Public iResult As enumzLibResult
    Public byteResult() As Byte
    Public excResult As Exception
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Public Structure MSG_HEADER
    Public MsgLen As UInt16
    Public MsgCd As UInt16
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Public Structure MSG_HEADERCOMP
    Public MsgCompLen As UInt16
    Public MsgLen As UInt16
End Structure
