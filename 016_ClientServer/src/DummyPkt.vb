' Fixed-layout packet of a 32-bit number followed by a 40-byte ASCII message field, packed on
' 2-byte boundaries so it can be marshalled to and from raw bytes.
Imports System.Runtime.InteropServices

<StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure DummyPkt
    Public PktNo As Int32
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
    Private _Msg As Byte()
    Public Property Msg() As String
        Get
            Return Trim(System.Text.Encoding.ASCII.GetString(_Msg).Replace(vbNullChar, ""))
        End Get
        Set(ByVal value As String)
            ' Padding to 41 characters and then cutting at index 40 always leaves exactly 40
            ' characters, so longer text is truncated.
            _Msg = System.Text.Encoding.ASCII.GetBytes(value.PadRight(41).Remove(40))
        End Set
    End Property
    Public Overrides Function ToString() As String
        Return PktNo.ToString & " - " & Msg
    End Function
End Structure
