Imports System.Runtime.InteropServices

Partial Public Module mdlStructures

    'Heading Name For Auto Square Of Report
    Public Enum eReportViewType

        ''' <summary>
        ''' No member has an explicit value, so numbering follows declaration order from zero:
        ''' LiveMargins = 0, MCXLiveMargins = 1, RiskAnalysis = 3. Inserting or removing a member
        ''' renumbers everything after it. If these values are stored or exchanged, add new members
        ''' only at the end.
        ''' </summary>
        LiveMargins
        MCXLiveMargins
        NcdexLiveMargins
        RiskAnalysis
        ClientPositionWithBOD
        ClientPositionWithBODNew
        NseCommClientPosition
        BseCommClientPosition
        NseBseCommSummary
        ClientPositionCash
        ClientPositionCashNew
        ClientPositionFNO
        ClientPositionFNONew
        ClientPositionIntraCombined
        ClPositionIntraCombinedNew
        ClientPositionIntraCash
        ClientPositionIntraCashNew
        ClientPositionIntraCashSegWise
        ClPositionIntraCashSegWiseNew
        ClientPositionIntraFNO
        ClientPositionIntraFNONew
        CompanyWisePosition
        ClientPositionSLBM
        OptionPremium
        OptionPremiumNew
        CashCollateralReport
        CashCollateralReportNew
        CashCollateralDetail
        FNOCollateralReport
        FNOCollateralReportNew
        CashHoldingDetail
        AllSegClientPosn
        IntheMoneyOuttheMoneyI
        IntheMoneyOuttheMoneyII
        ArbitrageCashFNOPosn
        ArbitrageAllSegmentPosn
        ArbitrageReport2
        ArbitrageReport4
        ArbitrageReport5
        DealerWiseNetPosnReport
        ClIntraCashDealer
        ClIntraFNODealer
        ClIntraCombinedDealer
        TerminalWiseCashSummary
        TerminalWiseFNOSummary
        TerminalWiseCombinedSummary
        FamRepClPosnWithBOD
        FamRepClPosnCash
        FamRepClPosnFNO
        FamRepIntraClPosnCash
        FamRepIntraClPosnFNO
        FamRepIntraClPosnCombined
        FamNSECurrClientPosnWithBODNew
        FamMCXCurrClBODPosnwithBodNew
        CombinedCommodityShort
        TotalSecuritiesNewreport
        ArbitrageReportVI
        ArbitrageReportVII
        EVNOBEXCombinedCommodity
        ArbitrageReportVIII
        ExchangeWiseCashSegment
        ExchangeWiseDerivativeSegment
        AllSegmentM2MReport
        FOSummary
        ApprovedUnapproved
        ClientWiseUncoveredReport
        BranchOrZoneWiseUncoveredReport
        ClientWiseScripWiseVarMgn
        ClientExposureReport
        BranchWiseScripConcentrationReport
        NewDorlalixCombinedIIReport
        CombinedCurrenyShort
        CurrencyCombinedReport
        CurrMktWidePosnLimit
        ClWiseCurrMktWidePosnLimit
        AllPosn
        AllPosnNew
        AllPosnNew1
        MCXAllPosnNew
        MCXAllPosnNewoffline
        NCDEXAllPosnNew
        AllSegCombinedReport
        MappedClients
        NBFCAllPosn
        AllPosnUni
        AllCash
        AllCashUni
        AllBseCash
        AllFno
        AllFnoQty
        AllFnoQtyUni
        AllIntra
        AllIntraUni
        AllIntraCash
        AllIntraCashUni
        AllIntraNse
        AllIntraNseUni
        AllIntraBse
        AllIntraBseUni
        AllIntraFNO
        AllIntraFNOUni
        AllCLIntraQtyCash
        AllCLIntraQtyCashUni
        AllClIntraQtyFNO
        AllClIntraQtyFNOUni
        AllCashQty
        XM2MReport
        XM2MReportNew
        M2MFnoSummaryI
        M2MFnoSummaryII
        FNOM2MSummaryIII
        AlvomexFNOM2MSummaryIII
        ScripWiseMgn
        ScripClientWiseMgn
        LatestSPAN
        ClientMargin
        ClientWiseScripMargin
        MgnHistory
        MarginShortfall
        FamilyWiseMarginShortfall
        NetPositionBranchWise
        BranchObligation
        BranchObligationUni
        SummaryReport
        SummaryReportPer
        NetPositionAllBranchWise
        TradesBseCash
        TradesNseCash
        TradesNseFNO
        TradesBseFNO
        TradesSLBM
        TotalBSECashTO
        TotalNSECashTO
        TotalNSEFNOTO
        OverallCashTO
        ScripWiseCombinedTO
        TotalTurnover
        TotalTrades
        TradesWTPANNo
        DayEndMgnRep
        NewClient
        BseCashClientSummary
        NseCashClientSummary
        NBCashClientSummary
        ScripwiseCashSummary
        DailyAlerts
        BseCashTerminal
        NseCashTerminal
        NBCashTerminal
        NseFNOClientSummary
        CombinedClientSummary
        CombinedClientSummaryNew
        JMCombinedClientSummaryNew
        CombinedSummaryCashFO
        CurrClientWisePosnLimit
        CurrMemberWisePosnLimit
        CurrContactWisePosnLimit
        NseFNOTerminal
        CombinedTerminal
        CLWiseBCashTerminal
        CLWiseNCashTerminal
        CLWiseNFNOTerminal
        ClWiseCashPL
        ClWiseFNOPL
        ClWiseCFPL
        MarketWidePosnLimit
        MarketWidePosnLimit1
        TradingMemberPosnLimit
        ClientWisePosnLimit
        MarketBulkDeals
        MarketBlockDeals
        LiveMarketBulkDeals
        TradingMemberI
        TradingMemberII
        TradingMemberIII
        CustBCTrades
        CustNCTrades
        CustNDTrades
        CustBDTrades
        CLwiseTOverBCash
        CLwiseTOverMCX
        CLwiseTOverSPOT
        CLwiseTOverMCXCurr
        CLwiseTOverNSECurr
        CLwiseTOverCombinedCurr
        CLwiseTOverNCDEX
        CLwiseCombinedCommTOver
        CLwiseTOverNCash
        CLwiseTOverOCash
        CLwiseTOverFNO
        CLwiseTOverCombined
        GrpwiseTOverBCash
        GrpwiseTOverNCash
        GrpwiseTOverNFNO
        GrpwiseTOverOCash
        GrpwiseTOverCombined
        ClientData
        ClientBackOfficeDetails
        ClientBackOfficeDetailsNBFC
        DeliveryIntradayTurnOver
        JMClScripWiseEqtReport
        JMMarginReportI
        JMCashReport
        JMMarginReportNEW
        JMCashReportNew
        MappedData
        JMClScripWiseEqtReportNew
        JMAllSegSummaryReport
        ModTrades
        CanTrades
        RejTrades
        ModFTrades
        CanFTrades
        RejFTrades
        GiveUpAPP
        GiveUpRej
        LongShort
        LongShortScrip
        OurMktPositionCash
        OurMktPositionFNO
        OurMktPositionMCX
        OurMktPositionNCDEX
        BulkDeal
        StakeReport
        FirstTrade
        IlliquidScripsBSE
        TradesDifference
        IlliquidScripsTrades
        IlliquidScripsNSE
        BanScrips
        BanScripsTrades
        BanScripsummary
        ClientLedBalHistory
        CurrClientLedBalHistory
        MCXCurrClientLedBalHistory
        MCXClientLedBalHistory
        NCDEXClientLedBalHistory
        ClientPosnHistory
        NseCurrClientPosnHistory
        MCXCurrClientPosnHistory
        MCXClientPosnHistory
        NCDEXClientPosnHistory
        OpenInterest
        LanviraFNOReport
        LanviraM2MReport
        LanviraBODMarginReport
        LanviraCashMarginReport
        LanviraConsolidateReport
        LanviraFNOShortage
        KNARMSSnapShotNew
        MarginShortfallNew
        MINEZOCombConsolidateReport
        MINEZOCombConsolidatedReportNew
        KNAM2MSummaryReport
        KNAM2MSummaryReportNew
        MINEZOShortMarginReport
        BPTNSECashReportII
        BPTNSEFNOReportNew
        BPTNSECashReportNew
        BPTNSECombinedReportNew
        BPTMCXNew
        BPTNCDEX
        SHISummaryReport
        DorlalixSummary
        DorlalixSummaryNew
        DorlalixFNOM2MSummary
        DorlalixFNOM2MSummaryNew
        DorlalixCombinedReport
        DorlalixCombinedReportII
        DorlalixCombineReportIINew
        VenMarginShortfall
        OpeningBalSummaryNew
        OpeningBalSummary
        DayEndSMSSummary
        KYNFNOM2MSummary
        GlobeM2MReport
        GlobeCombinedSummary
        GlobeCombinedSummaryNew
        GlobeExchDebitChkReport
        GlobeExchDebitChkReportNew
        GlobeClWiseObligationDetails
        GlobeClWiseObligationDetailsNew
        GlobeClLedgerSummary
        GlobeClLedgerSummaryNew
        GlobeStockPayoutReport
        GlobeCurrencyM2MSummary
        GlobeCurrencyM2MSummaryNEW
        GlobeExchangeWiseMarginReport
        GlobeSMSReport
        ElmeVexMarginData
        EnrichM2MReport
        ElmeVexCashFNOMarginCoverReport
        NakedShortCash
        NakedShortFNO
        VenNakedShortSell
        EnrichDayEndM2MReport
        EnrichM2MReportNew
        EnrichDayEndM2MReportNew
        DealerWiseTurnover
        RaldavelOptionFNOM2M
        RaldavelOptionFNOM2MNew
        AlvomexCombinedM2MReport
        AlvomexCombinedM2MReportNew
        GlobeClWiseScripWisePortFolio
        AlvomexM2MReportIII
        AlvomexM2MReportIIINew
        AllSegmentGrossMargin
        MTMFNOSUMMARY
        RaldavelOptionFNOM2MNew1

        ''' <summary>
        ''' The blank line and comments between groups do not restart numbering. This member is one
        ''' more than RaldavelOptionFNOM2MNew1.
        ''' </summary>
        MarketTurnOver
        DerivativesTrends
        UnusualVolumeStocks
        StockTrends
        StockHighLow
        CircuitFilterSummary
        MarketGainersLosers
        InvestorCategorywiseTurnover
        TradingHighlights

        'Consortium Report added 26072010
        ConsortiumDetailReport
        ConsortiumMarginReport
        ConsortiumConsolidateReport
        ConsortiumOverAllCashSummary
        ConsortiumConsolidateReportNew

        'NSE Currency Report
        NSECurrClientPosnWithBOD
        NSECurrAllClientPosnWithBOD
        NSECurrAllTrades
        NSECurrTerminalSummary
        NSECurrClWiseTerminalSummary
        NSECurrSummary
        NSECurrClWiseTrades
        NSECurrencyLatestSpan
        CurrencyM2MReport
        CurrencyLatestSPAN
        CONCurrencyMarginReport
        CurrCombinedClPosition
        CurrencyTMReport
        CurrClPosnBODTM
        BrWiseCashSummary

        'MCX All Segment
        MCXClientPosnWithBOD
        MCXAllClientBODPosn
        MCXAllTrades
        MCXTerminalSummary
        MCXClWiseTerminalSummary
        MCXSummary
        DGCXSummary
        MCXClWiseTrades
        MCXLatestSPAN
        MCXMarginShortfall
        'End of MCX All Segment

        'NCDEX AllSegment
        NCDEXClientPosnWithBOD
        NCDEXAllClientBODPosn
        NCDEXAllTrades
        NCDEXTerminalSummary
        NCDEXClWiseTerminalSummary
        NCDEXSummary
        NCDEXClWiseTrades
        NCDEXLatestSPAN
        NCDEXMarginShortfall
        'END OF NCDEX ALL SEGMENt

        'COMMODITY
        CommDealerwiseIntradayCombined
        DealerwiseClCombined
        MCXCurrencyClPosnWithBOD
        MCXCurrencyAllClBODPosn
        MCXCurrencyAllTrades
        MCXCurrencyClWiseTrades
        MCXCurrencyTerminalSummary
        MCXCurrencyClWiseTerminalSummary
        MCXCurrencySummary
        MCXCurrencyLatestSpan
        ElmeVexCommoditySummary
        ElmeVexCommoditySummaryII
        KNAMCXSummary
        MINEZOCommodityMarginReport
        CombinedClientPosition
        CommodityM2MReport
        CommodityTMReport
        NCDEXDeliveryIntentionList
        CommClientWisePosnLimit
        CommContractWisePosnLimit
        CommTMemberWisePosnLimit
        CONCommodityMarginSummary
        CommodityClientBackOffDetails
        CommModifiedMCXTrades
        CommModifiedNCDEXTrades
        CommodityCombinedM2M
        CurrModifiedNSESXTrades
        CurrModifiedMCXSXTrades
        RiskReport
        FNOM2MSummaryNew ''for summary modified
        CommodityRiskReport ''for Commodity Risk Report 
        M2MReportNew
        CurrencyM2MReportNew
        CommodityM2MReportNew
        'possition report for Commodity
        ICEXClientPositionwithBOD
        ICEXAllClientBODPosn
        ICEXClWiseTrades
        ICEXAllTrades
        ICEXClWiseTerminalSummary
        ICEXTerminalSummary
        ICEXSummary
        ICEXLatestSPAN
        ACEClientPositionwithBOD
        ACEAllClientBODPosn
        ACEClWiseTrades
        ACEAllTrades
        ACEClWiseTerminalSummary
        ACETerminalSummary
        ACESummary
        ACELatestSPAN
        SPOTClientPositionWithBOD
        SPOTAllClientPositionWithBOD
        SPOTClWiseTrades
        SPOTAllTrades
        SPOTClWiseTerminalSummary
        SPOTTerminalSummary
        SPOTSummary
        SPOTLatestSPAN
        NCMBClientPositionWithBOD
        NCMBAllClientPositionWithBOD
        ExchWisePayInPayout
        'END ICEX
        ControlStatementEquity
        ControlStatementComm
        VellemexRealTimeRiskReport
        BranchWiseSummary
        BranchWiseSummaryDetails
        RiskMonitoring
        MCXComM2MSummary
        DGCXM2MSummary
        NCDEXComM2MSummary
        CapitalManagement

        ClientPositionWithBODAllSegments
        TMReport
        ClientPositionWithBODTM
        CLPosnBODTM
        ComClPosnWithBODTM
        ClWiseScripWisePortFolioNew

        RiskMonitoringComparison
        RiskMonitoringCommodity
        ClientReport
        RiskMonitoringSummary
        Margin_Comm
        MarginShortFallCurrFO
        BranchWiseMCXCommodityTurnOver
        BranchWiseNCDEXCommodityTurnOver
        BranchWiseMCXNCDEXCommodityTurnOver
        EquityRMSReport
        FNOBSEM2MSummaryIII
        ClientPositionMCXSXFNO
        ClientPositionIntraMCXSXFNO
        AllMCXSXFno
        AllMCXSXFnoQtyUni
        AllMCXSXFnoQty
        AllIntraMCXSXFNOUni
        AllIntraMCXSXFNO
        NakedShortMCXSXFNO
        MCXSXFNOM2MSummaryIII
        MCXSXFNOScripWiseMgn
        MCXSXFNOScripClientWiseMgn
        MCXSXFNOLatestSPAN
        TradesMCXSXFNO
        TradesMCXSXCash
        TotalMCXSXFNOTO
        TotalMCXSXCashTO
        AllClIntraQtyMCXSXFNOUni
        AllClIntraQtyMCXSXFNO
        AllCLIntraQtyMCXSXCashUni
        AllCLIntraQtyMCXSXCash
        MCXSXFNOTrades ''Trades Report MCXSX FNO
        MCXSXCashTrades ''Trades Report MCXSX Cash
        CLwiseTOverMCXSXFNO
        CLwiseTOverMCXSXCash
        MCXSXFNOTerminal
        MCXSXCashTerminal
        CLWiseMCXSXFNOTerminal
        CLWiseMCXSXCashTerminal
        GrpwiseTOverMCXSXFNO
        GrpwiseTOverMCXSXCash
        MCXSXLongShort
        MCXSXLongShortScrip
        OurMktPositionMCXSXCash
        OurMktPositionMCXSXFNO
        IlliquidScripsMCXSX
        MCXSXBanScrips
        MCXSXBanScripsTrades
        MCXSXBanScripsummary
        AllCommodityRiskReport
        BSEFNOLatestSPAN
        TMBSECashTO
        TMNSECashTO
        TMNSEFNOTO
        TMMCXSXCashTO
        TMMCXSXFNOTO
        TMOverallCashTO
        TMCombinedTO
        TMNSECurrTO
        TMMCXCurrTO
        TMMCXCommTO
        TMNCDEXCommTO
        '---Added for Stress Point on 20151015
        StressPoint
        CommRMSSnapShot
        SurveillanceData
        MCXClpositionWithBODNew
        NCDEXClpositionWithBODNew
        NSESXClpositionWithBODNew
        MCXSXClpositionWithBODNew
        FinancialObligation
        SecurityObligation
        NBFCRiskReport 
        BillDetails
        DealerTradeDetails
        '-- Added on 20160117
        CommRMSReport
        DGCXClientPosnBOD
        DGCXAllClientPosnBOD
        '-- Added on 20160119
        EVNOBEXPosnDetails
        AgriNonAgriRiskReport
        'For Margin Monitoring
        MgnMonitorClient
        GalvetroReport
        TradedBanComm
        BanCommTrades
        BanCommSummary
        'For UCX
        UCXClPosnwithBOD
        UCXAllClientPosnBOD
        UCXClwiseTrades
        UCXAllTrades
        UCXClwiseTerminalSummary
        UCXTerminalSummary
        UCXSummary
        UCXLatestSpan
        ArbitrageReportIX
        UCXClwiseTO
        MrktPosnUCX
        UCXMgnCalc

        'For Dealer Wise Report
        GalvetroDealerwiseReport
        OptionMTMReport

        'For Client Remarks
        ClientRemarks

        FundUtilization
        EVNOBEXTradedClientDetails
        AllSegBranchWiseTO
        BPTRMSReport
        OptionGreeks
        GlobeUserIdwiseTO
        GlobeMaxMgnUtilization
        CommPosnDetails
        CurrTurnOver
        CommTurnOver
        MCXBRwiseCLPosnBOD
        BSESXClientPosnBOD
        BSESXAllBSESXClientPosnBOD
        BSESXClwiseTrade
        BSESXAllTrades
        BSECurrencyLatestSpan
        BSESXTerminalWiseSummary
        CommMgnShortFall
        BSESXClWiseTerminalSummary
        VarMargin
        VarMarginNSE
        MarginDifferenceReport
        MarginShortfallReply
        VarMArginBSE
        OffLineOrders
        ClPositionIntraCashSegWiseNewforho
        VenNakedSell
        JalbevikClientPositionWithBOD
        JalbevikAllPosn
        JalbevikSummary
        JalbevikAllTrades
        CombinedScripWiseCashQtyDetails
        ApprovedUnapprovedposn
        TradesDataNew
        PledgeReport
        PledgeReportIV
        RelHoldingReport
        RelCOReport
        RelBOReport
        RelPositionConversionReport
        CustomerLastTrade
        MTMReportSummary
        NSEFnoSummaryNew
        FnoM2MSummaryVNew
        FNOM2MSummaryVI
        OverallCashSummaryNew
        PriviNexNew
        ScripConcentration
        UserDefinedReportNew
        MTFLiveReport
        TradingWithoutMoney
        TwoThreeLegReport
        CombineMarginReport
        AgeingReport
        AntimoneyLaundering
        PMLAReport
        UnPledgeReportI
        ''' <summary>
        ''' OptionGreek is a separate member from OptionGreeks, declared earlier. Near-identical
        ''' names here do not share a value.
        ''' </summary>
        OptionGreek
        GreekCalculator
        PledgeReportV
        RiskManager
        RiskViewer
        ''' <summary>
        ''' PledgeReportI and PledgeReportII come after PledgeReportIV and PledgeReportV, so ordinal
        ''' order does not match the Roman numerals.
        ''' </summary>
        PledgeReportI
        PledgeReportII
        BSESXM2MSummary


        RelianceAnalysis
        CommOpenInterest
        JMRiskReport
        CommCombinedTurnOver
        RiskObservation
        ScripConcentAnalysis
        OpenInterestAnalysis
        GlobalSurveillance
        CommodityMTF
        CombineMargin2
        RiskManagement
        MeltelorRMS
        DebitClientTrading
        OnlineMonitoring
        OnlineMonitoring_NSEComm
        TradeReconcile
        NBFCReport
        SecurityMargin
        CircuitObservation2
        VenClientPosition
        NewMTMReport
        VenScripConc
        CommodityTmReportNew
        CombinedTMOIV
        CombinedClientOIV
        CombinedTMLimit
        CombinedClientLimit
        AlertsGeneration
        PledgeNew
        Pledge1
        ClientPosition
        DGCXAllEXCHSummary
        OnlineRiskMonitor
        PledgeHistory
        OnlineRiskMonitorFamily
        ORCDoubleGrid
        SquareOfReport
        CommITMOTM
        OnlineMonitor_MCX
        OMM_OI_TM_MCX
        OMM_OI_ClientWise_MCX
        CommodityPosn
        CommodityMargin
        OnlineMonitor_NCDEX
        OnlineMonitor_NSEComm
        OnlineMonitor_BSEComm
        OMM_OI_TM_NCDEX
        OMM_OI_TM_NSEComm
        OMM_OI_TM_BSEComm
        OMM_OI_ClientWise_NCDEX
        OMM_OI_ClientWise_NSEComm
        OMM_OI_ClientWise_BSEComm
        RaldavelNBFCReport
        DealMoneyReport
        ScripwiseClientPosition
        NseCommAllClientPosnWithBodNew
        BseCommAllClientPosnWithBodNew
        Quavetixreport
        PMLA
        NSECOMMLatestSpan
        BSECOMMLatestSpan
        LASReport
        ''' <summary>
        ''' Values follow declaration order, not the digits in the names. Report3 is declared after
        ''' Report7, so Report3 has the higher value. Never derive a member from its numeric suffix.
        ''' </summary>
        Report1
        Report2
        Report4
        Report5
        DynamicReport
        Report6
        CombinedReport
        HedgeReport
        CashMarginReport
        TenderMarginMCX
        CashMarginDualReport
        IssuedCapitalDualReport
        Report7
        HedgeReportCur
        ViewNotification
        ClientDetails
        CombinedReport_Escorts
        ''' <summary>
        ''' Declared after Report7 and CombinedReport_Escorts, so its value is greater than both.
        ''' </summary>
        Report3
        ClientWiseScripWiseLongShort
        PeakMarginReport
        VenMarginShortFallNewReport
        VenClientRemarks
        TurnOverNewReport
        ServerAdvancePledge
        RelianceClientRefNoReport
        MgnViewNotification
        CashPeakMarginReport
        PaytmOnlineRiskReportNew
        FileUploadStatus
        BlockingUnBlockingFileCreation

        AllSegBODLiveMarginLimit

        'For User LongShort Data
        LongShortReport_Util

        'For CEO DashBoard New
        CEODashBoardNEW
    End Enum

    ''' <summary>
    ''' Implicit values: NEAT = 0, BSE = 1. A field of this type that is never assigned reads as
    ''' NEAT, because the default of an enum is zero.
    ''' </summary>
    Public Enum eSegment1
        NEAT
        BSE
    End Enum

    ''' <summary>
    ''' None = 0, so an unassigned value means no calculation. The combined names such as
    ''' ReadFileSpanExpCalc are distinct members, not bit flags: there is no Flags attribute and the
    ''' values run 0 to 6. Test them by equality, never by masking.
    ''' </summary>
    Public Enum eSpanCalc
        None
        ReadFileSpanExpCalc
        ReadFileSpanCalc
        ReadFileExpCalc
        SpanExpCalc
        SpanCalc
        ExpCalc
    End Enum

    ''' <summary>
    ''' Only None (0) is defined, so every value of this type, including the default, is None unless
    ''' a cast supplies another number.
    ''' </summary>
    Public Enum eTenderType
        None
    End Enum

    ''' <summary>
    ''' Fixed-size packet layout shared with the server. Pack:=2 caps field alignment at 2 bytes, so
    ''' fields sit tighter than default packing would put them, and the byte size depends on this
    ''' setting. Changing Pack, field order or field types moves every later offset, and both ends
    ''' must agree.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Structure stAgeingResponse
        ''' <summary>
        ''' A Const is not an instance field, so it adds no bytes to the packet. It sets the array
        ''' length in the MarshalAs attribute below, so changing it changes the packet size.
        ''' </summary>
        Const cNoOfRecs As Int16 = 100
        ''' <summary>
        ''' ByValArray embeds exactly cNoOfRecs elements inline, even when fewer rows are in use.
        ''' The managed array must hold exactly cNoOfRecs elements when the structure is marshalled,
        ''' or the marshaller rejects it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoOfRecs)> Dim stBaseData As stAgeingData()
        ''' <summary>
        ''' Placed after the full fixed array, so its offset depends on cNoOfRecs and on the element
        ''' size.
        ''' </summary>
        Dim Pktcount As Integer
    End Structure

    ''' <summary>
    ''' Same fixed layout as the ageing packet, but with 200 rows and an extra Long before the
    ''' count.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Structure stAllClientPositionResponse
        Const cNoOfRecs As Int16 = 200
        ''' <summary>
        ''' Always 200 element slots on the wire, regardless of how many rows are filled.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoOfRecs)> Dim stAllClients As stAllClientPositionData()
        ''' <summary>
        ''' Long is 64-bit in VB.NET. With Pack:=2 it starts at the next 2-byte boundary after the
        ''' array, not on an 8-byte boundary.
        ''' </summary>
        Dim LedgerBal As Long
        ''' <summary>
        ''' Integer is 32-bit. This field follows LedgerBal, so resizing either field shifts it.
        ''' </summary>
        Dim Pktcount As Integer
    End Structure

    ''' <summary>
    ''' Expiry packet with the same shape: 200 inline rows followed by a count.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Structure stAllExpiryDatesResponse
        Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoOfRecs)> Dim stAllExpiry As stAllExpiry()
        Dim PktCount As Integer
    End Structure

    'For blocking All Seg
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Structure stAllSegBODLiveMarginLimitResponse
        Const cNoOfRecs As Int16 = 30
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoOfRecs)> Dim stData As stAllSegBODLiveMarginLimit()
        Dim Pktcount As Integer
    End Structure

    ''' <summary>
    ''' Update counterpart of the structure above, with the same 30-row count but a different
    ''' element type. The two are not interchangeable when marshalling.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Structure stAllSegBODLiveMarginLimitUpdateResponse
        Const cNoOfRecs As Int16 = 30
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoOfRecs)> Dim stData As stAllSegBODLiveMarginLimitUpdate()
        Dim Pktcount As Integer
    End Structure

    ''' <summary>
    ''' 100 inline rows per packet, the same count as the ageing response.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Structure stAllSegClientPosnResponse
        Const cNoOfRecs As Int16 = 100
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoOfRecs)> Dim stAllSegClData As stAllSegClientPosnData()
        Dim Pktcount As Integer
    End Structure

    ''' <summary>
    ''' Named without "Response" but built the same way: 200 inline rows followed by a count.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Structure stAllSegmentBranchwiseTO
        Const cNoOfRecs As Int16 = 200
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoOfRecs)> Dim Data As stAllSegBranchwiseTO()
        Dim Pktcount As Integer
    End Structure

End Module
