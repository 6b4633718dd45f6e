Imports System.Runtime.InteropServices
''' <summary>
''' The row records that the response structures of this module carry in their fixed arrays
''' (Pack 2, like their wrappers; strings are fixed-width ASCII, space padded).
''' </summary>
Partial Public Module mdlStructures

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientWiseScripMargin
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure StOptionGreekRes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAgeingData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAllClientPositionData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAllExpiry
        Public Expiry As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAllSegBODLiveMarginLimit
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAllSegBODLiveMarginLimitUpdate
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAllSegBranchwiseTO
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAllSegClientPosnData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAllSegmentPosnResponseData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAlmData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAlmM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAlvomexCombM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stAlvomexGrossMargindata
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stArbitrageRep3Data
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stArbitrageReportVI
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stArbitrageReportVIII
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stArbritage1DetailsData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stBPTRMS
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stBelviroM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stBrM2MSummary
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stBranchObligData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stBranchWiseScripConReport
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCONCashSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCONConsolidateData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCONM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCUM2MSummary
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCURRENCYLATESTSPANData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCashHoldingDetailData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCircuitFilterSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCircuitObservationData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClBODetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClLedBalHistoryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientExchSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientExchSummaryDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientExposureReport
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientPositionData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientWiseUncoveredReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCombMgnMonitorData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCombReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCombReportIIData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCombineMarginData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCommM2MSummary
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCommMarginShortfallData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCommPosnDetailsData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCommodityArbitrageRep1Data
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCompanyWisePositionData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stConFNOData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stContextMenuData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _MenuName() As Byte
        Public Property MenuName() As String
            Get
                Return Byte2String(_MenuName)
            End Get
            Set(ByVal value As String)
                _MenuName = String2Byte(value, 50)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stControlStatementData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCurrencyCombinedData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCurrencyM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCurrencyMarginReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stCustomerLastTradeData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDealerCodes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _DealerCode() As Byte
        Public Property DealerCode() As String
            Get
                Return Byte2String(_DealerCode)
            End Get
            Set(ByVal value As String)
                _DealerCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDealerIDRespData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _DealerCode() As Byte
        Public Property DealerCode() As String
            Get
                Return Byte2String(_DealerCode)
            End Get
            Set(ByVal value As String)
                _DealerCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDealerTradeData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _DealerCode() As Byte
        Public Property DealerCode() As String
            Get
                Return Byte2String(_DealerCode)
            End Get
            Set(ByVal value As String)
                _DealerCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDealerWiseTurnoverData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _DealerCode() As Byte
        Public Property DealerCode() As String
            Get
                Return Byte2String(_DealerCode)
            End Get
            Set(ByVal value As String)
                _DealerCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDealernetPosnData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _DealerCode() As Byte
        Public Property DealerCode() As String
            Get
                Return Byte2String(_DealerCode)
            End Get
            Set(ByVal value As String)
                _DealerCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDeliveryTurnoverReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDerivsTrendsData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stEVNOBEXCombinedCommodity
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stElmeVexCashFNOMgnCoverData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stEquityRMSData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stExchangeWiseMarginData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stExchangeWisePayInPayoutData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stExchangeWisePayInPayoutDerivativeSegmentData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stExpData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _BSEGroupName() As Byte
        Public Property BSEGroupName() As String
            Get
                Return Byte2String(_BSEGroupName)
            End Get
            Set(ByVal value As String)
                _BSEGroupName = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stFNOScripMktPosnData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stFOSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGalvetroResp
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGlobeCurrM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGlobeM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGlobeMaxMgnUtiRes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGlobeSummData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGlobeUseIDTORes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stHedgeReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stIlliquidScripData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stIntheMoneyOuttheMoneyData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stInvestorCategorywiseTurnoverData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stJMClScripData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stJMMrgRepIData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stJMRiskReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stKYNFNOM2MSummary
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stLatestSPANData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMCXRepData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMINEZOShortMarginData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMarginCollateralSummary
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMargin_CommData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMargin_ShortFallCURRFOData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMarketBulkDealData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMarketGainerLoserData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMarketPosn
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMarketTurnOverData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMgnUtilizasionData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stNCDEXRepData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stNFNOSegment
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stNSECurrencyLatestSPANData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stNSEMCX
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stNSEMCXSummaryDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stNetPositionSymbolWise
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stNewAgeingData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stOpenInetrestAnalysisRes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stOpenInterestData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stOptionData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stPeakMgnReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _ClientName() As Byte
        Public LedBal As Double
        Public CashPeak As Double
        Public CashMgn As Double
        Public FNOPeakMgn As Double
        Public FnoMgn As Double
        Public SXPeakMgn As Double
        Public SXMgn As Double
        Public MCXPeakMgn As Double
        Public MCXMgn As Double
        Public TotalPeakMgn As Double
        Public CashM2M As Double
        Public FNOM2M As Double
        Public SXM2M As Double
        Public MCXM2M As Double
        Public TotalM2M As Double
        Public Shortfall As Double
        Public Coll As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _CashDate() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _FNODate() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _SXDate() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _MCXDate() As Byte
        Public EarlyPayin As Double
        Public NCDEXMgn As Double
        Public NCDEXPeakMgn As Double
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
        Public Property ClientName() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                _ClientName = String2Byte(value, 100)
            End Set
        End Property
        Public Property CashDate() As String
            Get
                Return Byte2String(_CashDate)
            End Get
            Set(ByVal value As String)
                _CashDate = String2Byte(value, 20)
            End Set
        End Property
        Public Property FNODate() As String
            Get
                Return Byte2String(_FNODate)
            End Get
            Set(ByVal value As String)
                _FNODate = String2Byte(value, 20)
            End Set
        End Property
        Public Property SXDate() As String
            Get
                Return Byte2String(_SXDate)
            End Get
            Set(ByVal value As String)
                _SXDate = String2Byte(value, 20)
            End Set
        End Property
        Public Property MCXDate() As String
            Get
                Return Byte2String(_MCXDate)
            End Get
            Set(ByVal value As String)
                _MCXDate = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stPeakMgnReportDataDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _ClientName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _ScripName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Private _Symbol() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _StrikePrice() As Byte
        Public BOD As Long
        Public Rate As Double
        Public LTP As Double
        Public BuyQty As Long
        Public BuyAvgRate As Double
        Public SellQty As Long
        Public SellAvgRate As Double
        Public NETQTY As Long
        Public SellValue As Double
        Public BuyValue As Double
        Public NetValue As Double
        Public BOOKED As Double
        Public M2M As Double
        Public PeakVar As Double
        Public PeakELM As Double
        Public PeakAddl As Double
        Public PeakSpanFNO As Double
        Public PeakExpFNO As Double
        Public PeakAddMgnFNO As Double
        Public PeakSpanSX As Double
        Public PeakExpSX As Double
        Public PeakSpanMCX As Double
        Public PeakExpMCX As Double
        Public PeakCashMgn As Double
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
        Public Property ClientName() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                _ClientName = String2Byte(value, 100)
            End Set
        End Property
        Public Property ScripName() As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(ByVal value As String)
                _ScripName = String2Byte(value, 50)
            End Set
        End Property
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 30)
            End Set
        End Property
        Public Property StrikePrice() As String
            Get
                Return Byte2String(_StrikePrice)
            End Get
            Set(ByVal value As String)
                _StrikePrice = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stRaldavelOptionM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stRealTimeRiskData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stRelClientData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stRemarks
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stSMSSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stScripWiseOpnInterestData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stScripWiseQtyData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stSegASMGSMData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stShortageReportCommData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stShortageReportCurrData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stShortageReportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stSmsreportData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stStocksTrendsData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stTotalsecurites
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stTradingHighlightsData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stTradingMemberData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _TMCode() As Byte
        Public Property TMCode() As String
            Get
                Return Byte2String(_TMCode)
            End Get
            Set(ByVal value As String)
                _TMCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stTradingMemberLimitData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _TMCode() As Byte
        Public Property TMCode() As String
            Get
                Return Byte2String(_TMCode)
            End Get
            Set(ByVal value As String)
                _TMCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stUserPosition
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _ClientName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchId() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _BranchName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ScripCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Symbol() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Private _SymbolSeries() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _TenderStartDate() As Byte
        Public NoOfPosition As Long
        Public NoOfClient As Long
        Public Var_perce As Double
        Public Var As Double
        Public ELM_perce As Double
        Public ELM As Double
        Public AddMgn_perce As Double
        Public AddMgn As Double
        Public NetQty As Long
        Public BOD As Long
        Public Rate As Double
        Public SellQty As Long
        Public SellAvgRate As Double
        Public SellValue As Double
        Public BuyQty As Long
        Public BuyAvgRate As Double
        Public BuyValue As Double
        Public LastRate As Double
        Public NetPosnQty As Long
        Public IssuedCap As Double
        Public BrokerValue As Double
        Public Perc As Double
        Public StrikePrice As Double
        Public NetValue As Double
        Public Booked As Double
        Public FNOM2M As Double
        Public BookedM2M As Double
        Public SpanMgn As Double
        Public ExpMgn As Double
        Public TotalMargin As Double
        Public InitialMargin As Double
        Public ExtremLossMargin As Double
        Public CashSellValue As Double
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
        Public Property ClientName() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                _ClientName = String2Byte(value, 100)
            End Set
        End Property
        Public Property BranchId() As String
            Get
                Return Byte2String(_BranchId)
            End Get
            Set(ByVal value As String)
                _BranchId = String2Byte(value, 10)
            End Set
        End Property
        Public Property BranchName() As String
            Get
                Return Byte2String(_BranchName)
            End Get
            Set(ByVal value As String)
                _BranchName = String2Byte(value, 50)
            End Set
        End Property
        Public Property ScripCode() As String
            Get
                Return Byte2String(_ScripCode)
            End Get
            Set(ByVal value As String)
                _ScripCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property Symbol() As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(ByVal value As String)
                _Symbol = String2Byte(value, 20)
            End Set
        End Property
        Public Property SymbolSeries() As String
            Get
                Return Byte2String(_SymbolSeries)
            End Get
            Set(ByVal value As String)
                _SymbolSeries = String2Byte(value, 30)
            End Set
        End Property
        Public Property TenderStartDate() As String
            Get
                Return Byte2String(_TenderStartDate)
            End Get
            Set(ByVal value As String)
                _TenderStartDate = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stVenFNOM2MSummary
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stVenMarginSortfall
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stVenSummData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stViewNotification
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stXM2MData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stZonalRemarksData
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

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stdailyalertsdata
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stdtBillDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 10)
            End Set
        End Property
    End Structure
End Module
