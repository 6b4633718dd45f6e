''' <summary>
''' Declares fixed-size sequential layouts for a file-name-and-content record and a version record,
''' so the marshaller turns each into a byte block of known length.
''' </summary>
Public Module mdlAutoUpdateStruct

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure FileData
        ''' <summary>
        ''' Only this 50-byte field is marshalled; the FileName property takes no part in the
        ''' layout.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Private _FileName() As Byte
        Public Property FileName() As String
            Get
                Return Text.Encoding.ASCII.GetString(_FileName)
            End Get
            Set(ByVal vNewValue As String)
                ' Padding to 51 and then removing from index 50 always yields 50 characters:
                ' "a.txt" gains 45 trailing spaces, and a longer name keeps only its first 50.
                _FileName = Text.Encoding.ASCII.GetBytes(vNewValue.PadRight(51).Remove(50))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1000)> Public FileContent() As Byte
        Public LastData As Byte
        Public FileLength As Integer
        Public AllDone As Short
    End Structure

    ''' <summary>
    ''' No StructLayout attribute is given, so the VB default of sequential layout applies.
    ''' </summary>
    Public Structure VersionDetails
        Public Const cNoOfRecs As Short = 10
        Public iLastPkt As Short
        Public iDtUpdated As Int64
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public ClientVersion() As mdlStructureServer.ClientVersion
    End Structure
End Module
