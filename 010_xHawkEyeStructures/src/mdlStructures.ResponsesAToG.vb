' Declares fixed-layout response blocks that carry batches of records between managed code and a
' flat byte buffer. Nearly every structure pairs one inline array, sized by its own cNoOfRecs
' constant, with a trailing Integer counter. The attributed structures use sequential layout
' packed on 2-byte boundaries, so byte offsets follow field order with no padding beyond 2-byte
' alignment. A block's marshaled size is cNoOfRecs times the element's marshaled size plus its
' trailing fields, and a few blocks add an extra Long or Short at the end. The three structures
' without layout attributes take the runtime's default sequential layout.
Option Explicit On
Option Strict On
Imports System.Runtime.InteropServices

Partial Public Module mdlStructures
#Region "Declaration"
    '-----------------------V2.0---------------------------------------------------------
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
   Public Structure stAlmResponse

        ''' <summary>
        ''' cNoOfRecs is a Const, so it takes no bytes in the marshaled layout and only feeds
        ''' SizeConst below. Changing it changes the block size and shifts every later field, so
        ''' both sides of the exchange must agree on the value.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        ''' <summary>
        ''' ByValArray with SizeConst embeds the elements inline rather than as a pointer. A new
        ''' instance has AllData = Nothing, so the array must be allocated with cNoOfRecs elements
        ''' before the structure is written to unmanaged memory. When reading from a buffer, the
        ''' marshaler builds an array of exactly 50 elements, whether or not all of them hold
        ''' meaningful data.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stAlmResponse.cNoOfRecs)> _
        Public AllData() As stAlmData
        ''' <summary>
        ''' Pktcount begins right after the last array element. For example, if an element marshals
        ''' to 24 bytes, Pktcount sits at 50 × 24 = 1200 and the whole block is 1204 bytes, because
        ''' Pack:=2 adds no padding after a 4-byte Integer.
        ''' </summary>
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
   Public Structure stAlmM2MResponse

        ''' <summary>
        ''' Capacity is double that of stAlmResponse, so with equal element sizes this block's
        ''' counter lies twice as far in.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stAlmM2MResponse.cNoOfRecs)> _
        Public AlmM2MData() As stAlmM2MData
        Public Pktcount As Integer

    End Structure
    ''' <summary>
    ''' Adds a Long between the array and the counter, which makes this block 8 bytes longer than
    ''' the plain array-plus-counter shape used elsewhere.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stAllSegmentPosnRepsonse

        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stAllSegmentPosnRepsonse.cNoOfRecs)> _
        Public stAllSegPosnRespData() As stAllSegmentPosnResponseData

        ''' <summary>
        ''' LedgerBal is an 8-byte Long placed directly after the array. With Pack:=2 it needs only
        ''' 2-byte alignment, so no padding is inserted even when the array ends on an offset not
        ''' divisible by 8. Moving it after Pktcount would change both fields' offsets.
        ''' </summary>
        Public LedgerBal As Long
        ''' <summary>
        ''' Pktcount sits at 100 × element size + 8. For example, with 16-byte elements it is at
        ''' 1608, and the block totals 1612 bytes.
        ''' </summary>
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stArbitrageRep3Response

        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stArbitrageRep3Response.cNoOfRecs)> _
        Public ArbitrageRep3Data() As stArbitrageRep3Data
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stArbitrageReportVIIIResponse

        ''' <summary>
        ''' At 200 entries this block is among the largest here. Memory for one instance grows
        ''' linearly with this constant times the element size.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stArbitrageReportVIIIResponse.cNoOfRecs)> _
        Public stArbitrageReportVIIIData() As stArbitrageReportVIII
        Public PktCount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stArbitrageReportVIResponse

        ''' <summary>
        ''' 120 is not one of the round capacities used by the neighbouring blocks, so any code that
        ''' allocates the array must use this constant rather than a shared value.
        ''' </summary>
        Public Const cNoOfRecs As Short = 120

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stArbitrageReportVIResponse.cNoOfRecs)> _
        Public stArbitrageReportVIData() As stArbitrageReportVI
        Public PktCount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
      Public Structure stArbritage1Details

        ''' <summary>
        ''' The type name lacks the Response suffix, but the layout is the same array-plus-counter
        ''' shape, sized at 100 entries.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stArbritage1Details.cNoOfRecs)> _
        Public Data() As stArbritage1DetailsData
        Public Pktcount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stEVNOBEXCombinedCommodityResponse

        Public Const cNoOfRecs As Short = 150

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stEVNOBEXCombinedCommodityResponse.cNoOfRecs)> _
        Public stEVNOBEXCombinedCommodityData() As stEVNOBEXCombinedCommodity
        Public PktCount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stEVNOBEXDealerMaster

        ''' <summary>
        ''' Fifty dealer-code elements are embedded inline, followed by the Integer counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stEVNOBEXDealerMaster.cNoOfRecs)> _
        Public Data() As stDealerCodes
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stBPTRMSReport

        ''' <summary>
        ''' Only 40 entries, so the counter follows after 40 × element size bytes.
        ''' </summary>
        Public Const cNoOfRecs As Short = 40

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stBPTRMSReport.cNoOfRecs)> _
        Public NFNOSegment() As stBPTRMS
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
       Public Structure stBrFNOM2MSummaryResponse

        ''' <summary>
        ''' Holds 200 summary rows; the PktCount spelling differs from Pktcount elsewhere, which
        ''' matters to code that accesses fields by name but not to the byte layout.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stBrFNOM2MSummaryResponse.cNoOfRecs)> _
        Public BrM2MSummary() As stBrM2MSummary
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
      Public Structure stBillDetailsResponse

        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stBillDetailsResponse.cNoOfRecs)> _
        Public OStdtBillDetails() As stdtBillDetails
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
       Public Structure stBranchObligResponse

        ''' <summary>
        ''' Capacity of 60 entries; the array must be allocated to exactly this length before
        ''' marshaling out.
        ''' </summary>
        Public Const cNoOfRecs As Short = 60

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stBranchObligResponse.cNoOfRecs)> _
        Public stObligationData() As stBranchObligData
        Public PktCount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stBranchWiseScripConReportResponse

        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stBranchWiseScripConReportResponse.cNoOfRecs)> _
        Public stData() As stBranchWiseScripConReport
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
       Public Structure stCircuitObservationResponse

        ''' <summary>
        ''' Holds 200 observation entries. For example, with 12-byte elements the array spans 2400
        ''' bytes, and the counter occupies bytes 2400 through 2403.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCircuitObservationResponse.cNoOfRecs)> _
        Public stCirObvData() As stCircuitObservationData
        Public Pktcount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stCircuitFilterSummaryResponse

        ''' <summary>
        ''' With 10 entries this is the smallest capacity in the module, so a batch larger than 10
        ''' cannot fit in one block.
        ''' </summary>
        Public Const cNoOfRecs As Short = 10

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCircuitFilterSummaryResponse.cNoOfRecs)> _
        Public stCrflsummData() As stCircuitFilterSummaryData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
      Public Structure stClBODetailsResponse

        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClBODetailsResponse.cNoOfRecs)> _
        Public stCLBOData() As stClBODetails
        Public Pktcount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
     Public Structure stClLedBalDataRespone
        ''' <summary>
        ''' Capacity of 200 entries, followed by two trailing fields instead of one.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClLedBalDataRespone.cNoOfRecs)> _
        Public stClLedBal() As stClData
        Public Pktcount As Integer
        ''' <summary>
        ''' iSent is a 2-byte Short after the 4-byte Pktcount, so it sits at array size + 4 and the
        ''' block ends at array size + 6. Default packing would pad the end to a 4-byte boundary,
        ''' but Pack:=2 does not.
        ''' </summary>
        Public iSent As Short
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
   Public Structure stClLedBalHistoryResponse
        ''' <summary>
        ''' Same capacity as stClLedBalDataRespone but without the iSent field, so this block is 2
        ''' bytes shorter for equal element sizes.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClLedBalHistoryResponse.cNoOfRecs)> _
        Public stLedBalData() As stClLedBalHistoryData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
  Public Structure stClSummaryDataResponse

        ''' <summary>
        ''' Only 30 entries per block.
        ''' </summary>
        Public Const cNoOfRecs As Short = 30

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClSummaryDataResponse.cNoOfRecs)> _
        Public stSummData() As stClientSummaryData
        Public PktCount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stClientDataResponse
        ''' <summary>
        ''' Shares the 200-entry-plus-Integer-plus-Short tail of stClLedBalDataRespone, so the same
        ''' offset arithmetic applies: iSent at 200 × element size + 4.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClientDataResponse.cNoOfRecs)> _
        Public stClData() As stClientData
        Public Pktcount As Integer
        Public iSent As Short

    End Structure
    ''' <summary>
    ''' No StructLayout attribute, and the DataTable field is an object reference, so this is not a
    ''' flat byte block like the others.
    ''' </summary>
    Public Structure stClientDetails
        ''' <summary>
        ''' Assigning a stClientDetails value copies only this reference, so the original and the
        ''' copy share one DataTable. A fresh instance holds Nothing here.
        ''' </summary>
        Public dtClientData As DataTable
        Public LedgerBal As Long
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
      Public Structure stClientExchSummaryResponse

        ''' <summary>
        ''' 80 entries, with the counter at 80 × element size.
        ''' </summary>
        Public Const cNoOfRecs As Short = 80

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClientExchSummaryResponse.cNoOfRecs)> _
        Public stClExchata() As stClientExchSummaryData
        Public Pktcount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
      Public Structure stClientExchSummaryDetailsResponse

        ''' <summary>
        ''' Capacity of 150 entries. The field name stClExchData differs from stClExchata in the
        ''' 80-entry block above, so name-based access must use each name as it stands.
        ''' </summary>
        Public Const cNoOfRecs As Short = 150

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClientExchSummaryDetailsResponse.cNoOfRecs)> _
        Public stClExchData() As stClientExchSummaryDetails
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stClientExposureReportResponse

        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClientExposureReportResponse.cNoOfRecs)> _
        Public stData() As stClientExposureReport
        Public Pktcount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
       Public Structure stClientPositionDataResponse

        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClientPositionDataResponse.cNoOfRecs)> _
        Public stClPosnData() As stClientPositionData
        Public Pktcount As Integer

    End Structure
    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public. With no layout attribute, the String
    ''' field is a managed reference that copies share.
    ''' </summary>
    Public Structure stClientRemarkDetails
        Dim Segment As String
        Dim Amount As Long
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
   Public Structure stClientWiseScripMarginResp

        ''' <summary>
        ''' The SizeConst below refers to this constant of 200 through the structure's own name, so
        ''' changing the constant resizes the embedded array.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClientWiseScripMarginResp.cNoOfRecs)> _
        Public ClientWiseSMgn() As ClientWiseScripMargin
        Public PktCount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
     Public Structure stClientWiseUncoveredReportResp

        ''' <summary>
        ''' 200 entries of uncovered-report data, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stClientWiseUncoveredReportResp.cNoOfRecs)> _
        Public stData() As stClientWiseUncoveredReportData
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
  Public Structure stCombineMarginDataResponse
        ''' <summary>
        ''' 60 entries, the same capacity as stBranchObligResponse.
        ''' </summary>
        Public Const cNoOfRecs As Short = 60
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCombineMarginDataResponse.cNoOfRecs)> _
        Public stMarginData() As stCombineMarginData
        Public PktCount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stCombMgnMonitorResponse
        ''' <summary>
        ''' 200 entries. For example, 20-byte elements give a 4000-byte array and a 4004-byte block.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCombMgnMonitorResponse.cNoOfRecs)> _
        Public stCombMgnData() As stCombMgnMonitorData
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stCommM2MSummaryResponse

        ''' <summary>
        ''' 50 entries, with the counter spelled PktCount.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCommM2MSummaryResponse.cNoOfRecs)> _
        Public M2MSUmmData() As stCommM2MSummary
        Public PktCount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
     Public Structure stCommMarginShortfall

        ''' <summary>
        ''' The name carries no Response suffix, but the layout is the same: 150 inline entries plus
        ''' an Integer.
        ''' </summary>
        Public Const cNoOfRecs As Short = 150

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCommMarginShortfall.cNoOfRecs)> _
        Public stCommMgnShortfallData() As stCommMarginShortfallData
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
      Public Structure stCommPosnDetailsResponse

        ''' <summary>
        ''' 50 position-detail entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCommPosnDetailsResponse.cNoOfRecs)> _
        Public stCommPosnDetails() As stCommPosnDetailsData
        Public Pktcount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCommodityArbitrageRep1

        ''' <summary>
        ''' 100 entries, with the counter at 100 × element size.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCommodityArbitrageRep1.cNoOfRecs)> _
        Public stCommArbitrageRep1Det() As stCommodityArbitrageRep1Data
        Public Pktcount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCompanyWisePositionResponse

        ''' <summary>
        ''' 200 company-wise entries per block.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCompanyWisePositionResponse.cNoOfRecs)> _
        Public CompanyWisePosition() As stCompanyWisePositionData
        Public Pktcount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCONCashSummaryResponse
        ''' <summary>
        ''' The deeper indentation of the array declaration has no effect; the attribute line still
        ''' applies to the field that follows it.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCONCashSummaryResponse.cNoOfRecs)> _
                Public stSummData() As stCONCashSummaryData
        Public PktCount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCONConsolidateResponse
        ''' <summary>
        ''' 100 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCONConsolidateResponse.cNoOfRecs)> _
                Public CONFNOData() As stCONConsolidateData
        Public Pktcount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCONM2MResponse
        ''' <summary>
        ''' 150 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 150

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCONM2MResponse.cNoOfRecs)> _
                Public CM2MData() As stCONM2MData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stConFNOResponse
        ''' <summary>
        ''' 100 entries; the field ConFNOData differs only in letter case from CONFNOData above, and
        ''' VB names are case-insensitive, so the two can be confused only in text, not at compile
        ''' time.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stConFNOResponse.cNoOfRecs)> _
                Public ConFNOData() As stConFNOData
        Public Pktcount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stContextMenuResponse
        ''' <summary>
        ''' 100 context-menu entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stContextMenuResponse.cNoOfRecs)> _
                Public Data() As stContextMenuData
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stControlStatementResponse
        ''' <summary>
        ''' 50 entries of statement data.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stControlStatementResponse.cNoOfRecs)> _
        Public stControlStatement() As stControlStatementData
        Public Pktcount As Integer

    End Structure

    ''' <summary>
    ''' No layout attribute, so default sequential layout applies. Four 8-byte Longs give 32 bytes
    ''' with no padding under any packing, because each field is already 8-byte aligned.
    ''' </summary>
    Public Structure stCorpusDt
        Public Corpus As Long
        Public BPS As Long
        Public cummulativeamountdeployed As Long
        Public Dailyamountdeployed As Long
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCurrencyCombinedResponse

        ''' <summary>
        ''' 50 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCurrencyCombinedResponse.cNoOfRecs)> _
                Public CurrCmndData() As stCurrencyCombinedData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCurrencyMarginReportResponse


        ''' <summary>
        ''' 200 margin-report entries.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCurrencyMarginReportResponse.cNoOfRecs)> _
                Public stCurrencyMarginReport() As stCurrencyMarginReportData
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCurrencyM2MSummaryResponse

        ''' <summary>
        ''' 50 entries; it uses the same M2MSUmmData field name as stCommM2MSummaryResponse but with
        ''' a different element type.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCurrencyM2MSummaryResponse.cNoOfRecs)> _
                Public M2MSUmmData() As stCUM2MSummary
        Public PktCount As Integer

    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCurrencyM2MDataRepsonse

        ''' <summary>
        ''' 200 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCurrencyM2MDataRepsonse.cNoOfRecs)> _
                Public CurrencyM2MData() As stCurrencyM2MData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCashHoldingDetail

        ''' <summary>
        ''' 50 holding entries. For example, with 30-byte elements the block is 1504 bytes.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCashHoldingDetail.cNoOfRecs)> _
        Public stCashHoldingData() As stCashHoldingDetailData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCURRENCYLATESTSPANResponse
        ''' <summary>
        ''' 200 entries; the counter is named PktCount.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCURRENCYLATESTSPANResponse.cNoOfRecs)> _
        Public stCURRENCYLATESTSPAN() As stCURRENCYLATESTSPANData
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stCustomerLastTrade
        ''' <summary>
        ''' 200 entries. The array field shares its name with its element type, which VB allows
        ''' because one is a field and the other a type.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stCustomerLastTrade.cNoOfRecs)> _
        Public stCustomerLastTradeData() As stCustomerLastTradeData
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stDayEndSMSSummaryResponse
        ''' <summary>
        ''' 20 entries, so at most 20 summary rows fit per block.
        ''' </summary>
        Public Const cNoOfRecs As Short = 20
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stDayEndSMSSummaryResponse.cNoOfRecs)> _
        Public stSMSData() As stSMSSummaryData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stDealerIDResponse
        ''' <summary>
        ''' 200 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stDealerIDResponse.cNoOfRecs)> _
        Public DealerData() As stDealerIDRespData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stDealerNetPosnResponse
        ''' <summary>
        ''' 100 entries.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stDealerNetPosnResponse.cNoOfRecs)> _
        Public stDNPosnData() As stDealernetPosnData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stDealerTradeResponse
        ''' <summary>
        ''' 100 entries.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stDealerTradeResponse.cNoOfRecs)> _
        Public stDTradeData() As stDealerTradeData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stDealerWiseTurnoverResponse
        ''' <summary>
        ''' 100 entries; the counter is named PktCount.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stDealerWiseTurnoverResponse.cNoOfRecs)> _
        Public stDealerWiseTurnoverDt() As stDealerWiseTurnoverData
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stDeliveryTurnoverReportResponse
        ''' <summary>
        ''' 200 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stDeliveryTurnoverReportResponse.cNoOfRecs)> _
        Public stDeliveryTurnoverReprotDt() As stDeliveryTurnoverReportData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stDerivativesTrendsResponse
        ''' <summary>
        ''' 100 entries.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stDerivativesTrendsResponse.cNoOfRecs)> _
        Public stDerTrendsData() As stDerivsTrendsData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stRaldavelOptionM2MResponse
        ''' <summary>
        ''' 80 entries, with PktCount at 80 × element size.
        ''' </summary>
        Public Const cNoOfRecs As Short = 80
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stRaldavelOptionM2MResponse.cNoOfRecs)> _
        Public stRaldavelOptionM2MDt() As stRaldavelOptionM2MData
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stEquityRMSResponse
        ''' <summary>
        ''' 100 entries.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stEquityRMSResponse.cNoOfRecs)> _
        Public EquityRMSData() As stEquityRMSData
        Public PktCount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stExchangeWisePayInPayoutDerivativeSegmentResponse
        ''' <summary>
        ''' 200 entries; the long field and type names do not affect the byte layout.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stExchangeWisePayInPayoutDerivativeSegmentResponse.cNoOfRecs)> _
        Public stExchangeWisePayInPayoutDerivativeSegment() As stExchangeWisePayInPayoutDerivativeSegmentData
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
       Public Structure stExchangeWisePayInPayOutResponse
        ''' <summary>
        ''' 50 entries, a quarter of the capacity of the derivative-segment block above it.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stExchangeWisePayInPayOutResponse.cNoOfRecs)> _
        Public stExchangeWisePayInPayOut() As stExchangeWisePayInPayoutData
        Public Pktcount As Integer
    End Structure


    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stExpiryDate
        ''' <summary>
        ''' 50 entries. The array field stExpData shares its name with its element type.
        ''' </summary>
        Public Const cNoOfRecs As Short = 50

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stExpiryDate.cNoOfRecs)> _
            Public stExpData() As stExpData
        Public PktCount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stFNOScripMktPosnResponse
        ''' <summary>
        ''' 200 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stFNOScripMktPosnResponse.cNoOfRecs)> _
           Public stMktPosnData() As stFNOScripMktPosnData
        Public Pktcount As Integer

    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stFOSummary
        ''' <summary>
        ''' 200 entries, with the counter at 200 × element size.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stFOSummary.cNoOfRecs)> _
        Public stFOSmryData() As stFOSummaryData
        Public Pktcount As Integer
    End Structure

    ''' <summary>
    ''' Holds no array: an 8-byte Long followed by a Boolean.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure stForceDownloadClient
        Public LastLoginDt As Long
        ''' <summary>
        ''' Without a MarshalAs attribute, a Boolean field marshals as a 4-byte Win32 BOOL, so the
        ''' marshaled block is 12 bytes even though the managed Boolean is smaller.
        ''' </summary>
        Public isNewVersionRel As Boolean
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stGlobeCombinedSummaryRes
        ''' <summary>
        ''' 200 summary entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stGlobeCombinedSummaryRes.cNoOfRecs)> _
        Public stCombSummData() As stGlobeSummData
        Public Pktcount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stGlobeCurrM2MDataRepsonse
        ''' <summary>
        ''' 200 entries, followed by the counter.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stGlobeCurrM2MDataRepsonse.cNoOfRecs)> _
        Public stCurrM2MData() As stGlobeCurrM2MData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stGlobeExchangeWiseMarginRes

        ''' <summary>
        ''' 200 entries. The element type name does not carry the Globe prefix that the structure
        ''' name has.
        ''' </summary>
        Public Const cNoOfRecs As Short = 200

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stGlobeExchangeWiseMarginRes.cNoOfRecs)> _
            Public ExchangeWiseMarginData() As stExchangeWiseMarginData
        Public Pktcount As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
        Public Structure stGlobeM2MDataRepsonse

        ''' <summary>
        ''' 100 entries, half the capacity of the other Globe M2M block.
        ''' </summary>
        Public Const cNoOfRecs As Short = 100

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stGlobeM2MDataRepsonse.cNoOfRecs)> _
        Public GlobeM2MData() As stGlobeM2MData
        Public Pktcount As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
     Public Structure stGlobeMaxMgnUtiResponse
        ''' <summary>
        ''' 120 entries, matching the uncommon capacity of stArbitrageReportVIResponse.
        ''' </summary>
        Public Const cNoOfRecs As Short = 120

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=stGlobeMaxMgnUtiResponse.cNoOfRecs)> _
            Public stGlobeUseIDData() As stGlobeMaxMgnUtiRes
        Public Pktcount As Integer
    End Structure

#End Region
End Module
