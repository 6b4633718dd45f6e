''' <summary>
''' Declares one public enumeration, eDataTableType, inside a public module so its members can be
''' used across the project without the module name in front. The enumeration gives each named data
''' request or report a distinct Integer constant. No values are assigned explicitly, so each
''' member's value is its zero-based position in the list. Nothing here holds state or needs a call
''' order; the only contract is the name-to-number mapping, and that mapping depends entirely on
''' declaration order.
''' </summary>
Public Module mdlADO

    ''' <summary>
    ''' The underlying type is Integer by default, and with 215 members the values run from 0 to
    ''' 214. Inserting, removing or reordering a member renumbers every member after it, so any code
    ''' that saves, compares or passes these as raw integers would then read a different member.
    ''' Appending at the end leaves existing values unchanged.
    ''' </summary>
    Public Enum eDataTableType
        ''' <summary>
        ''' As the first member its value is 0, and every later member is one more than the member
        ''' above it.
        ''' </summary>
        getUserDetails
        PaytmOnlineRiskReportNew
        DynamicMenus
        ''' <summary>
        ''' This is the fourth member, so its value is 3. It is a separate constant from
        ''' getServerUserRights further down, which is 82.
        ''' </summary>
        ServerUserRights
        RBIRefRate
        SPANUPLOADSTATUS
        UNDERLYINGCONTRACTS
        ZONERMKRGHT
        GETCONTEXTMENURIGHTS
        GETCUSTOFENTITY
        MARGINDIFFREPORT
        GETDATAFORACTIVECLIENTS
        COMBINEDREPORTDETAILS4
        NIRPRIVINEXBRCL_T7_DETAILS
        GETENTITYMASTER
        GETEXCH
        GETTRADESAPPROVAL
        CDISPSTANDARDMGN
        XTREM_M2MREPORT1
        GETNONSTOCKDATA
        EMKAYNBFCREPORT1
        DEALMONEYREPORT
        SP1
        SP2
        QUAVETIXREPORT
        SCRIPWISECLIENTPOSITION
        DYNAMICREPORT
        GLOBALTURNOVERFILLER
        VIEWNOTIFICATION
        GETASMGSMGROUPNAMES
        GETSEGMENTASMGSMREPORT
        CASHPEAKMARGINREPORT
        CASHNONCASHREPORT
        VENMARGINSHORTFALLNEW
        NEWTURNOVERREPORT
        ''' <summary>
        ''' An example of the positional numbering: this is the 36th member, so its value is 35.
        ''' PaytmOnlineRiskReportNew near the top is 1; the two share a name root but are separate
        ''' constants.
        ''' </summary>
        PAYTMONLINERISKREPORT
        MARGINCOLLATERALSUMMARY
        MARGINUTILIZATIONREPORT
        GETINTERNETSETTING
        GETSERVERS
        GETNOTIFIERPREFERENCESDATA
        GETAUTOSAVETIME
        GETALERTPREFRENCESDATA
        GETFOSTATUS
        SCRIPMASTERUPLOADSTATUS
        GETLOGINENTITYIDS
        DISPLAY2
        CDB_LONGSHORTRATIO
        CDB_TOTALTONEW
        RMDB_TOTALTONEW
        BRANCHWISEDATA
        CHECKCUSTOMER
        GETSERVERDETAIL
        RUNMORNINGPROCESSACER
        HOLDINGDATAIMPORT
        HOLDINGDATAIMPORTNEW
        READY4MAPPING
        MAPNSEBSE
        GETSCRIPBSE
        GETTRDINFO
        GETLISTOFCRPACT
        UNDERLYINGDATANEW
        CHECKCORPORATEACTFNO
        SHOWCORPORATEACTFNO
        GETEXPORTREPORTRIGHTS
        PLEDGEWIPEOUT
        REVERTPLEDGEPROCESS
        SMSDATAMCXSUMMARY
        SMSUPDATESENTON
        GETDETAILSDATA
        ZONEIDVALIDATION
        GETSETTLEMENT
        GETUSERCNT
        GETCLIENT45DAYSDEBIT4MAALFODO
        GETCLIENTS4MAALFODO
        GETADDLMCXSPAN
        NEWAHORDER
        GETRMSERRORCODES
        HAWKEYEMISMATCHCOUNT
        GETFILESTATUS
        GETSERVERSTATUS
        ''' <summary>
        ''' Visual Basic compares identifiers without regard to case, so names here must stay unique
        ''' ignoring case. A new member that differs from an existing one, such as GETUSERRIGHTS,
        ''' only in letter case would fail to compile, even though mixed-case and all-caps names sit
        ''' side by side throughout the list.
        ''' </summary>
        GetDetails
        getServerUserRights
        GetRemarks
        GETEmailDetails
        GetAllExpiry
        GETUSERRIGHTS
        DayEndMgnReport
        PROCPercentage
        MarginCalculatorExpiry
        MarginCalculatorScrip
        OptionGreeksUser
        ArbitrageReportIX
        CorpusData
        TotalSecurities
        CircuitFilterSummary
        ArbitrageReportVI
        TradingHighlights
        MarketBulkDeals
        MarketBlockDeals
        ALM_M2MReport
        ALM_CASHFNO
        ALM_Consolidate
        ALM_FNOShortage
        ALM_BODMargin
        ArbitrageReport2
        InvestorCategorywiseTurnover
        ArbitrageAllSegmentPosition
        DealerWiseNetPositionReport
        OpenInterest
        DealerWiseTurnOver
        GetBSEGroupNames
        GetScripNames
        ObligationBranch
        OfflineOrdersHO
        GetClientReportsNew
        M2MFnoSummary
        OptionGreeks
        StockFutureData
        NCDEXDELIVERYLIST
        NirPriviNexBrCl_T30_Details
        T7ClientI
        T7ClientII
        T7ClientIII
        T7ClientIV
        T7ClientV
        T7ClientVI
        T7ClientVII
        MTMClientI
        MTMClientII
        MTMClientIII
        MTMClientIV
        ReverseClientI
        ReverseClientII
        ReverseClientIII
        ReverseClientIV
        LiveMargin
        RaldavelNBFCReport
        GetPledgeHistDates
        OnlineRiskMonitorFamily
        PriviNexCashM2M2
        PriviNexCashM2M1
        PledgeAllocation
        CDISPIssuedCap
        CDISPCLIENTMARGIN
        CombinedReport_Escorts
        OMMOIClientWise_BSEComm
        OMMOIClientWise_NSEComm
        PledgeLowerGrid
        MeltelorRMSReport
        CDispPortfolio
        AntimoneyLaundering
        PledgeReportV
        ReliancePositionConversion
        RelianceBOReport
        RelianceCOReport
        RelianceHoldingReport
        OptionGreeksDetails
        DISPLAYNAKEDSELL
        PledgeReportIV
        CDispJMReport
        OpenInterestComm
        SquareOfReportDetail
        CombinedReport
        sp3
        BranchwiseClientDetail
        SquareOfReport
        BranchwiseTurnoverDetail
        DisplayPledgeDetails
        DisplayPledgedClients
        ClientStockType
        DisplayPledgeData
        PledgeReportIII
        GalvetroDealerWiseTONew
        CDB_segwiseper
        CDB_spersperf
        CDB_WebLink
        CDB_Commentary
        CDB_DEALERPER
        GetSalesMisExch
        ScripwiseMgnJobDetails
        JobDetails
        CDB_Intraday
        NetPositionSymbolWise
        CapitalManagement
        CommNCDEXM2MSummary
        CommDGCXM2MSummary
        CommMCXM2MSummary
        LiveMarginMCX
        LiveMarginNCDEX
        TickerSound
        CommTotalTurnOver
        ServerUserMenus
        Ven_MarginShortfall
        MarginShortFall
        MappedEntityID
        MINEZO_ShortMargin
        RiskMonitoringSummary
        MWPosnTradingMemberLimit
        NewClients
        ClientsData
        GetMappedData
        MWPosnClientLimit
        MarketWidePosition
        NETMARGINCOMM
        MarginShortFallCurrFO
        DynamicMenusServer
        DynamicMenusServerNew
        ArbitrageReport1File
        FileUploadStatusReport
        CIMAllocationServiceAPI
        BlockingUnBlockingFileData
        BlockingUnBlockingFilePath
        AllSegBODLiveMarginLimit
        ''' <summary>
        ''' As the last member its value is 214, and members added after it take 215 onward without
        ''' disturbing earlier values.
        ''' </summary>
        ClientRemarkSegment
    End Enum
End Module
