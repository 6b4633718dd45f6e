Imports System.Runtime.InteropServices
''' <summary>
''' Exchange broadcast layouts (40-byte broadcast header and the auction inquiry record) that
''' xHawkEyeStructures.BroadcastReceived.MS_AUCTION_INQ_DATA wraps. Pack 2, byte arrays for the
''' character fields, as the exchange's broadcast format lays them out.
''' </summary>
Public Module mdlBroadcast
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure BCAST_HEADER
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public Reserved1() As Byte
        Public LogTime As Int32
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public AlphaChar() As Byte
        Public TransactionCode As Int16
        Public ErrorCode As Int16
        Public BCSeqNo As Int32
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public Reserved2() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public TimeStamp2() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public Filler2() As Byte
        Public MessageLength As Int16
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ST_AUCTION_INQ_INFO
        Public Token As Int16
        Public AuctionNumber As Int16
        Public AuctionStatus As Int16
        Public InitiatorType As Int16
        Public TotalBuyQty As Int32
        Public BestBuyPrice As Int32
        Public TotalSellQty As Int32
        Public BestSellPrice As Int32
        Public AuctionPrice As Int32
        Public AuctionQty As Int32
        Public SettlementPeriod As Int16
    End Structure
End Module
