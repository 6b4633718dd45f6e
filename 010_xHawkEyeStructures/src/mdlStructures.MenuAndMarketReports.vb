' Defines fixed-size binary blocks that hold batches of report rows for marshalling, plus one
' plain menu-entry record. Each response structure pairs a fixed-length inline array of row
' records with a trailing Int32 count. A few also carry an extra Int16 after the count or a
' 10-byte buffer before the rows. All of them use sequential layout with 2-byte packing, so field
' offsets follow declaration order. The capacity constant in each structure feeds its array's
' SizeConst, so a block's byte size is that capacity times the row size plus the trailing fields.
Imports System.Runtime.InteropServices
Partial Public Module mdlStructures
    ''' <summary>
    ''' Menu-entry record with no marshalling attributes, unlike every structure below. Its twelve
    ''' ParamN strings are generic slots with no meaning fixed by this code, and a default instance
    ''' holds Nothing in every string field.
    ''' </summary>
    Public Structure stMenu
        Public Name As String
        Public Caption As String
        ''' <summary>
        ''' Segment and category come from types in other modules; they are plain fields here and
        ''' take no part in any packed layout.
        ''' </summary>
        Public Seg As xCommonStruct.Custom.ExchSegment
        Public Type As mdlFileImport.eUploadCategory
        ''' <summary>
        ''' Param1 to Param12 are addressed by name, not by index, so code that needs more slots
        ''' must add fields and update every reader.
        ''' </summary>
        Public Param1 As String
        Public Param2 As String
        Public Param3 As String
        Public Param4 As String
        Public Param5 As String
        Public Param6 As String
        Public Param7 As String
        Public Param8 As String
        Public Param9 As String
        Public Param10 As String
        Public Param11 As String
        Public Param12 As String
    End Structure

#Region "VBstruct2CSstruct"

#Region "Trading Member Chart request & Response structure"
    ''' <summary>
    ''' Sequential layout with Pack:=2 keeps fields in declaration order and aligns none beyond 2
    ''' bytes. The Int32 after the array can therefore start at any even offset, with no padding
    ''' inserted. Reordering fields or changing Pack changes the byte image this block must match.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stTradingMemberLimitResponse
        ''' <summary>
        ''' A Const is shared rather than an instance field, so cNoOfRecs takes no space in the
        ''' marshalled block; it only fixes the array length, here at 50 rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        ''' <summary>
        ''' ByValArray stores the rows inline rather than as a pointer. When a block is read with
        ''' PtrToStructure, the array comes back with exactly SizeConst elements. A freshly declared
        ''' instance holds Nothing here, so code that builds one for marshalling out should allocate
        ''' cNoOfRecs elements.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stTMLimitData() As stTradingMemberLimitData
        ''' <summary>
        ''' The count follows the last row directly, so its byte offset is 50 times the row size.
        ''' </summary>
        Public PktCount As Int32
    End Structure
#End Region
#Region "Turnover By Investor Category Request and Response structure"
    ''' <summary>
    ''' Ten-row block: its marshalled size is 10 row sizes plus 4 bytes for Pktcount.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMarketTurnOverResponse
        ''' <summary>
        ''' A capacity of 10 means a block holds at most ten rows; any larger batch has to span
        ''' several blocks.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 10
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stMktTOData() As stMarketTurnOverData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "Investor Category-Wise Turnover Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stInvestorCategorywiseTurnoverResponse
        ''' <summary>
        ''' This constant is typed Integer instead of Int16; SizeConst takes an Integer either way,
        ''' so the marshalled layout is unaffected.
        ''' </summary>
        Public Const cNoOfRecs As Integer = 10
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stIvsttovrData() As stInvestorCategorywiseTurnoverData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "Trading Highlights  Request and Response structure"
    ''' <summary>
    ''' Same shape as the investor-category block: ten inline rows followed by an Int32 count.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stTradingHighlightsResponse
        ''' <summary>
        ''' Also declared as Integer; the array is ten rows long.
        ''' </summary>
        Public Const cNoOfRecs As Integer = 10
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stCrflsummData() As stTradingHighlightsData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "NCDEX Report Request and Response"
    ''' <summary>
    ''' Fifty inline rows followed by the Int32 count.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stNCDEXRepResponse
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public NCDEXRepData() As stNCDEXRepData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "BSE NSEMargin(NSE & BSE) Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMargin_ShortFallCURRFO
        ''' <summary>
        ''' Seventy rows per block, so the count field sits at 70 row sizes from the start.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 70
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public oMargin_ShortFallCURRFOData() As stMargin_ShortFallCURRFOData
        Public PktCount As Int32
    End Structure
#End Region
#Region "MCX Report Ii  Request and Response structure"
    ''' <summary>
    ''' Fifty-row block with the same layout as the other report responses of that capacity.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMCXRepResponse
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public MCXRepData() As stMCXRepData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "Stock Future Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stStockFutureRes
        ''' <summary>
        ''' Twelve Int64 values in four-field groups for stock, future and average figures. Every
        ''' field is 8 bytes and none is smaller, so Pack 2 adds no padding and a row is exactly 96
        ''' bytes.
        ''' </summary>
        Public StockPrevBal As Int64
        Public StockTodays As Int64
        Public StockNet As Int64
        Public StockTrade As Int64
        Public FutPreBal As Int64
        Public FutTodays As Int64
        Public FutNet As Int64
        Public FutTrade As Int64
        Public AvgPreBal As Int64
        Public AvgTodays As Int64
        Public AvgNet As Int64
        Public AvgTrade As Int64
    End Structure

    ''' <summary>
    ''' Worked size: 40 rows of 96 bytes give 3840 bytes, and Pktcount adds 4, so Marshal.SizeOf
    ''' gives 3844 for this block.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stStockFutureResponse
        ''' <summary>
        ''' Forty rows, so Pktcount starts at byte 3840.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 40
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public StockFuture() As stStockFutureRes
        Public Pktcount As Int32
    End Structure
#End Region
#Region "Scrips Wise Quality Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stScripWiseQtyResponse
        ''' <summary>
        ''' Eighty inline rows per block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 80
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stScripData() As stScripWiseQtyData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "View Notification Report Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stViewNotificationResponse
        ''' <summary>
        ''' Fifty rows, followed by two scalar fields instead of one.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stposData() As stViewNotification
        Public Pktcount As Int32
        ''' <summary>
        ''' Extra Int16 after the count makes this block 50 row sizes plus 6 bytes. With Pack 2, it
        ''' sits immediately after Pktcount with no gap.
        ''' </summary>
        Public AutoFormOpen As Int16
    End Structure
#End Region
#Region "Total Securities Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure  stTotalsecuritesResponse 
    ''' <summary>
    ''' 150 rows per block, so a full block is 150 row sizes plus 4 bytes.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 150
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stTotalsecuritesData() As stTotalsecurites
    Public PktCount As Int32
  End Structure
#End Region
#Region "BSE NSEMargin(NSECD & BSECD) Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMargin_CommDataResponse
        ''' <summary>
        ''' One hundred inline rows before the count.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public oMargin_CommData() As stMargin_CommData
        Public PktCount As Int32
    End Structure
#End Region
#Region "Market Posn Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stMarketPosnResponse
        ''' <summary>
        ''' Fifty-row block; the array is named MktPosn rather than following the stXxxData pattern
        ''' used elsewhere.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public MktPosn() As stMarketPosn
        Public PktCount As Int32
  End Structure
#End Region
#Region "News Alerts Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stdailyalerts 
    ''' <summary>
    ''' Twenty rows per block, so larger sets need more blocks.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 20
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public DailyAlertsData() As stdailyalertsdata
    Public Pktcount As Int32
  End Structure
#End Region
#Region "User Posn Request and Response Structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stUserPositionResponse
        ''' <summary>
        ''' Fifty rows; the array field shares the name stposData with the notification response,
        ''' but the row types differ.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stposData() As stUserPosition
        Public Pktcount As Int32
  End Structure
#End Region
#Region "Changes struct"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMarketGainerLosersResponse
        ''' <summary>
        ''' One hundred rows, followed by the Int32 count.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stMrGLData() As stMarketGainerLoserData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "Bulk Deals Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMarketBulkDealsResponse
        ''' <summary>
        ''' One hundred rows per block, with the same shape as the gainer/loser response.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stMrBulkDealData() As stMarketBulkDealData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "JMClient Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stJMClScripWiseEqtResponse
    ''' <summary>
    ''' One hundred inline rows.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 100
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stJMClScripData() As stJMClScripData
    Public Pktcount As Int32
  End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stJMMarginRepIResponse
        ''' <summary>
        ''' Twenty rows only, so this block is 20 row sizes plus 4 bytes.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 20
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stJMMrgRepIData() As stJMMrgRepIData
        Public Pktcount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stJMRiskReportDataResponse
        ''' <summary>
        ''' Fifty inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stJMRiskData() As stJMRiskReportData
        Public Pktcount As Int32
    End Structure
#End Region
#Region "XM2M Report Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stXM2MResponse 
    ''' <summary>
    ''' Forty rows, followed by the count.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 40
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public XM2MData() As stXM2MData
    Public Pktcount As Int32
  End Structure
#End Region

#Region "Shortage Report Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stNFNOSegResponse
        ''' <summary>
        ''' Forty inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 40
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public NFNOSegment() As stNFNOSegment
        Public Pktcount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stIlliquidscripsResponse
        ''' <summary>
        ''' One hundred rows, with the count declared as PktCount.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stIllScripData() As stIlliquidScripData
        Public PktCount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMgnUtilizasionRes
        ''' <summary>
        ''' Fifty rows, followed by Pktcount and then the same Int16 trailer as the notification
        ''' response.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stMgnUtilizasionData() As stMgnUtilizasionData
        Public PktCount As Int32
        ''' <summary>
        ''' Like that response, this block is 50 row sizes plus 6 bytes.
        ''' </summary>
        Public AutoFormOpen As Int16
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stSegASMGSM
        ''' <summary>
        ''' Twenty rows per block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 20
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stSegASMGSMData() As stSegASMGSMData
        Public PktCount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stLatestSPANResponse
        ''' <summary>
        ''' One hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stLatestSPAN() As stLatestSPANData
        Public PktCount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stNSECurrencyLatestSPANResponse
        ''' <summary>
        ''' Two hundred rows, the largest capacity in this module, tied with several others below;
        ''' the block is 200 row sizes plus 4 bytes.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stCurrnseSPANdata() As stNSECurrencyLatestSPANData
        Public PktCount As Int32
    End Structure

    'Shortage Report Request and Response structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stShortageReportResponse
        ''' <summary>
        ''' Eighty rows for this shortage block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 80
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stShortRepData() As stShortageReportData
        Public Pktcount As Int32
    End Structure

    'Shortage Report Request and Response structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stShortageReportCommResponse
        ''' <summary>
        ''' 150 rows, so the count sits at 150 row sizes.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 150
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stShortRepCommData() As stShortageReportCommData
        Public Pktcount As Int32
    End Structure

    'Shortage Report Request and Response structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stShortageReportCurrResponse
        ''' <summary>
        ''' Two hundred rows per block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stShortRepCurrData() As stShortageReportCurrData
        Public Pktcount As Int32
    End Structure
#End Region

#Region "MINEZO Short Margin  Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stMINEZOShortMargin
        ''' <summary>
        ''' One hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public MINEZOShortMargindata() As stMINEZOShortMarginData
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Smgt Report Iii Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stBelviroM2MReportIIIResponse 
    ''' <summary>
    ''' 180 rows per block, the only capacity of that size here.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 180
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stBelviroM2MData() As stBelviroM2MData
    Public Pktcount As Int32
  End Structure
#End Region

#Region "MRGN Commodity Galvetro"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stGalvetroResponse
        ''' <summary>
        ''' Fifty inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public GalvetroResp() As stGalvetroResp
        Public Pktcount As Int32
    End Structure
#End Region

#Region "MRGN Commodity Vendor Combined Summary"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stVenSummResponse 
    ''' <summary>
    ''' Two hundred rows, then the count.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 200
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public SummData() As stVenSummData
    Public Pktcount As Int32
  End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stVENCombinedReportResponse
        ''' <summary>
        ''' One hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stCombData() As stCombReportData
        Public Pktcount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stVENCombinedReportIIResponse
        ''' <summary>
        ''' Only 30 rows fit in this block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 30
        ''' <summary>
        ''' A 10-byte inline buffer precedes the rows. The first row therefore starts at offset 10,
        ''' and the block totals 10 plus 30 row sizes plus 4 bytes. Being Private does not exclude
        ''' it from marshalling, so removing or resizing it shifts every later field.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)>
        Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stCombIIData() As stCombReportIIData
        Public Pktcount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stVenFNOM2MSummaryResponse
        ''' <summary>
        ''' One hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stVenM2MData() As stVenFNOM2MSummary
        Public Pktcount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stVenMarginSortfallResponse
        ''' <summary>
        ''' Fifty inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public VenMarginSortfall() As stVenMarginSortfall
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Alvomex Grid Risk Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stRealTimeRiskDataResponse
        ''' <summary>
        ''' One hundred rows, followed by the count.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stSRealTime() As stRealTimeRiskData
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Colateral Summary by Hedge clientwise  Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stHedgeReportDataResponse
        ''' <summary>
        ''' One hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stClPosnData() As stHedgeReportData
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Swasthika combined report M2M"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stAlvomexCombinedM2MReportResponse 
    ''' <summary>
    ''' Two hundred rows per block.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 200
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stAlvomexCombM2MDt() As stAlvomexCombM2MData
    Public Pktcount As Int32
  End Structure
#End Region

#Region "Alvomex Gross Margin structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stAlvomexGrossMargin
        ''' <summary>
        ''' Two hundred rows; this structure has no Response suffix, but it has the same
        ''' array-plus-count shape.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stAlvomexGrossMarginDt() As stAlvomexGrossMargindata
        Public Pktcount As Int32
    End Structure
#End Region

#Region "alvomex open interest analysis structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stOpenInterestAnalysisResponse
        ''' <summary>
        ''' Forty inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 40
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public OpenInetrestAnalysis() As stOpenInetrestAnalysisRes
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Option Greek and Option Premium structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stOptionGreekResponse
        ''' <summary>
        ''' Forty rows per block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 40
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public OptionGreek() As StOptionGreekRes
        Public Pktcount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stOptionPremium
        ''' <summary>
        ''' Two hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stOptionDt() As stOptionData
        Public Pktcount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stIntheMoneyOuttheMoneyResponse
        ''' <summary>
        ''' Fifty rows, then the count.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stIntheMoneyOuttheMoneyDt() As stIntheMoneyOuttheMoneyData
        Public Pktcount As Int32
    End Structure
#End Region

#Region " Scrip wise opening interest Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stScripWiseOpnIntersetResponse 
    ''' <summary>
    ''' One hundred inline rows.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 100
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stScripWiseOpnInt() As stScripWiseOpnInterestData
    Public PktCount As Int32
  End Structure
#End Region

#Region "Gsm Asm Request and Response structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stNSEMCXReportResponse
        ''' <summary>
        ''' Fifty rows for the main report.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stNSEMCXReport() As stNSEMCX
        Public PktCount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stNSEMCXSummaryDetailsReportResponse
        ''' <summary>
        ''' The summary-details block holds 200 rows, four times the capacity of the report block
        ''' above it.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stNSEMCXSummaryDetailsReport() As stNSEMCXSummaryDetails
        Public PktCount As Int32
    End Structure
#End Region

#Region "FNO M2M Structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stKYNFNOM2MSummaryResponse
        ''' <summary>
        ''' Two hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stKYNM2MData() As stKYNFNOM2MSummary
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Add Remarks"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stRemarksResp
    ''' <summary>
    ''' Five rows, the smallest capacity here, so this block is 5 row sizes plus 4 bytes.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 5
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stData() As stRemarks
    Public Pktcount As Int32
  End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stZonalRemarksResp
        ''' <summary>
        ''' One hundred rows; the array shares the name stData with the remarks block but uses a
        ''' different row type.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stData() As stZonalRemarksData
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Peek margin Reports  "
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stPeakMgnReportRes
        ''' <summary>
        ''' Fifty rows for the summary report.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stPeakMgnReportData() As stPeakMgnReportData
        Public PktCount As Int32
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stPeakMgnReportResDetails
        ''' <summary>
        ''' The details block also holds fifty rows, so summary and detail blocks have equal
        ''' capacity.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stPeakMgnReportDataDetails() As stPeakMgnReportDataDetails
        Public PktCount As Int32
    End Structure
#End Region

#Region "Summary Report On 12 June 2013"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stSummaryReportRepsonse
        ''' <summary>
        ''' Fifty inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public SummaryData() As stSummaryData
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Open Interest Report on 1 Aug 2013"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stOpenInterestResponse 
    ''' <summary>
    ''' One hundred rows, followed by PktCount.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 100
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stOIData() As stOpenInterestData
    Public PktCount As Int32
  End Structure
#End Region

#Region "Market Udiff Cash Data struct on 14 Aug 13"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stElmeVexCashFNOMgnCoverResponse 
    ''' <summary>
    ''' One hundred inline rows.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 100
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stElmeVexCashFNOMgnCover() As stElmeVexCashFNOMgnCoverData
    Public PktCount As Int32
  End Structure
#End Region

#Region "Colaterals summary report Including Client Reference Code "
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stMarginCollateralSummaryResponse 
    ''' <summary>
    ''' Fifty rows per block.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 50
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stPosData() As stMarginCollateralSummary
    Public Pktcount As Int32
  End Structure
#End Region

#Region "Relational manager Reports"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stRelDataResponse
        ''' <summary>
        ''' Fifty inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stRelData() As stRelClientData
        Public PktCount As Int32
    End Structure
#End Region

#Region "Stock Trends Data on 23/07/2014"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
  Structure stStocksTrendsResponse
    ''' <summary>
    ''' One hundred rows, then the count.
    ''' </summary>
    Public Const cNoOfRecs As Int16 = 100
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
    Public stStockData() As stStocksTrendsData
    Public Pktcount As Int32
  End Structure
#End Region

#Region "Globe User ID Turnover structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stGlobeUseIDTOResponse
        ''' <summary>
        ''' 120 rows per block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 120
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stGlobeUseIDData() As stGlobeUseIDTORes
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Net Position Symbol Wise structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stNetPositionSymbolWiseResponse
        ''' <summary>
        ''' One hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stNetPositionSymbolWiseData() As stNetPositionSymbolWise
        Public PktCount As Int32
    End Structure
#End Region

#Region "Ageing Report structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stNewAgeingDataResponse
        ''' <summary>
        ''' Sixty rows per block.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 60
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public stAgeingData() As stNewAgeingData
        Public PktCount As Int32
    End Structure
#End Region

#Region "Sms Report structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stSmsreport
        ''' <summary>
        ''' Two hundred inline rows.
        ''' </summary>
        Public Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)>
        Public SmsreportData() As stSmsreportData
        Public Pktcount As Int32
    End Structure
#End Region

#Region "Trading Member structure"
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Structure stTradingMemberReponse
        ''' <summary>
        ''' The capacity constant here is named NoOfRecs, not cNoOfRecs, so generic code that reads
        ''' cNoOfRecs from each response type will not find it on this one.
        ''' </summary>
        Public Const NoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NoOfRecs)>
        Public stTrdMemberDt() As stTradingMemberData
        Public PktCount As Int32
    End Structure
#End Region

#End Region

End Module
