' Defines the fixed-size, byte-packed message bodies and message codes that the client and server
' exchange for version checks and file downloads. Text is kept in 50-byte ASCII arrays, flags in
' single bytes and times in Int32 counts. Each is reached through a property that converts on
' every get or set, so only the raw fields shape the layout. Pack:=1 removes padding and
' ByValArray SizeConst fixes array lengths, so each structure's marshaled size is the sum of its
' fields and both ends must share these declarations.
Option Strict On
Option Explicit On

Imports ClassLibrary
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Collections.Generic
Imports System.Net

Public Module mdlCustom
#Region "Custom Code"

    <Serializable(), StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure FileDet
        ''' <summary>
        ''' Backing bytes for the name; SizeConst fixes the marshaled length at 50, and the setter
        ''' below produces exactly 50 bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _FileName() As Byte
        Public Property FileName() As String
            Get
                Return ClassLibrary.mdlCommon.Byte2String(_FileName)
            End Get
            Set(ByVal Value As String)
                ' Padding to 51 before Remove(50) keeps Remove from throwing on short names: "abc"
                ' becomes 51 characters, then 50, while a 60-character name is cut to its first
                ' 50. Non-ASCII characters encode as '?', and a Nothing value throws.
                _FileName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public _Version As UInt32
        Public Property Version() As String
            Get
                Return New System.Net.IPAddress(CLng(_Version)).ToString
            End Get
            Set(ByVal Value As String)
                _Version = mdlCommon.GetIPAddress(Value)
            End Set
        End Property
        ''' <summary>
        ''' Stored as an Int32 count so the field stays four bytes; the Date property converts it
        ''' through the shared helpers on every access.
        ''' </summary>
        Public _ModfDate As Int32
        Public Property ModfDate() As Date
            Get
                Return ClassLibrary.mdlCommon.SecondsFrom1980ToDt(_ModfDate)
            End Get
            Set(ByVal Value As Date)
                _ModfDate = ClassLibrary.mdlCommon.SecondsFrom1980(Value)
            End Set
        End Property
    End Structure
    <Serializable(), StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure ReqdFile
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _FileName() As Byte
        Public Property FileName() As String
            Get
                Return ClassLibrary.mdlCommon.Byte2String(_FileName)
            End Get
            Set(ByVal Value As String)
                _FileName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Codes run from &amp;HFFDC to &amp;HFFE5 and travel as 16-bit values. The later names are
    ''' aliases that share an earlier code's value, so Select Case cannot tell aliases apart, and
    ''' ToString on such a value may return any of its names.
    ''' </summary>
    Public Enum MessageCodesCS As UInt16
        UpdNo = &HFFDC
        ReqNewVer = &HFFDD
        ReqNewVerNew = &HFFE5
        NewVerAlert = &HFFDE
        NewVer = &HFFDF
        DwnldOver = &HFFE0
        ReqFile = &HFFE1
        PktRecd = &HFFE2
        Files = &HFFE3
        FileDwnlded = &HFFE4
        ' The names the client and server code use for the codes above
        VerNo_CS = UpdNo
        UpdateNo = UpdNo
        MsgRecd_RequestNewVer = ReqNewVer
        MsgRecd_RequestNewVerGrt = ReqNewVerNew
        MsgRecd_NewVerAlert = NewVerAlert
        MsgRecd_SendNextPkt = NewVer
        DownloadingNewVer = NewVer
        MsgRecd_DwnldOver = DwnldOver
        MsgRecd_RequestFile = ReqFile
        MsgRecd_RequestNextPkt = PktRecd
        Packets = Files
        NextReq = FileDwnlded
    End Enum
    <Serializable()> _
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure ReqdFiles
        ''' <summary>
        ''' Data always marshals as 100 FileDet entries of 58 bytes each (50 + 4 + 4), making 5800
        ''' bytes whether or not every entry is filled.
        ''' </summary>
        Public Const cNOOFRECS As Integer = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNOOFRECS)> Public Data() As FileDet
    End Structure
    <Serializable()> _
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure NewVerAlert
        Public UpdateNo As UInt32
        ''' <summary>
        ''' Any nonzero byte reads as True here, while the module's other byte flags read True only
        ''' for exactly 1. A stored 2 is True here but False for DownloadComplete.
        ''' </summary>
        Private _CompulsoryDwnld As Byte
        Public Property CompulsoryDwnld() As Boolean
            Get
                Return Not (_CompulsoryDwnld = 0)
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    _CompulsoryDwnld = 1
                Else
                    _CompulsoryDwnld = 0
                End If
            End Set
        End Property
        ''' <summary>
        ''' Adds 50 bytes to the layout, so the structure is 4 + 1 + 50 = 55 bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _FileName() As Byte
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure FileData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _FileName() As Byte
        Public Property FileName() As String
            Get
                Return ClassLibrary.mdlCommon.Byte2String(_FileName)
            End Get
            Set(ByVal Value As String)
                _FileName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' Sized by BytesToRead, so changing that constant changes this structure's size on both
        ''' ends.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=BytesToRead)> Public FileContent() As Byte
        Public SeqNo As Int32
        Public FileSize As Int32
        Public NoOfBytes As Int16
        ''' <summary>
        ''' Content bytes a full chunk carries.
        ''' </summary>
        Public Const BytesToRead As Int32 = 8000
        Private _DownloadComplete As Byte
        Public Property DownloadComplete() As Boolean
            Get
                Return _DownloadComplete = 1
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    _DownloadComplete = 1
                Else
                    _DownloadComplete = 0
                End If
            End Set
        End Property

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure DwnldOver
        Private _RestartReqd As Byte
        Public Property RestartReqd() As Boolean
            Get
                Return _RestartReqd = 1
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    _RestartReqd = 1
                Else
                    _RestartReqd = 0
                End If
            End Set
        End Property
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure UpdateDetails
        Public CurrUpdateNo As Int32
        Public LastCompUpdNo As Int32
        Public _UpdatedOn As Int32
        Public Property UpdatedOn() As Date
            Get
                Return ClassLibrary.mdlCommon.SecondsFrom1980ToDt(_UpdatedOn)
            End Get
            Set(ByVal Value As Date)
                _UpdatedOn = ClassLibrary.mdlCommon.SecondsFrom1980(Value)
            End Set
        End Property
        Public isCompulsory As Boolean
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure PktRecd
        Public SeqNo As Int32
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _FileName() As Byte
        Public Property FileName() As String
            Get
                Return ClassLibrary.mdlCommon.Byte2String(_FileName)
            End Get
            Set(ByVal Value As String)
                _FileName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure PropValues
        Private _XtremServer As Byte
        Public Property XtremServer() As Boolean
            Get
                Return _XtremServer = 1
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    _XtremServer = 1
                Else
                    _XtremServer = 0
                End If
            End Set
        End Property
        Private _PerformDwnld As Byte
        Public Property PerformDwnld() As Boolean
            Get
                Return _PerformDwnld = 1
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    _PerformDwnld = 1
                Else
                    _PerformDwnld = 0
                End If
            End Set
        End Property
        Private _ComprUsedByServer As Byte
        Public Property ComprUsedByServer() As Boolean
            Get
                Return _ComprUsedByServer = 1
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    _ComprUsedByServer = 1
                Else
                    _ComprUsedByServer = 0
                End If
            End Set
        End Property
        Private _ComprUsedByClient As Byte
        Public Property ComprUsedByClient() As Boolean
            Get
                Return _ComprUsedByClient = 1
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    _ComprUsedByClient = 1
                Else
                    _ComprUsedByClient = 0
                End If
            End Set
        End Property
    End Structure
    <Serializable()> _
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure VerDet
        Public UpdateNo As UInt32
        <MarshalAs(UnmanagedType.Struct)> Public oReqdFiles As ReqdFiles
    End Structure
    <Serializable()> _
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Structure UpdateNo
        Public UpdNo As UInt32
    End Structure
#End Region
End Module
