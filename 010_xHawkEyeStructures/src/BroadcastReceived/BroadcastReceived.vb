' Describes the byte layout of an auction inquiry broadcast, which is a header followed by its
' auction details, and lists integer codes that name kinds of broadcast message.
Imports System.Runtime.InteropServices
Imports xCommonStruct
Namespace BroadcastReceived
    ''' <summary>
    ''' Sequential layout with Pack 2 keeps the fields in declared order on 2-byte boundaries,
    ''' matching the received byte layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure MS_AUCTION_INQ_DATA
        <MarshalAs(UnmanagedType.Struct)>
        Public Header As BCAST_HEADER
        <MarshalAs(UnmanagedType.Struct)>
        Public aucation_i As ST_AUCTION_INQ_INFO
    End Structure

    Public Enum TypesOfCast As Integer
        None = 0
        BROADCAST_ONLY_MBP = 7208
        BROADCAST_INDICES = 7207
        BROADCAST_MESSAGE = 6501
        SYSTEM_INFORMATION_OUT = 7206
        MKT_MVMT_CM_OI_IN = 7130
        BCAST_TICKER_AND_MKT_INDEX = 7202
        BROADCAST_MBO_MBP = 7200
        BCAST_MW_ROUND_ROBIN = 7201
        BC_OPEN_MESSAGE = 6511
        BC_CLOSE_MESSAGE = 6521
        BC_PREOPEN_SHUTDOWN_MSG = 6531
        BC_NORMAL_MKT_PREOPEN_ENDED = 6571
    End Enum
End Namespace
