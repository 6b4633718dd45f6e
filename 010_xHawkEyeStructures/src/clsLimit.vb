Imports System.Runtime.InteropServices
''' <summary>Limit requests of the client: the cheque image sent with a limit request.</summary>
Public Module clsLimit
    ''' <summary>A cheque image piece sent with a limit request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ChequeImage
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

End Module
