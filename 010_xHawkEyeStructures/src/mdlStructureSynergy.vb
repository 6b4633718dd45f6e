Imports System.Runtime.InteropServices
''' <summary>Requests of the Synergy data screens.</summary>
Public Module mdlStructureSynergy
    ''' <summary>Synergy data request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure SynDataReqStructNew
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
