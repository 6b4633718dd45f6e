Imports System.Runtime.InteropServices

' The records of appconfig.cfg, the file clsAppConfigValidator reads (one AppConfigStruct, as its
' marshalled bytes). Namespace as the validator names it.
Namespace Global.CSStructure

    Public Module mdlStructures

        ''' <summary>
        ''' The application and client a configuration is for.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=1)>
        Public Structure AppDetails
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public ApplicationName As String
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public ClientName As String
        End Structure
    End Module

    Public Module mdlappConfig

        ''' <summary>
        ''' One application's configuration: who it is for, the login it accepts and the day after
        ''' which it no longer runs.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=1)>
        Public Structure AppConfigStruct
            Public stAppDetails As AppDetails
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public UserID As String
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public Password As String
            Private _ExpiryDate As Long

            Public Property ExpiryDate() As Date
                Get
                    Return Date.FromBinary(_ExpiryDate)
                End Get
                Set(ByVal value As Date)
                    _ExpiryDate = value.ToBinary
                End Set
            End Property
        End Structure
    End Module
End Namespace
