Imports ClientServer.mdlCommon
Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>
''' Each Structure here is a fixed byte layout (Sequential, Pack 2, fixed-size arrays). The field
''' order and sizes are the record format, so they must stay in step on every side that sends or
''' reads it.
''' </summary>
Public Module mdlStructures1
#Disable Warning SPELL ' Spell Check

    ''' <summary>
    ''' Commom Structure for Message type and length. This structure common to all clients and servers messages.
    ''' </summary>
    ''' <remarks></remarks>

    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ByteDatanew
        ''' <summary>
        ''' Sequential layout with Pack 2 fixes every offset in this record. The three Integers take
        ''' bytes 0 to 11, the session id bytes 12 to 61, and oByteData starts at byte 62. With
        ''' default packing, a nested record holding 4-byte fields would be pushed to 64, so Pack 2
        ''' is what keeps it at 62. Inserting, removing or reordering any field shifts everything
        ''' after it for every side that reads the record.
        ''' </summary>
        Public ReportCode As Integer
        Public TotalDtcount As Integer
        Public DtNO As Integer
        ''' <summary>
        ''' This array must hold exactly 50 bytes, since an embedded array whose length differs from
        ''' SizeConst makes marshaling of the record fail. The SessionID setter always produces 50.
        ''' In a structure left at its default value the field is Nothing until that setter runs.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _SessionID() As Byte         '50 
        Public oByteData As ByteData

        Public Property SessionID() As String
            Get
                ' Unlike the EmailDetails getters, no Trim and no vbNullChar removal is applied
                ' here, so whatever Byte2String returns for the 50 bytes comes back as is.
                Return Byte2String(_SessionID)
            End Get
            Set(ByVal Value As String)
                ' PadRight(51).Remove(50) gives exactly 50 characters whatever the input length. A
                ' short value is padded with spaces, and a longer one is cut after its 50th
                ' character. Padding to 51 rather than 50 leaves at least one character past index
                ' 50, because Remove throws when its start index equals the string length. For
                ' example, "ABC" becomes "ABC" plus 47 spaces, and a 60-character id keeps only
                ' its first 50. ASCII gives one byte per character, so the array is always 50
                ' bytes, matching SizeConst. Characters outside ASCII are stored as "?". A Nothing
                ' value throws at PadRight.
                _SessionID = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property


    End Structure

    ''' <summary>
    ''' The record is six fixed-width ASCII fields plus a 1-byte flag: 255 + 5 × 100 + 1 = 756
    ''' bytes, in this order. Each SizeConst must equal the width its setter cuts to (255 for Host,
    ''' 100 for the rest). Changing one without the other breaks the fixed layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure EmailDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Private _Host() As Byte         '255
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _FromEmailAdd() As Byte     '100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _CCEmailAdd() As Byte            '100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _BCCEmailAdd() As Byte       '100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _EmailPwd() As Byte     '100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _DisplayName() As Byte     '100
        ''' <summary>
        ''' Kept as a Byte, not a Boolean. A Boolean field in a marshaled structure defaults to a
        ''' 4-byte value, which would grow the record by 3 bytes and move nothing else but the total
        ''' size. The isLoaded property converts to and from Boolean.
        ''' </summary>
        Private _isLoaded As Byte

        Public Property Host() As String
            Get
                ' The getter removes every vbNullChar, wherever it is, and then trims spaces from
                ' both ends. This strips the setter's space padding and any zero fill, so a value
                ' saved with leading or trailing spaces does not read back unchanged.
                Return Trim(Byte2String(_Host).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                ' This is the same fit-to-width as SessionID, with a width of 255. PadRight(256)
                ' keeps Remove(255) in range, so a 300-character host is cut to its first 255
                ' characters and a short one is space-padded to 255.
                _Host = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(256).Remove(255))
            End Set
        End Property
        Public Property FromEmailAdd() As String
            Get
                Return Trim(Byte2String(_FromEmailAdd).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                ' This is the 100-character version of the same fit. PadRight(101) keeps
                ' Remove(100) in range, so the array is always 100 bytes. An address longer than
                ' 100 characters is cut, not rejected.
                _FromEmailAdd = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property CCEmailAdd() As String
            Get
                Return Trim(Byte2String(_CCEmailAdd).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                _CCEmailAdd = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property BCCEmailAdd() As String
            Get
                Return Trim(Byte2String(_BCCEmailAdd).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                _BCCEmailAdd = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property EmailPwd() As String
            Get
                Return Trim(Byte2String(_EmailPwd).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                ' The password is kept as ASCII bytes like the other fields. A non-ASCII character
                ' is stored as "?", so such a password does not read back as entered, and one
                ' longer than 100 characters is silently cut.
                _EmailPwd = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property DisplayName() As String
            Get
                Return Trim(Byte2String(_DisplayName).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                _DisplayName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property isLoaded() As Boolean
            Get
                ' Only the byte value 1 reads as True. Any other value, for example 2 or 255
                ' arriving in a received record, reads as False.
                If _isLoaded = 1 Then Return True Else Return False
            End Get
            Set(ByVal Value As Boolean)
                ' Only 0 or 1 is ever written here.
                If Value Then _isLoaded = 1 Else _isLoaded = 0
            End Set
        End Property

    End Structure


    ''' <summary>
    ''' Stored as UInt16, so every value must lie in 0 to 65535; the highest used here is 50035.
    ''' Members are grouped by feature, not sorted, so the last line is not the highest or the next
    ''' free value. Several values are shared by more than one name: 3, 24, 25, 35, 200, 382, 5000,
    ''' 5001, 19139, 19336, 19522 and 20005. For a shared value, converting the number back to a
    ''' name (ToString, Enum.GetName) may return either member, and a Select Case listing both names
    ''' only ever reaches the first. A member added without "= value" takes the previous value plus
    ''' 1. For example, one placed after SBS = 19522 would get 19523, which
    ''' LongShortRollOverReportDetails already holds. Descriptions are not unique either, so text
    ''' cannot be mapped back to one code. For example, "Overall Cash TurnOver" is on OverallCashTO,
    ''' ScripWiseCombinedTO and CLwiseTOverCash.
    ''' </summary>
    Public Enum MessageCodes As UInt16
        ''' <summary>
        ''' ScripDetailRequest = 3 has the same value as LogOffRequest (&amp;H3).
        ''' </summary>
        <Description("")> ScripDetailRequest = 3
        <Description("")> RemoveScripFromBcast = 92
        <Description("")> LoginRequest = &H1
        <Description("")> LoginResponse = &H2
        ''' <summary>
        ''' LogOffRequest (&amp;H3) shares its value with ScripDetailRequest.
        ''' </summary>
        <Description("")> LogOffRequest = &H3
        <Description("")> LogOffResponse = &H4
        <Description("")> LogoutRequest = &H5
        <Description("")> LogoutResponse = &H6
        <Description("Change Password")> PwdChangeRequest = &H7
        <Description("")> PwdChangeResponse = &H8
        <Description("")> PLMRequest = &H9
        <Description("")> PLMResponse = &HA
        <Description("")> UsrRightsRes = &HB
        ''' <summary>
        ''' This member is always written MessageCodes.EmailDetails. Unqualified in this module, the
        ''' name EmailDetails refers to the structure above.
        ''' </summary>
        <Description("")> EmailDetails = 11001
        <Description("")> VerNo = &HC
        <Description("")> PerformShutdown = &HD
        <Description("Client BOD Position")> ClientPositionWithBOD = &H15
        <Description("Client BOD Cash Position")> ClientPositionCash = &H16
        <Description("Client BOD FNO Position")> ClientPositionFNO = &H17
        <Description("Client Position With BOD")> ClientPositionIntraCombined = &H18
        <Description("Client Position Cash")> ClientPositionIntraCash = &H19
        <Description("Client Position FNO")> ClientPositionIntraFNO = &H1A
        <Description("Client Position Cash Segment Wise")> ClientPositionIntraCashSegWise = &H1B
        <Description("Option Premium")> OptionPrmium = &H1E
        <Description("Arbitrage Cash FNO Position")> ArbitrageCashFNOPosn = &H1F
        'Arbitrage Report I Start'
        <Description("Arbitrage Report I using dealer id")> ArbitrageReport11 = &H88B8
        ''' <summary>
        ''' ArbitrageReport1 is &amp;H23 = 35, the same value as ExchGenMsg below. A received 35
        ''' turned back into a name may come out as ExchGenMsg, which carries a different
        ''' Description.
        ''' </summary>
        <Description("Arbitrage Report I")> ArbitrageReport1 = &H23
        <Description("Arbitrage Report I Detail")> ArbitrageReport1Details = &H31
        'Arbitrage Report I End'
        <Description("Arbitrage All Segment Position")> ArbitrageAllSegmentPosn = &H24
        'Arbitrage Report II'
        <Description("Arbitrage Report II")> ArbitrageReport2 = &H32
        <Description("Dealer Wise Net Position")> DealerWiseNetPosnReport = &H33
        'Arbitrage Report II End'
        <Description("Client Position Intraday Cash")> ClIntraCashDealer = &H20
        <Description("Client Position Intraday FNO")> ClIntraFNODealer = &H21
        <Description("Client Position Intraday Combined")> ClIntraCombinedDealer = &H22
        <Description("Cash Collateral Report")> CashCollateralReport = &H25
        <Description("FNO Collateral Report")> FNOCollateralReport = &H26
        <Description("ALL Position with BOD")> FamRepClPosnWithBOD = &H28
        <Description("All Position Cash")> FamRepClPosnCash = &H29
        <Description("All Position FNO")> FamRepClPosnFNO = &H2A
        <Description("All Position Intraday Combined")> FamRepIntraClPosnCombined = &H2B
        <Description("All Position Intraday Cash")> FamRepIntraClPosnCash = &H2C
        <Description("All Position Intraday FNO")> FamRepIntraClPosnFNO = &H2D
        <Description("Cash Summary Terminal")> TerminalWiseCashSummary = &H2E
        <Description("FNO Summary Terminal")> TerminalWiseFNOSummary = &H2F
        <Description("Cash Summary Terminal")> TerminalWiseCombinedSummary = &H30
        ''' <summary>
        ''' MW_F is &amp;H18 = 24, shared with ClientPositionIntraCombined.
        ''' </summary>
        <Description("")> MW_F = &H18
        ''' <summary>
        ''' IndicesBCast is &amp;H19 = 25, shared with ClientPositionIntraCash.
        ''' </summary>
        <Description("")> IndicesBCast = &H19
        ''' <summary>
        ''' Indicesnew and IndicesRequest are both &amp;H17E = 382, the same value as
        ''' BCAST_INDICESDYNAMIC further down.
        ''' </summary>
        <Description("")> Indicesnew = &H17E
        'indices request six
        <Description("")> IndicesRequest = &H17E
        <Description("")> Index = &H17F
        <Description("")> ADS = &H62
        ''' <summary>
        ''' ExchGenMsg is &amp;H23 = 35, shared with ArbitrageReport1 "Arbitrage Report I".
        ''' </summary>
        <Description("")> ExchGenMsg = &H23
        <Description("")> ExchMessage = &H184
        <Description("")> TradeFileBroadCastReq = &H6E
        <Description("")> TradeFileBroadCastResp = &H6F
        <Description("")> CurrentRateReq = &H78
        <Description("")> CurrentRateResp = &H79
        <Description("Trades")> TradeRequest = &H7A
        <Description("")> TradeResponse = &H7B
        <Description("")> SingleTradeResponse = &H7C
        <Description("")> AZCatRequest = &H7D
        <Description("")> AZCatResponse = &H7E
        <Description("Trades")> MCXTradeRequest = &H7F
        <Description("Trades")> NCDEXTradeRequest = &H80
        <Description("Trades")> NSECurrTradeRequest = &H81
        <Description("Trades")> MCXCurrTradeRequest = &H82
        <Description("Maal Phodo")> MaalFodoReq = &H83
        <Description("")> MaalFodoRes = &H84
        <Description("Trades")> ClientPosnHisdetails = &H85
        <Description("Trades")> EVNOBEXTradesData = &H86
        <Description("Trades")> MCXClientPosnHisdetails = &H87
        <Description("Trades")> NCDEXClientPosnHisdetails = &H88
        <Description("Margin New Calc Client")> MarginCalcNew = &HAE
        <Description("Actual Margin Calc")> MarginActualCalcNew = &HAF
        <Description("")> AllClientsMargin = &HB0
        <Description("Actual Margin Calc")> MarginActualCalc = &HB1
        <Description("Strike Price Data")> MarginCalcStPrice = &HB2
        <Description("")> MarginCalcExpiry = &HB3
        <Description("Margin Calc Scrip Data")> MarginCalcScripData = &HB4
        <Description("Margin Calc Client")> MarginCalc = &HB5
        <Description("Latest SPAN")> LatestSPAN = &HB6
        <Description("Scrip Wise Client Margin")> ScripWiseClientMargin = &HB7
        <Description("Scrip Wise Margin")> ScripWiseMargin = &HB8
        <Description("M2M FNO Summary III")> FNOM2MSummaryIII = &HB9
        <Description("M2M FNO Summary III Detail")> M2MFNOSummaryVenDet = &HBA
        <Description("M2M FNO Summary II")> M2MFNOSummaryII = &HBB
        <Description("M2M FNO Summary II Detail")> M2MFNOSummaryAntDet = &HBC
        <Description("M2M FNO Summary Detail")> M2MFNOSummaryDet = &HBD
        <Description("M2M FNO Summary")> M2MFNOSummaryI = &HBE
        <Description("Summary")> SummaryReport = &HBF
        <Description("Summary Per")> SummaryReportPer = &HC0
        'MAR begin '                                                       
        <Description("Clients Margin History")> MgnHistory = &HC1
        <Description("Clients Margin History Details")> MgnHistoryDetails = &HC2
        <Description("Client Details")> FNOM2MSummaryVDetail = &HC3
        <Description("M2M FNO Summary V")> FNOM2MSummaryV = &HC5
        <Description("Client Wise Scrip Summary")> ClientWiseScripMargin = &HC6
        ''' <summary>
        ''' RiskyClientReq and RiskyClientReqRemove are both &amp;HC8 = 200. A receiver that
        ''' switches on the number cannot tell these two apart.
        ''' </summary>
        <Description("")> RiskyClientReq = &HC8
        ''' <summary>
        ''' Same value as RiskyClientReq, so sending this code is indistinguishable from sending
        ''' RiskyClientReq.
        ''' </summary>
        <Description("")> RiskyClientReqRemove = &HC8
        <Description("")> RiskyHGClientRes = &HC9
        <Description("")> ClientRealTimeRiskResponseFlag = &HCA
        <Description("")> RiskyLWClientRes = &HCB
        <Description("Branch Wise Net Margin")> NetMarginBranchWise = &HCC
        <Description("Net Margin All Branch")> NetMarginAllBranchWise = &HCE
        <Description("M2M Report")> XM2MReport = &HCF
        <Description("Branch Obligation")> BrObligationUni = &HD0
        <Description("Branch Obligation")> BranchObligation = &HD1
        <Description("Trades BSE")> TradesBSECash = &HD2
        <Description("Trades NSE")> TradesNSECash = &HD3
        <Description("Trades NSE FNO")> TradesNSEFno = &HD4
        <Description("Illiquid BSE Trades")> TradesBSECashIlliquidscrips = &HD6
        <Description("Overall Cash TurnOver")> OverallCashTO = &HD8
        <Description("Total Trades")> TotalTrades = &HD9
        <Description("Total Trades TurnOver")> TotalTurnover = &HDA
        <Description("Overall Cash TurnOver")> ScripWiseCombinedTO = &HDC
        ''' <summary>
        ''' &amp;H8CB is 2251, far outside the &amp;HD0 to &amp;HF4 run listed around it. It is not
        ''' &amp;HCB (203, RiskyLWClientRes).
        ''' </summary>
        <Description("")> DayEndMgnReport = &H8CB
        <Description("BSE Cash TurnOver")> TotalBSECashTO = &HDD
        <Description("NSE Cash TurnOver")> TotalNSECashTO = &HDE
        <Description("Modified Cash Trades")> ModCashTrades = &HDF
        <Description("Cancelled Cash Trades")> CanCashTrades = &HE0
        <Description("Rejected Cash Trades")> RejCashTrades = &HE1
        <Description("Modified FNO Trades")> ModFNOTrades = &HE2
        <Description("Cancelled FNO Trades")> CanFNOTrades = &HE3
        <Description("Rejected FNO Trades")> RejFNOTrades = &HE4
        <Description("Give Up Approved Trades")> GiveUpApp = &HE5
        <Description("Give Up Rejected Trades")> GiveUpRej = &HE6
        <Description("BSE Cash Trades")> CustBCTrades = &HE7
        <Description("NSE Cash Trades")> CustNCTrades = &HE8
        <Description("NSE FNO Trades")> CustNDTrades = &HE9
        <Description("Overall Cash TurnOver")> CLwiseTOverCash = &HEA
        <Description("NSE FNO TurnOver")> CLwiseTOverFNO = &HEB
        <Description("Combined (Cash+FNO) TurnOver")> CLwiseTOverCombined = &HEC
        <Description("NSE FNO TurnOver")> TotalNSEFNOTO = &HED
        <Description("BSE Cash TurnOver")> CLwiseTOverBCash = &HEE
        <Description("NSE Cash TurnOver")> CLwiseTOverNCash = &HEF
        <Description("Group Wise BSE Cash TurnOver")> GrpwiseTOverBCash = &HF0
        <Description("Group Wise NSE Cash TurnOver")> GrpwiseTOverNCash = &HF1
        <Description("Group Wise NSE FNO TurnOver")> GrpwiseTOverNFNO = &HF2
        <Description("Group Wise Overall Cash TurnOver")> GrpwiseTOverOCash = &HF3
        <Description("Group Wise Combined (Cash+FNO) TurnOver")> GrpwiseTOverCombined = &HF4
        <Description("Bse Cash Summary")> BseCashClientSummary = &HFA
        <Description("Nse Cash Summary")> NseCashClientSummary = &HFB
        <Description("Overall Cash Summary")> NBCashClientSummary = &HFC
        <Description("BSE Cash Terminal")> BseCashTerminal = &HFD
        <Description("NSE Cash Terminal")> NseCashTerminal = &HFE
        ''' <summary>
        ''' Written in decimal, 255 is &amp;HFF. It follows NseCashTerminal (&amp;HFE), and
        ''' &amp;H100 and &amp;H101 are TradesWTPANNo and NewClient.
        ''' </summary>
        <Description("Nse-BSE Cash Terminal")> NBCashTerminal = 255
        <Description("Nse FNO Terminal")> NseFNOTerminal = &H102
        <Description("Client Wise BSE Cash Terminal")> ClWiseBCashTerminal = &H103
        <Description("Client Wise NSE Cash Terminal")> ClWiseNCashTerminal = &H104
        <Description("Client Wise NSE FNO Terminal")> ClWiseNFNOTerminal = &H105
        <Description("Nse FNO Summary")> NseFNOClientSummary = &H106
        <Description("Trades Without PAN No")> TradesWTPANNo = &H100
        <Description("New Clients")> NewClient = &H101
        <Description("Cash Profit-Loss")> ClWiseCashPL = &H107
        <Description("FNO Profit-Loss")> ClWiseFNOPL = &H108
        <Description("Market Wide Position Limit")> MarketWidePosnLimit = &H109
        <Description("Combined (Cash+FNO) Summary")> CombinedClientSummary = &H10A
        <Description("Combined (Cash+FNO) Terminal")> CombinedTerminal = &H10B
        <Description("Combined (Cash+FNO) Profit-Loss")> CLWiseCFPL = &H10C
        <Description("Trading Member Position Limit")> TradingMemberPosnLimit = &H10D
        <Description("Client Wise Position Limit")> ClientWisePosnLimit = &H10E
        <Description("Combined (Cash+FNO) Summary New")> CombinedClientSummaryNew = &H10F
        <Description("ALL Position")> AllPosn = &H114
        <Description("All Position Cash")> AllCash = &H115
        <Description("All Position Cash II")> AllCashII = &H116
        <Description("All Position FNO")> AllFno = &H117
        <Description("All Position Intra")> AllIntra = &H118
        <Description("All Position Intra Cash")> AllIntraCash = &H119
        <Description("All Position Intra Cash BSE")> AllIntraBse = &H11A
        <Description("All Position Intra Cash NSE")> AllIntraNse = &H11B
        <Description("All Position Intra FNO")> AllIntraFno = &H11C
        <Description("All Position FNO Qty")> AllFNOQty = &H11D
        <Description("All Position Intra Cash")> AllCLIntraQtyCash = &H11E
        <Description("All Position Intra FNO")> AllCLIntraQtyFNO = &H11F
        <Description("All Position Cash Qty")> AllCashQty = &H120
        <Description("")> ClientwiseFNOQty = &H121
        <Description("")> ClientWiseCashQty = &H122
        <Description("")> OurMktPositionMCX = &H123
        <Description("")> OurMktPositionNCDEX = &H124
        <Description("")> OpenInterest = &H125
        <Description("All Segment Client Position Report")> AllSegClientPosn = &H126
        <Description("")> FNOScripWiseMktPosn = &H127
        <Description("")> FNOScripWiseMktPosnDetails = &H128
        <Description("")> AlvomexFNOM2MSummaryIII = &H129
        <Description("")> BulkDeal = &H12D
        <Description("")> CrossTrades = &H12E
        <Description("")> SelfTrades = &H12F
        <Description("Scrip Wise Open Interest")> ScripWiseOpenInterest = &H130
        <Description("Scrip Wise Open Interest Details")> ScripWiseOpenInterestDetails = &H131
        <Description("Long Short Scrip")> LongShortScrip = &H190
        <Description("")> LongShortReport = &H191
        <Description("")> OurMktPositionCash = &H192
        <Description("")> OurMktPositionFNO = &H193
        <Description("")> StakeReport = &H194
        <Description("")> ClientData = &H195
        <Description("")> FirstTrade = &H196
        <Description("")> FileDetails = &H197
        <Description("")> BanScrips = &H198
        <Description("")> TradedBanScrips = &H199
        <Description("")> BanScripsTrades = &H19A
        <Description("")> BanScripsummary = &H19B
        <Description("")> IlliquidScrips = &H19C
        <Description("")> TradesDifference = &H19D
        <Description("")> TradedBSEIlliquidScrips = &H19E
        <Description("")> IlliquidScripsBSETrades = &H19F
        <Description("")> ALLNSEIlliquidScrips = &H1A0
        <Description("")> TradedNSEIlliquidScrips = &H1A1
        <Description("")> IlliquidScripsNSETrades = &H1A2
        <Description("")> IlliquidScripsummary = &H1A3
        <Description("")> IlliquidScripsummaryDetails = &H1A4
        <Description("FNO Report")> LanviraFNOReport = &H1A5
        <Description("M2M Report")> LanviraM2MReport = &H1A6
        <Description("BOD Margin Report")> LanviraBODMarginReport = &H1A7
        <Description("Cash FNO Report")> LanviraCashFNOReport = &H1A8
        <Description("Consolidate Report")> LanviraConsolidateReport = &H1AA
        <Description("FNO Shortage Report")> LanviraFNOShortage = &H1AB
        <Description("Combined Consolidate Report")> MINEZOCombConsolidateReport = &H1AC
        <Description("Summary Report")> SHISummaryReport = &H1AE
        <Description("M2M Report")> GlobeM2MReport = &H1B0
        <Description("Combined Summary")> GlobeCombinedSummary = &H1B1
        <Description("Dorlalix Summary")> DorlalixSummary = &H1B2
        <Description("Detail Report")> ConsortiumDetailReport = &H1B3
        <Description("Exchange Debit Check")> GlobeExchDebtChkReport = &H1B4
        <Description("Consolidate Report")> ConsortiumConsolidateReport = &H1B5
        <Description("Margin Report")> ConsortiumMarginReport = &H1B6
        <Description("Client Wise Obligation Details")> GlobeClWiseObligationDetails = &H1B7
        <Description("Client Ledger Summary")> GlobeClLedgerSummary = &H1B8
        <Description("M2M Summary Report")> KNAM2MSummaryReport = &H1B9
        <Description("Over All Cash Summary Report")> ConsortiumOverAllCashSummary = &H1BA
        <Description("Stock Payout Report")> GlobeStockPayoutReport = &H1BB
        <Description("Currency M2M Summary Report")> GlobeCurrencyM2MSummary = &H1BC
        <Description("")> UpdateRemarks = &H1BE
        <Description("Margin Data Report")> ElmeVexMarginData = &H1C0
        <Description("Dorlalix FNO M2M Summary")> DorlalixFNOM2MSummary = &H1C1
        <Description("")> CombinedClPositionBOD = &H1C2
        <Description("")> CombinedClPositionBODCash = &H1C3
        <Description("")> CombinedClPositionBODFNO = &H1C4
        <Description("")> CombinedFNOQty = &H1C5
        <Description("")> CombinedFNOQtyDetails = &H1C6
        <Description("")> CombinedCashQty = &H1C7
        <Description("Combined Scrip Wise Cash Qty")> CombinedCashQtyDetails = &H1C8
        <Description("")> ArbitrageReport3 = &H1CA
        <Description("")> ArbitrageReport3Details = &H1CB
        <Description("Branch Wise Cash Summary")> BranchWiseCashSummary = &H1CE
        <Description("Branch Wise Cash Details")> BranchWiseCashSummaryDetails = &H1CF
        <Description("Arbitrage Report IV")> ArbitrageReport4 = &H1D0
        <Description("Arbitrage Report V")> ArbitrageReport5 = &H1D1
        <Description("Arbitrage Report VI")> ArbitrageReport6 = &H1D2
        <Description("")> ArbitrageTradesData = &H1D3
        <Description("")> ArbitrageTradesSummary = &H1D4
        <Description("Branch Wise FNO Summary")> BranchWiseFNOSummary = &H1D5
        <Description("Branch Wise FNO Details")> BranchWiseFNOSummaryDetails = &H1D6
        <Description("Branch Wise FNO M2M Summary")> BrWiseFNOM2MSummary = &H1D7
        <Description("Branch Wise FNO M2M Summary Details")> BrWiseFNOM2MSummaryDetails = &H1D8
        <Description("Opening Balancy Summary Report")> OpeningBalSummary = &H1D9
        <Description("")> GetBSEGroupNames = &H1DA
        <Description("BSE Group Wise Cash Qty Summary")> BSEGroupWiseCashQty = &H1DB
        <Description("BSE Group Wise Cash Qty Details")> BSEGroupWiseCashQtyDetails = &H1DC
        <Description("Client Ledger Balance History")> ClientledBalHistory = &H1DD
        <Description("Circuit Observation II")> CircuitObservationII = &H1DE
        <Description("Circuit Observation II Details")> CircuitObservationIIDetails = &H1DF
        <Description("")> ClientBackOfficeDetails = &H1E0
        <Description("")> GetClientBOSegment = &H1E1
        <Description("Client Exchange Summary")> ClientExchSummary = &H1E3
        <Description("Client Exchange Summary Details")> ClientExchSummaryDetails = &H1E4
        <Description("Day End SMS Summary Report")> DayEndSMSSummary = &H1E5
        <Description("Combined Report")> VENCombinedReport = &H1E6
        <Description("Combined Margin Monitor")> CombMgnMonitorDetails = &H1E7
        <Description("")> GetClPosnHistoryDates = &H1E8
        <Description("Client Position History")> ClientPosnHistory = &H1E9
        <Description("")> GetLedBalHistoryDates = &H1EA
        <Description("Branch Wise Ledger Balance History")> BrWiseLedBalHistory = &H1EB
        <Description("Branch Wise Ledger Balance History Details")> BrWiseLedBalHistoryDetails = &H1EC
        <Description("")> CombinedScripWiseCommQty = &H1ED
        <Description("")> CombinedScripWiseCommQtyDetails = &H1EE
        <Description("Circuit Observation")> CircuitObservation = &H1EF
        <Description("Circuit Observation Details")> CircuitObservationDetails = &H1F0
        <Description("Commodity Margin Report")> MINEZOCommodityMarginReport = &H1F1
        <Description("")> CrossTradesDetails = &H1F2
        <Description("")> SelfTradesDetails = &H1F3

        <Description("")> AddLimitRequest = &H1F4
        <Description("")> AddLimitResponse = &H1F5
        <Description("")> AddChequeImageReq = &H1F7

        <Description("")> EDITLIMITREQUEST = &H1F8
        <Description("")> GETLIMITREQUEST = &H1F9
        <Description("")> GETLIMITRESPONSE = &H1FA
        <Description("")> BranchRequest = &H1FB
        <Description("")> BranchResponse = &H1FC
        <Description("")> CustResponse = &H1FD
        <Description("")> ProductResponse = &H1FE
        <Description("")> LIMITSUMMARYREQ = &H1FF
        ''Add Limit to BackOffice'
        <Description("")> COLUMNLENGTHREQUEST = &H200
        <Description("")> GETENTITYCODEREQUEST = &H202
        <Description("")> GETBRANCHDETAILSREQ = &H203
        <Description("")> GETDATAREQ = &H204
        <Description("")> GETSEARCHRESULTREQUEST = &H205
        <Description("")> GETALLSTATUSREQ = &H206
        <Description("")> ACCEPTREQUESTREQ = &H207
        <Description("")> GETCHEQUEIMAGEREQUEST = &H208

        '' Limit Details Release by RMS Start'
        <Description("")> RefreshDataRequest = &H209
        <Description("")> RefreshDataResponse = &H20A
        <Description("")> ApprovalRequest = &H20B
        <Description("")> ApprovalResponse = &H20C
        <Description("")> StatusResponse = &H20D
        <Description("")> ProductAppResponse = &H20E
        <Description("")> AppSearchRequest = &H20F
        <Description("")> AppSearchResponse = &H210
        <Description("Maal Phodo  Get BrachName and ClientCode Details")> NirPriviNexBrClDetails = &H211
        <Description("Maal Phodo File Details")> NirPriviNexClCdList = &H212
        <Description("Maal Phodo  Get BrachName and ClientCode Details Request T-30")> NirPriviNexBrCl_T30_Details = &H213
        <Description("Maal Phodo  Get BrachName and ClientCode Details Request T-7")> NirPriviNexBrCl_T7_Details = &H214
        <Description("M2M Report II")> EnrichM2MReport = &H215
        <Description("Cash FNO Margin Cover Report")> ElmeVexCashFNOMarginCoverReport = &H216
        <Description("In The Money / Out The Money I")> IntheMoneyOuttheMoneyI = &H217
        <Description("In The Money / Out The Money II")> IntheMoneyOuttheMoneyII = &H218
        <Description("Turnover")> DeliveryIntradayTurnOver = &H219
        <Description("Day End M2M Report")> EnrichDayEndM2MReport = &H21A
        <Description("Dealer Wise Turnover")> DealerWiseTurnover = &H21B
        <Description("Option FNO M2M Report")> RaldavelOptionFNOM2M = &H21C
        <Description("Combined M2M Report")> AlvomexCombinedM2MReport = &H21D
        <Description("ClientWise ScripWise Port Folio")> GlobeClWiseScripWisePortFolio = &H21E
        <Description("M2M Report III")> AlvomexM2MReportIII = &H21F
        <Description("Modified MCX Trades")> CommModifiedMCXTrades = &H220
        <Description("Modified NCDEX Trades")> CommModifiedNCDEXTrades = &H221
        <Description("MCX Margin Shortfall")> MCXMarginShortfall = &H222
        <Description("NCDEX Margin Shortfall")> NCDEXMarginShortfall = &H223
        <Description("Client ScripWise Equity")> JMClScripWiseEqtReport = &H225
        <Description("FNO M2M Summary")> KYNFNOM2MSummary = &H226
        <Description("NSE-SX Client Position Report")> CUClientPosnWithBOD = &H227
        <Description("NSE-SX All Client Position Report")> CUAllClientBODPosn = &H228
        <Description("")> CUAllClTrades = &H229
        <Description("")> CUTerminalWiseSummary = &H22A
        <Description("")> CUClWiseTerminalWiseSummary = &H22B
        <Description("")> CUNSECurrencySummary = &H22C
        <Description("")> CUClWiseNSECurrTrades = &H22D
        <Description("")> CUNSECurrencyM2MSummary = &H22E
        <Description("NSE-SX LATEST SPAN")> NSECurrencyLatestSpan = &H22F
        <Description("")> NSECurrFileDetails = &H230
        <Description("")> MCXCurrFileDetails = &H231
        <Description("")> CommCrossTrades = &H232
        <Description("")> CommSelfTrades = &H233
        <Description("")> CommCrossTradesDetails = &H234
        <Description("")> CommSelfTradesDetails = &H235
        <Description("Trading Member I")> TradingMemberI = &H23B
        <Description("Trading Member II")> TradingMemberII = &H23C
        <Description("Trading Member III")> TradingMemberIII = &H23D
        <Description("Combined ReportII")> DorlalixCombinedReportII = &H23E
        <Description("")> AgeingReport = &H23F
        <Description("")> JMMarginReportI = &H240
        <Description("Cash Report")> JMCashReport = &H241
        <Description("MINEZO Short Margin Report")> MINEZOShortMarginReport = &H242
        <Description("")> GetBranchID = &H243
        <Description("")> BranchSummaryEntityWise = &H244
        <Description("")> BranchSummaryEntityWiseDetails = &H245
        <Description("New Client BOD Position")> ClientPositionWithBODNew = &H2EE
        <Description("New Client BOD Cash Position")> ClientPositionCashNew = &H2EF
        <Description("New Client BOD FNO Position")> ClientPositionFNONew = &H2F0
        <Description("New Client Position Intraday Combined")> ClPositionIntraCombinedNew = &H2F1
        <Description("New Client Position Cash")> ClientPositionIntraCashNew = &H2F2
        <Description("Client Position Cash Segment Wise")> ClPositionIntraCashSegWiseNew = &H2F3
        <Description("New Client Position FNO")> ClientPositionIntraFNONew = &H2F4
        <Description("Cash Collateral Report")> CashCollateralReportNew = &H2F5
        <Description("Option Premium New")> OptionPremiumNew = &H2F6
        <Description("FNO Collateral Report")> FNOCollateralReportNew = &H2F7
        <Description("Currency ClientWise Position Limit")> CurrClientWisePosnLimit = &H2F8
        <Description("ALL Position New")> AllPosnNew = &H302
        'COMM POSITION REPORT'
        <Description("")> GetCommClPosnHistoryDates = &H303
        <Description("")> MCXClientPosnHistoryData = &H304
        <Description("")> GetNCDEXClPosnHistoryDates = &H305
        <Description("")> NCDEXClientPosnHistoryData = &H306
        ' Total Securities New Report'
        <Description("Total Securities New")> TotalSecuritiesNewreport = &H307
        <Description("ArbitrageReportVI")> ArbitrageReportVI = &H308
        'Commodity New Report TurnOver i.e. Combined = mcx+ncdex'
        <Description("Combined Commodity")> EVNOBEXCombinedCommodity = &H309
        <Description("MCX TurnOver")> CLwiseTOverMcx = &H30A
        ''' <summary>
        ''' Written in decimal, 7778 lies outside the &amp;H30A to &amp;H30F run around it.
        ''' </summary>
        <Description("SPOT TurnOver")> CLwiseTOverSPOT = 7778
        <Description("NCDEX TurnOver")> CLwiseTOverNcdex = &H30B
        <Description("MCX-SX TurnOver")> CLwiseTOverMcxCurr = &H30C
        <Description("NSE-SX  TurnOver")> CLwiseTOvernseCurr = &H30D
        <Description("Combined Commodity TurnOver")> CLwiseCombinedCommTOver = &H30E
        <Description("Combined Curr TurnOver")> CLwiseTOverCombinedCurr = &H30F
        <Description("Market Bulk Deals")> MarketBulkDeals = &H32A
        <Description("Market Block Deals")> MarketBlockDeals = &H32B

        <Description("NSE FNO Report New")> BPTNSEFNOReportNew = &H33E
        <Description("NSE Cash Report New")> BPTNSECashReportNew = &H33F
        <Description("Combined Report")> BPTNSECombinedReportNew = &H340
        <Description("MCX Report")> BPTMCXNew = &H341
        <Description("Opening Balancy Summary Report")> OpeningBalSummaryNew = &H342
        <Description("Margin Report NEW")> JMMarginReportNEW = &H343
        <Description("Cash Report")> JMCashReportNew = &H344
        <Description("Client ScripWise Equity")> JMClScripWiseEqtReportNew = &H345
        <Description("M2M Report II")> EnrichM2MReportNew = &H346
        <Description("Day End M2M Report")> EnrichDayEndM2MReportNew = &H347
        <Description("Combined M2M Report")> AlvomexCombinedM2MReportNew = &H348
        <Description("M2M Report III ")> AlvomexM2MReportIIINew = &H349
        <Description("Option FNO M2M Report")> RaldavelOptionFNOM2MNew = &H34A
        <Description("Combined Consolidate Report")> MINEZOCombConsolidatedReportNew = &H34B
        <Description("RMS Snap Shot")> KNARMSSnapShotNew = &H34C
        <Description("M2M Summary Report")> KNAM2MSummaryReportNew = &H34D
        <Description("Combined Summary")> GlobeCombinedSummaryNew = &H34E
        <Description("Client Ledger Summary")> GlobeClLedgerSummaryNew = &H34F
        <Description("Client Wise Obligation Details")> GlobeClWiseObligationDetailsNew = &H350
        <Description("Exchange Debit Check")> GlobeExchDebtChkReportNew = &H351
        <Description("Currency M2M Summary New Report")> GlobeCurrencyM2MSummaryNew = &H352
        <Description("Consolidate Report New")> ConsoritumConsolidatedReportNEW = &H353
        <Description("Cash Report")> JMAllSegmentSummaryReport = &H354
        <Description("NCDEX Report")> BPTNCDEX = &H355
        <Description("Combined Summary")> GlobeExchangeWiseMargin = &H356
        <Description("Commodity Combined M2M")> CommodityCombinedM2M = &H357
        <Description("Naked Short Request")> CombinedCommodityShort = &H358
        <Description("Combined Curreny Short")> CombinedCurrenyShort = &H359
        <Description("Currency Market Wide Position Limit")> CurrMktWidePosnLimit = &H35A
        <Description("Client Wise Currency Market Wide Position Limit")> ClWiseCurrMktWidePosnLimit = &H35B
        <Description("")> grWiseArbitrageReportIII = &H35C
        <Description("")> grWiseArbitrageReportIIIDetails = &H35D
        <Description("")> ClientDetailsReq = &H258
        <Description("")> ClientDetailsRes = &H259
        <Description("")> StockDetailsRes = &H25A
        <Description("")> ClientDBBODRes = &H25B
        <Description("")> ClientIntraSummaryRes = &H25C
        <Description("")> ClientRTData = &H25D
        <Description("")> MCXClPosnwithBOD = &H25E
        <Description("")> MCXAllClBODPosn = &H25F
        <Description("")> MCXAllClTrades = &H260
        <Description("")> MCXTerminalWiseSummary = &H261
        <Description("")> MCXClWiseTerminalWiseSummary = &H262
        <Description("")> MCXSummary = &H263
        <Description("")> MCXClWiseTrades = &H264
        <Description("")> NCDEXClientPosnWithBOD = &H265
        <Description("")> NCDEXAllClientBODPosn = &H266
        <Description("")> NCDEXAllClTrades = &H267
        <Description("")> NCDEXTerminalWiseSummary = &H268
        <Description("")> NCDEXClWiseTerminalWiseSummary = &H269
        <Description("")> NCDEXSummary = &H26A
        <Description("")> NCDEXClWiseTrades = &H26B
        <Description("")> FNOExpiryDate = &H26C
        <Description("")> MCXCurrencyClPosnWithBOD = &H26D
        <Description("MCX-SX All Client Position BOD")> MCXCurrencyAllClBODPosn = &H26E
        <Description("MCX-SX Trades")> MCXCurrencyAllTrades = &H26F
        <Description("")> MCXCurrencyClWiseTrades = &H270
        <Description("")> MCXCurrencyTerminalSummary = &H271
        <Description("")> MCXCurrencyClWiseTerminalSummary = &H272
        <Description("")> MCXCurrencySummary = &H273
        ''' <summary>
        ''' Written in decimal, 669 is &amp;H29D, between GetBillDetails (&amp;H29C) and
        ''' ClientDetailRequest (&amp;H29E), not in the &amp;H26D to &amp;H273 run listed here.
        ''' </summary>
        <Description("MCX-SX LATEST SPAN")> MCXCurrencyLatestSpan = 669
        <Description("")> CommDealerWiseIntradayCombined = &H274
        <Description("")> CommArbritageIII = &H275
        <Description("")> CommArbitrageReport3Details = &H276
        <Description("")> NCDEXDeliveryIntentionList = &H277
        <Description("")> CommArbitrageReportI = &H278
        <Description("")> CommArbitrageReportIDetails = &H279
        <Description("")> CurrArbitrageReportI = &H27A
        <Description("")> CurrArbitrageReportIDetails = &H27B
        <Description("Combined Currency Client Position Report")> CurrCombinedClPosition = &H27C
        <Description("Commodity Margin Summary II Request")> SRECommodityMarginSummaryII = &H27D
        <Description("Commodity Margin Summary II Details")> SRECommodityMarginSummaryIIDetails = &H27E
        <Description("")> ElmeVexCommoditySummary = &H280
        ''' <summary>
        ''' &amp;H19F0 is 6640, well away from ElmeVexCommoditySummary (&amp;H280 = 640).
        ''' </summary>
        <Description("")> ElmeVexCommoditySummaryII = &H19F0
        <Description("")> KNAMCXSummary = &H281
        <Description("")> CombinedClientPosition = &H282
        <Description("")> MCXNCDEXSummary = &H283
        <Description("")> MCXNCDEXSummaryDetails = &H284
        ' Margin Reports
        <Description("Commodity M2M Report")> GlobeCommodityM2MReport = &H285
        <Description("Currency M2M Report")> CurrencyM2MReport = &H286
        <Description("Combined Margin Monitor")> CombMgnMonitor = &H287
        <Description("Margin Shortfall")> MarginShortfall = &H288
        <Description("Naked Short Cash")> NakedShortCash = &H289
        <Description("")> MarketTurnOver = &H28A
        <Description("")> DerivativesTrends = &H28B
        <Description("")> UnusualVolumeStocks = &H28C
        <Description("")> StockTrends = &H28D
        <Description("")> StockHighLow = &H28E
        <Description("Position Limit Client Wise")> CommClientWisePosnLimit = &H28F
        <Description("Position Limit Contract Wise")> CommContractWisePosnLimit = &H290
        <Description("MCX LATEST SPAN")> MCXLatestSPAN = &H291
        <Description("NCDEX LATEST SPAN")> NCDEXLatestSPAN = &H292
        <Description("")> MCXFileDetails = &H293
        <Description("")> NCDEXFileDetails = &H294
        <Description("Position Limit Member Wise")> CommTMemberWisePosnLimit = &H295
        <Description("Position Limit Member Wise")> CurrencyLatestSPAN = &H296
        <Description("Currency Margin Report")> CONCurrencyMarginReport = &H297
        <Description("Commodity Margin Summary")> CONCommodityMarginSummary = &H298
        <Description("Equity Summary")> GetCommodityClientBOSegment = &H299
        <Description("Commodity Summary")> CommodityClientBackOffDetails = &H29A
        <Description("Naked Short FNO")> NakedShortFNO = &H29B
        <Description("")> GetBillDetails = &H29C
        <Description("")> ClientDetailRequest = &H29E
        <Description("")> ClientDetailResponse = &H29F
        <Description("")> MornmgnRequest = &H2A0
        <Description("")> MornmgnResponse = &H2A1
        <Description("")> ClientDataCollateralReq = &H2A2
        <Description("")> ClientDataCollateralRes = &H2A3
        <Description("Commodity Branch Wise  Summary")> CommBrWiseSummary = &H2A4
        <Description("Commodity Branch Wise  Details")> CommBrWiseSummaryDetails = &H2A5
        <Description("Circuit Filter Summary Report")> CircuitFilterSummary = &H2A6
        <Description("Market GainersLosers")> MarketGainersLosers = &H2A7
        <Description("Investor Categorywise Turnover")> InvestorCategorywiseTurnover = &H2A8
        <Description("Trading  Highlights")> TradingHighlights = &H2A9
        <Description("Naked Short Sell")> VenNakedShortSell = &H2AA
        <Description("Naked Short Sell")> VenShortSellSMSReport = &H2AB
        <Description("MTMFNOSUMMARY")> MTMFNOSUMMARY = &H2AC
        <Description("")> BCast4FNOMgn = &H2BD
        <Description("")> IncrMgn = &H2C2
        <Description("")> IncrM2M = &H2C3

        <Description("Debit Details Report")> DebitDetails = &H2C4
        <Description("Debit Details Report")> DebitDetailsDt = &H2C5
        '**********ICEX'
        <Description("ICEX Client Position With BOD")> ICEXClientPositionwithBODReport = 710
        <Description("ICEX All Client Position With BOD")> ICEXAllClientPositionwithBODReport = 711
        <Description("ICEX Client Wise Trades")> ICEXClWiseTrades = 712
        <Description("ICEX All Client Wise Trades")> ICEXAllTrades = 713
        <Description("ICEX Client Wise Terminal Summary")> ICEXClWiseTerminalSummary = 714
        <Description("ICEX Terminal Summary")> ICEXTerminalSummary = 715
        <Description("ICEX Summary")> ICEXSummary = 716
        <Description("ICEX LATEST SPAN")> ICEXLatestSPAN = 717
        <Description("")> ICEXFileDetails = 718

        <Description("DT Display Report")> DTDisplay = &H2CF
        <Description("Report")> DTReport1 = &H2D0
        <Description("")> GetClientBOSegmentNDFC = &H2D1
        <Description("")> ClientBackOfficeDetailsNDFCResp = &H2D2
        <Description("")> DorlalixCombineReportIINew = &H2D3
        <Description("Real Time Risk Report")> VellemexRealTimeRiskReport = &H2D4
        ' *******Old M2M'
        <Description("M2M Report New")> XM2MReportNew = 725
        ' *******SPOT***************'
        <Description("SPOT Client Position With BOD")> SPOTClPositionWithBOD = &H2D6
        <Description("SPOT All Client Position With BOD")> SPOTAllClPositionWithBOD = &H2D7
        <Description("")> SPOTClWiseTrades = &H2D8
        <Description("SPOT All Client Wise Trades")> SPOTAllTrades = &H2D9
        <Description("SPOT Client Wise Terminal Summary")> SPOTClWiseTerminalSummary = &H2DA
        <Description("SPOT Terminal Summary")> SPOTTerminalSummary = &H2DB
        <Description("SPOT Summary")> SPOTSummary = &H2DC
        <Description("SPOT LATEST SPAN")> SPOTLatestSPAN = &H2DD
        <Description("")> SPOTSpanDetails = &H2DE
        '********NCM&BC********************************'
        <Description("")> NCMBCLPositionWithBOD = &H2DF
        <Description("")> NCMBAllCLPositionWithBOD = &H2E0
        <Description("SMS Report")> GlobeSMSReport = &H2E1
        ' *** EQUITY, CURR, COMM COMBINED GROSS MARGIN REPORT***
        <Description("All Segment Gross Margin")> AlvomexGrossMargin = &H2E2
        ''' <summary>
        ''' Written in decimal, 739 to 742 are &amp;H2E3 to &amp;H2E6, between AlvomexGrossMargin
        ''' (&amp;H2E2) and ArbitrageReportISectorWise (&amp;H2E7).
        ''' </summary>
        <Description("ScripWise Data")> MarketWidePosnLimit1 = 739
        <Description("Position Limit Member Wise")> CurrMemberWisePosnLimit = 740
        <Description("Position Limit Contract Wise")> CurrContractWisePosnLimit = 741
        <Description("Arbitrage Report I SectorWise Detail")> ArbitrageReportISectorWiseDetails = 742

        <Description("Arbitrage Report I SectorWise")> ArbitrageReportISectorWise = &H2E7
        <Description("ALL Position")> NBFCAllPosn = &H2E8
        <Description("")> Corpus = &H2E9
        <Description("Mapped Entity Report")> MappedClients = &H2EA
        <Description("NSE-SX Client Position History")> NseCurrClientPosnHistory = &H35E
        <Description("")> GetNseCurrPosnHistoryDates = &H35F
        <Description("")> NseCurrGetClPosnHistoryDates = &H360
        <Description("")> GetMCXCurrPosnHistoryDates = &H361
        <Description("MCX-SX Client Position History")> MCXCurrClientPosnHistory = &H362
        <Description("MCX Client Position History")> MCXClientPosnHistory = &H363
        <Description("")> GetMCXPosnHistoryDates = &H364
        <Description("NCDEX Client Position History")> NCDEXClientPosnHistory = &H365
        <Description("")> GetNCDEXPosnHistoryDates = &H366
        <Description("NSE-SX Client Ledger Balance History")> CurrClientledBalHistory = &H367
        <Description("MCX-SX Client Ledger Balance History")> MCXCurrClientledBalHistory = &H368
        <Description("MCX Client Ledger Balance History")> MCXClientledBalHistory = &H369
        <Description("NCDEX Client Ledger Balance History")> NCDEXClientledBalHistory = &H36A
        <Description("NSE-SX Branch Wise Ledger Balance History Details")> CurrBrWiseLedBalHistoryDetails = &H36B
        <Description("Currency Branch Wise Ledger Balance History")> CurrBrWiseLedBalHistory = &H36C
        <Description("")> CurrGetLedBalHistoryDates = &H36D
        <Description("MCX-SX Branch Wise Ledger Balance History Details")> MCXCurrBrWiseLedBalHistoryDetails = &H36E
        <Description("MCX-SX Branch Wise Ledger Balance History")> MCXCurrBrWiseLedBalHistory = &H36F
        <Description("")> MCXCurrGetLedBalHistoryDates = &H370
        <Description("MCX Branch Wise Ledger Balance History Details")> MCXBrWiseLedBalHistoryDetails = &H371
        <Description("MCX Branch Wise Ledger Balance History")> MCXBrWiseLedBalHistory = &H372
        <Description("")> MCXGetLedBalHistoryDates = &H373
        <Description("NCDEX Branch Wise Ledger Balance History Details")> NCDEXBrWiseLedBalHistoryDetails = &H374
        <Description("")> NCDEXGetLedBalHistoryDates = &H375
        <Description("NCDEX Branch Wise Ledger Balance History")> NCDEXBrWiseLedBalHistory = &H376

        <Description("")> CombinedScripWiseCurrQtyDetails = &H377
        <Description("")> CombinedScripWiseCurrQty = &H378
        <Description("")> CUMCXCurrencyM2MSummary = &H379
        <Description("ALL MCX Position New")> MCXAllPosnNew = &H37A
        <Description("ALL NCDEX Position New")> NCDEXAllPosnNew = &H37B
        <Description("ALL Segment Combined Report")> AllSegCombinedReport = &H384
        <Description("Margin ShortfallNew")> MarginShortfallNew = &H385
        <Description("")> margin_comm = &H386
        <Description("Margin shortfall Report")> VenMarginShortfall = &H387
        <Description("")> MarginShortFallCurrFO = &H388
        <Description("Risk Monitoring")> RiskMonitoring = &H389
        <Description("")> LastTradeTime = &H38A
        <Description("")> Percentage = &H38B
        <Description("Comm MCX M2M Summary")> CommMcxM2MSummary = &H38C
        <Description("Comm NCDEX M2M Summary")> CommNcdexM2MSummary = &H38D
        <Description("ArbitrageReportVII")> ArbitrageReportVII = &H38E
        <Description("Cash Collateral Detail Report")> CashCollateralDetail = &H38F
        <Description("Family Wise Margin Shortfall")> FamilyWiseMarginShortfall = &H390
        <Description("Capital Management")> CapitalManagement = &H391

        <Description("Trades BSE FNO")> TradesBSEFno = &H392
        <Description("BSE FNO Trades")> CustBDTrades = &H393
        <Description("ACE Client Position With BOD")> ACEClientPositionwithBODReport = &H394
        <Description("ACE All Client Position With BOD")> ACEAllClientPositionwithBODReport = &H395
        <Description("ACE Client Wise Trades")> ACEClWiseTrades = &H396
        <Description("ACE All Client Wise Trades")> ACEAllTrades = &H397
        <Description("ACE Client Wise Terminal Summary")> ACEClWiseTerminalSummary = &H398
        <Description("ACE Terminal Summary")> ACETerminalSummary = &H399
        <Description("ACE Summary")> ACESummary = &H39A
        <Description("ACE LATEST SPAN")> ACELatestSPAN = &H39B
        <Description("")> ACEFileDetails = &H39C
        <Description("Client BOD Position All Segments")> ClientPositionWithBODAllSegments = &H39D
        <Description("Modified NSE-SX Trades")> CurrModifiedNSESXTrades = &H39E
        <Description("Modified MCX-SX Trades")> CurrModifiedMCXSXTrades = &H39F
        <Description("Live Market Bulk Deals")> LiveMarketBulkDeals = &H3A0
        <Description("TM Report")> TMReport = &H3A1
        <Description("Currency TM Report")> CurrencyTMReport = &H3A2
        <Description("Commodity TM Report")> CommodityTMReport = &H3A3
        <Description("Client BOD Position")> ClientPositionWithBODTM = &H3A4
        <Description("Currency Client Position TM Report")> CurrClPosnBODTM = &H3A5
        <Description("Commodity Client Position TM Report")> CommClPosnBODTM = &H3A6
        <Description("ClientWise ScripWise Port Folio")> ClWiseScripWisePortFolio = &H3A7
        <Description("Risk Monitoring Comparison")> RiskMonitoringComparison = &H3A8
        <Description("Risk Report")> RiskReport = &H3A9
        <Description("GalroFen FNO M2M Summary New")> FNOM2MSummaryNew = &H3AA
        <Description("Risk Monitoring Commodity")> RiskMonitoringCommodity = &H3AB
        <Description("Commodity Risk Report")> CommodityRiskReport = &H3AC
        <Description("M2M Report New")> M2MReportNew = &H3AD
        <Description("Currency M2M Report New")> CurrencyM2MReportNew = &H3AE
        <Description("Commodity M2M Report New")> CommodityM2MReportNew = &H3AF
        <Description("")> NSEMCXSummaryDetails = &H3B0
        <Description("")> NSEMCXSummary = &H3B1
        <Description("")> CUMCXCurrencyM2MSummaryDetails = &H3B2
        <Description("")> CUNSECurrencyM2MSummaryDetails = &H3B3
        <Description("ArbitrageReportVIII")> ArbitrageReportVIII = &H3B4
        <Description("")> NetPositionSymbolWise = &H3B5
        <Description("Exchange Wise PayIn Payout Cash Segment")> ExchangeWisePayCashSegment = &H3B6
        <Description("Exchange Wise PayIn Payout DerivativeSegment")> ExchangeWisePayDerivativeSegment = &H3B7
        <Description("Branch Wise MCX TurnOver")> BranchWiseMCXCommodityTurnOver = &H3B8
        <Description("Branch Wise NCDEX TurnOver")> BranchWiseNCDEXCommodityTurnOver = &H3B9
        <Description("Branch Wise MCX NCDEX Combined  TurnOver")> BranchWiseMCXNCDEXCommodityTurnOver = &H3BA
        <Description("")> MappedData = &H3BB
        <Description("")> ClientReport = &H3BC
        <Description("")> Ticker = &H3BD
        <Description("Risk Monitoring Summary")> RiskMonitoringSummary = &H3BE
        <Description("All Segment M2M Report")> AllSegmentM2MReport = &H3BF
        <Description("FO Summary Report")> FOSummary = &H3C0
        <Description("Cash Holding Detail Report")> CashHoldingDetail = &H3C1
        <Description("Currency Combined Report")> CurrencyCombinedReport = &H3C2
        <Description("Set Zone Remarks")> ZoneRemarks = &H3C6
        <Description("Zone Remarks Details")> GetZoneRemarksDetails = &H3C7
        <Description("")> ZoneRemarksValidateRequest = &H3C8
        <Description("")> ZoneRemarksValidateResponse = &H3C9
        <Description("Client Wise Uncovered Report")> ClientWiseUncoveredReport = &H3CA
        <Description("")> GetRemarks = &H3CB
        <Description("Branch Wise Or Zone Wise Uncovered Report")> BranchWiseOrZoneWiseUncoveredReport = &H3CC
        <Description("Client Wise Scrip Wise VaR Mgn")> ClientWiseScripWiseVarMgn = &H3CD
        <Description("Client Exposure Report")> ClientExposureReport = &H3CE
        <Description("Branch Wise Scrip Concentration Report")> BranchWiseScripConcentrationReport = &H3CF
        ''Message'
        <Description("")> ErrorMsgResponse = &H2329
        <Description("")> HeadingMsg = &H232A
        <Description("")> USERMSG = &H270E
        <Description("")> MSGALL = &H270F
        <Description("")> SendAlertMsg = &H2B67
        <Description("")> GeneralError = &H2B68
        <Description("")> ContextMenu = &H273A
        <Description("Initial Data Download For File")> ScripMaster = &H273B
        <Description("Initial Data Download For File")> MasterDownloadRequest = &H273C
        <Description("")> CashMasterDwnldResp = &H273D
        <Description("")> FNOMasterDwnldRespSumm = &H273E
        <Description("")> FNOMasterDwnldRespDet = &H273F
        <Description("")> FNOMasterDwnldComplete = &H2740
        <Description("")> CurrMasterDwnldResp = &H2741
        <Description("")> CurrMasterDwnldRespSumm = &H2749
        <Description("")> CurrMasterDwnldRespDet = &H274A
        <Description("")> CurrMasterDwnldComplete = &H274B
        <Description("")> MCXCurrMasterDwnldRespSumm = &H274F
        <Description("")> MCXCurrMasterDwnldRespDet = &H2750
        <Description("")> MCXCurrMasterDwnldComplete = &H2751
        ''' <summary>
        ''' &amp;H274C to &amp;H274E sit between CurrMasterDwnldComplete (&amp;H274B) and the MCX
        ''' currency codes (&amp;H274F to &amp;H2751) listed just above.
        ''' </summary>
        <Description("")> BSEFOMasterDwnldRespSumm = &H274C
        <Description("")> BSEFOMasterDwnldRespDet = &H274D
        <Description("")> BSEFOMasterDwnldComplete = &H274E
        ''' <summary>
        ''' &amp;H2742 to &amp;H2748 fill the gap between CurrMasterDwnldResp (&amp;H2741) and
        ''' CurrMasterDwnldRespSumm (&amp;H2749) above, although they are listed after both.
        ''' </summary>
        <Description("")> MCXCommMasterDwnldResp = &H2742
        <Description("")> MCXCurrMasterDwnldResp = &H2743
        <Description("")> NCDEXCommMasterDwnldResp = &H2744
        <Description("")> ICEXMasterDwnldResp = &H2745
        <Description("")> MasterDownloadResponseSize = &H2746
        <Description("")> IncrMastDwnldComplete = &H2747
        <Description("")> IncrMastDwnld = &H2748
        ' User Rights Response'
        <Description("ALL Position")> AllPosnUni = &H7D0
        <Description("All Position FNO Qty")> AllFNOQtyUni = &H7D1
        <Description("")> ClientwiseFNOQtyUni = &H7D2
        <Description("All Position Intra")> AllIntraUNi = &H7D3
        <Description("All Position Intra Cash")> AllIntraCashUni = &H7D4
        <Description("All Position Intra Cash NSE")> AllIntraNseUni = &H7D5
        <Description("All Position Intra Cash BSE")> AllIntraBseUni = &H7D6
        <Description("All Position Intra FNO")> AllIntraFnoUni = &H7D7
        <Description("All Position Cash")> AllCashUni = &H7D8
        <Description("All Position Intra Cash")> AllCLIntraQtyCashUni = &H7D9
        <Description("All Posn Intra FNO")> AllCLIntraQtyFNOUni = &H7DA
        ' Limit Module ' 15000'
        <Description("")> LoadBrokerBankDetails = 16008
        <Description("")> ApprovalLimit = 15000

        <Description("")> LoadDataAppFrmReq = 15001

        <Description("")> ApprovalLimitRMS = 15002
        <Description("")> ApprovalLimitACC = 15003
        <Description("")> FetchBankNamesLimit = 15004

        <Description("")> FetchBankNamesLimitRMS = 15005
        <Description("")> FetchBankNamesLimitACC = 15006
        <Description("")> ProductLimit = 15007
        <Description("")> ProductLimitRMS = 15008
        <Description("")> ProductLimitACC = 15009
        <Description("")> StatusLimitACC = 15010
        <Description("")> LimitSearchApp = 15011
        <Description("")> LimitSearchRMS = 15012
        <Description("")> LimitSearchACC = 15013
        <Description("")> Req_LimitReqPreFillData = 15014
        <Description("")> BankMasterResponse = 15015
        <Description("")> CompanyBankMasterResponse = 15016

        <Description("")> ReqClients4Branch = 15017
        <Description("")> ResClients4Branch = 15018
        <Description("")> FileInfoReq = 15019
        <Description("")> BULimitStatusReq = 15020
        <Description("")> SaveLimitRequestReq = 15021
        <Description("")> SaveLimitRequestResp = 15022
        <Description("")> ViewLimitRequestReq = 15023
        <Description("")> ViewLimitRequestResp = 15024
        <Description("")> LimitApprovalReq = 15025
        <Description("")> LimitApprovalRes = 15026
        <Description("")> ReqforClientBankDetails = 15027
        <Description("")> ResforClientBankDetails = 15028
        ' login request withdrawal'
        <Description("")> LoadWithDrawalReq = 15029
        <Description("")> LoadWithDrawalResp = 15030

        <Description("")> LoadWithDrawalDataReq = 15031
        <Description("")> LoadWithDrawalDataResp = 15032

        <Description("")> LoadWithDrawalBranchesResp = 15033

        <Description("")> LoadWithDrawalBankResp = 15034

        <Description("")> LoadWithDrawalCustomerIdResp = 15035

        <Description("")> LoadProdTypeResp = 15036
        <Description("")> SaveWithDrawalReq = 15037
        <Description("")> SaveWithDrawalResp = 15038

        <Description("")> FillGridReq = 15039
        <Description("")> FillGridResp = 15040
        <Description("")> LoadClientbankDetailsReq = 15041
        <Description("")> LoadClientBankDetailsResp = 15042

        <Description("")> ReqLoadClients4Branch = 15043
        <Description("")> ResLoadClients4Branch = 15044
        ' limit reject
        <Description("")> LimitRejectionRequest = 15045
        <Description("")> LimitRejectionResponse = 15046

        <Description("")> GETCHEQUEIMGAGERESPONSE = 15047

        ''' update Limit Search ACC'''
        <Description("")> GetCheques4UpdateRequest = 15048
        <Description("")> GetCheques4UpdateResponse = 15049
        <Description("")> LimitUpdateRMSReq = 15050
        <Description("")> LimitUpdateRMSResp = 15051
        ''Search Limit'''
        <Description("")> ChequeSearchRequest = 15052
        <Description("")> ChequeSearchResponse = 15053
        <Description("")> ApproveWithDrawalRequest = 15054
        <Description("")> ApproveWithDrawalResponse = 15055
        ''View Limit'' Reject'''
        <Description("")> ViewWithDrawalRequest = 15056 ''load data
        <Description("")> ViewWithDrawalResponse = 15057
        ''For Withdrawal'''
        <Description("")> RejectWithDrawalRequest = 15058
        <Description("")> RejectWithDrawalResponse = 15059
        ''for update Withdrawal'''
        <Description("")> UpdateWithDrawalRequest = 15060
        <Description("")> UpdateWithDrawalResponse = 15061
        <Description("")> WithDrawalSearchRequest = 15062
        <Description("")> WithDrawalSearchResponse = 15063
        ' for view APproval'' rms'
        <Description("")> LoadViewLimitsRequest = 15064
        <Description("")> LoadViewLimitsResponse = 15065
        ' for view APproval'' rms'
        <Description("")> ViewAppWithDrawalRequest = 15066
        <Description("")> ViewAppWithDrawalResponse = 15067
        <Description("")> UpdateAppWithDrawalRequest = 15068
        <Description("")> UpdateAppWithDrawalResponse = 15069

        ' for view APproval'' rms'
        <Description("")> ViewApprovalRequest = 15070
        <Description("")> ViewApprovalResponse = 15071
        ' for Cheque update Limit Search ACC'
        <Description("")> ChequeViewApprovalRequest = 15072
        <Description("")> ChequeViewApprovalResponse = 15073
        <Description("")> WithDrawalApprovalRequest = 15074
        <Description("")> WithDrawalApprovalResponse = 15075

        ''view Limit Search ACC Update Withdrawal''''''
        <Description("")> ViewWithDrawalApprovalRequest = 15076
        <Description("")> ViewWithDrawalApprovalResponse = 15077
        <Description("")> ViewUpdateWithdrawalApprovalRequest = 15078
        <Description("")> ViewUpdateWithdrawalApprovalResponse = 15079
        ' for view APproval'' rms' 
        <Description("")> VABranchApprovalResponse = 15080
        <Description("")> VAStatusResponse = 15081
        <Description("")> VAProductAppResponse = 15082
        'Approval Limit Search ACC Cheque'''
        <Description("")> CVAApprovalResponse = 15083
        <Description("")> CVAStatusResponse = 15084
        <Description("")> CVAProductAppResponse = 15085
        'Approval Withdrawal Search ACC '''
        <Description("")> WAApprovalResponse = 15086
        <Description("")> WAStatusResponse = 15087
        <Description("")> WAProductAppResponse = 15088
        '' View With Drawal Search ACC'''
        <Description("")> VWAApprovalResponse = 15089
        <Description("")> VWAStatusResponse = 15090
        <Description("")> VWAProductAppResponse = 15091
        ' Update withDrawal Search ACC'''
        <Description("")> VUWApprovalResponse = 15092
        <Description("")> VUWStatusResponse = 15093
        <Description("")> VUWProductAppResponse = 15094

        <Description("")> FetchBankMasterRequest = 15095
        <Description("")> FetchBankMasterResponse = 15096
        <Description("")> GetBankNamesRequest = 15097

        <Description("")> FetchVACmpBankNamesResponse = 15098

        'Approval Limit Search ACC Cheque'''
        <Description("")> FetchCACmpBankNamesResponse = 15099
        ' 'Approval Withdrawal Search ACC '''call as same with view Withdrawal'''
        <Description("")> FetchWACmpBankNamesResponse = 15100
        '' View With Drawal Search ACC'''call same as view Limit with ACC Cheque
        <Description("")> FetchVWCmpBankNamesResponse = 15101

        'Update withdrawal Search ACC'''call as same with view Withdrawal'''
        <Description("")> FetchUWCmpBankNamesResponse = 15102
        '' View With Drawal Search ACC'''call same as view Limit with ACC Cheque

        <Description("")> VAppSearchRequest = 15103
        'Approval Withdrawal Search ACC '''call as same with view Withdrawal'''
        <Description("")> VAppSearchResponse = 15104
        '' View With Drawal Search ACC'''call same as view Limit with ACC Cheque

        <Description("")> UWithDrawalSearchRequest = 15105
        <Description("")> UWithDrawalSearchResponse = 15106

        'Update withdrawal Search ACC'''call as same with view Withdrawal'''

        <Description("")> VWithDrawalSearchRequest = 15107
        <Description("")> VWithDrawalSearchResponse = 15108
        <Description("")> SavePayoutRequest = 15109
        <Description("")> SavePayoutResponse = 15110
        <Description("")> LoadPayOutRequest = 15111
        <Description("")> LoadPayOutResponse = 15112
        <Description("")> LoadPayoutClbankDetailsReq = 15113
        <Description("")> LoadPayoutClbankDetailsResp = 15114
        <Description("")> ReqLoadPayoutCl4BrRequest = 15115
        <Description("")> ReqLoadPayoutCl4BrResponse = 15116
        <Description("")> UpdateWithDrawalReq = 15117
        <Description("")> UpdateWithDrawalResp = 15118

        <Description("")> LoadModWithDrawalRequest = 15119
        <Description("")> LoadModWithDrawalResponse = 15120

        <Description("")> LoadModWithDrawalBranchesResp = 15121
        <Description("")> LoadModProdTypeResp = 15122
        <Description("")> LoadModWithDrawalBankResp = 15123
        <Description("")> LoadModWithDrawalCustomerIdResp = 15124
        <Description("")> LoadModWithDrawalDataResp = 15125
        <Description("")> BranchReq = 15126
        <Description("")> BranchRes = 15127
        <Description("")> ReqClt4Branch = 15128
        <Description("")> ResClt4Branch = 15129
        <Description("")> ACKMSG = 15130

        <Description("")> GetLimitReq = 15131
        <Description("")> GetLimitResp = 15132
        <Description("")> ReqLDFileData = 15133
        <Description("")> ResLDFileData = 15134
        '' new limit add
        <Description("")> LimitUpdateAcc = 15135
        <Description("")> ReqLoadClients4BranchPayoutModify = 15136
        <Description("")> LoadClientbankDetailsReqPayoutModify = 15137

        <Description("")> GETCHEQUEIMAGEREQUESTBM = 15138
        <Description("")> GETCHEQUEIMAGEREQUESTRMS = 15139
        <Description("")> GETCHEQUEIMAGEREQUESTACC = 15140
        <Description("")> GETCHEQUEIMAGEREQUESTVIEW = 15141
        <Description("")> RMSUnChecked = 15142
        <Description("")> ACCReject = 15143

        <Description("")> EquityBanks = 15144
        <Description("")> CommodityBanks = 15145
        <Description("")> SETLIMIT = 15146
        <Description("")> FetchBankNames4rmMaster = 15147
        <Description("")> FetchBouncedCheques = 15148
        <Description("")> BUBouncedStatusReq = 15149
        <Description("")> FetchMgn = 15150
        <Description("")> SendServerDateTime = 15151


        <Description("")> PAYOUTREPORT = 15152
        <Description("")> LOADPAYOUT = 15153
        ''' Mar 12 for like bank names'''
        <Description("")> GETBANKNAMESAPP = 15154
        <Description("")> GETBANKNAMESRMS = 15155
        <Description("")> GETBANKNAMESACC = 15156
        <Description("")> GETBANKNAMESVW = 15157

        <Description("")> DPExChg = 15158
        <Description("")> BranchPOUTREQ = 15159
        <Description("")> BranchPOUTMOD = 15160
        <Description("")> GETSRVRTIME = 15161
        <Description("")> CMLED = 15162
        <Description("")> FetchMgnCM = 15163
        <Description("")> PAYOUTPROCESS = 15164
        <Description("")> PROCESSEDPAYOUTSHO = 15165
        <Description("")> PROCESSEDPAYOUTSBR = 15166
        <Description("")> BRIDSREQHO = 15167
        <Description("")> BRIDSREQBR = 15168

        <Description("")> EXPORT4POUTLD = 15169
        <Description("")> IMPORT4POUT2B = 15170
        <Description("")> PAYOUTREPORTSRCH = 15171
        ' Feb 16 Modify Payout Start 15172'
        <Description("")> LoadModWithDrawalREQHO = 15172
        <Description("")> LOADREQHOMOD = 15173
        <Description("")> MODPRODT = 15174
        <Description("")> POUTUPD = 15175
        ' Feb 16 Modify Payout End 15175'
        ' Feb 16 Modify Payout Start 15176'
        <Description("")> POUTUPLD = 15176
        <Description("")> POUTCOURDLD = 15177
        <Description("")> POUTCOURUPLD = 15178
        ' Feb 16 Modify Payout End 15178'
        <Description("")> GETREJBOUNREQ = 15179
        <Description("")> DELREJBOUNREQ = 15180
        <Description("")> GETSEGMENTLMT = 15181
        <Description("")> GETSEGMENTLMTAPPBM = 15182
        <Description("")> GETSEGMENTLMTAPPRM = 15183
        <Description("")> GETSEGMENTLMTAPPACC = 15184
        <Description("")> GETSEGMENTLMTRPT = 15185
        <Description("")> GETSEGMENTWDREQ = 15186
        <Description("")> GETSEGMENTWDMODREQ = 15187
        <Description("")> GETSEGMENTWDRPTHO = 15188
        <Description("")> GETSEGMENTWDRPTBR = 15189
        <Description("")> FetchWMODMgn = 15190
        <Description("")> FetchWMODMgnCM = 15191
        <Description("")> LIMITRELEASEDET = 15192
        <Description("")> LIMITRELEASEREQ = 15193
        <Description("")> RELEASELIMITDET = 15194
        <Description("")> RELEASELIMIT = 15195
        <Description("")> FETCHLIMITDETAILSDISP = 15196
        <Description("")> FETCHTOTLIMITDETAILSDISP = 15197
        ''Feb 15 offline Limit Start 15198'
        <Description("")> ONLCL = 15198
        <Description("")> OFFLCL = 15199
        ''Feb 15 offline Limit End 15199'
        ''Feb 18 Exceptional Limit Start 15200'
        <Description("")> EXLD = 15200
        <Description("")> LimitSearchACCExLD = 15201
        <Description("")> GETCHEQUEIMAGEREQUESTACCEXLD = 15202
        <Description("")> ApprovalLimitACCEXLD = 15203
        <Description("")> GETSEGMENTLMTAPPACCEXLD = 15204
        <Description("")> GETBANKNAMESACCEXLD = 15205
        <Description("")> LimitUpdateAccEXLD = 15206
        <Description("")> ProductLimitACCEXLD = 15207
        ''Feb 18 Exceptional Limit End 15208'
        <Description("")> CLEARDATA = 15208
        ''' <summary>
        ''' 15427 falls between GetGENCLCD (15426) and KITExceptionalreceived (15428), not after
        ''' CLEARDATA.
        ''' </summary>
        <Description("")> GetLastProcessTime = 15427

        <Description("")> DocumentDetailsRequest = 15209
        <Description("")> DocumentDetailsResponse = 15210
        <Description("")> DetailsRequest = 15211
        <Description("")> DetailsResponse = 15212
        <Description("")> AllDetailsReq = 15213
        <Description("")> AllDetailsResp = 15214
        <Description("")> updateReq = 15215
        <Description("")> updateResp = 15216
        <Description("")> DisplayDetailsRequest = 15217
        <Description("")> DisplayDetailsResponse = 15218
        <Description("")> UserIdRequest = 15219
        <Description("")> UserIdResponse = 15220
        <Description("")> ReportRequest = 15221
        <Description("")> ReportResponse = 15222
        <Description("")> NameRequest = 15223
        <Description("")> NameResponse = 15224
        <Description("")> HoRequest = 15225
        <Description("")> HoResponse = 15226

        <Description("")> AllUserRequest = 15227
        <Description("")> AllUserResponse = 15228
        <Description("")> AdimRejReq = 15229
        <Description("")> AdminRejResp = 15230


        <Description("")> SetKitStatusRequest = 15231
        <Description("")> SetKitStausResponse = 15232

        <Description("")> KitTransactionRequest = 15233
        <Description("")> KitTransactionResponse = 15234

        <Description("")> KitNumberRequest = 15235
        <Description("")> KitNumberResponse = 15236
        <Description("")> AdminKitNumberRequest = 15237
        <Description("")> AdminKitNumberResponse = 15238
        <Description("")> Searchreq = 15239
        <Description("")> searchresp = 15240

        <Description("")> KitDetailRequest = 15241
        <Description("")> KitDetailResponse = 15242
        <Description("")> BranchCodeRequest = 15243
        <Description("")> BranchCodeResponse = 15244
        '' Dispatch kit'
        <Description("")> DisplayKitDetailsReqest = 15245
        <Description("")> DisplayKitDetailsResponse = 15246

        <Description("")> KitIDsRequest = 15247
        <Description("")> KitIDResponse = 15248
        <Description("")> KitStatusRequest = 15249
        <Description("")> KitStatusResponse = 15250
        <Description("")> UpdateKitStatusRequest = 15251
        <Description("")> UpdateKitStatusResponse = 15252
        <Description("")> ShowKitDetailRequest = 15253
        <Description("")> ShowKitDetailResponse = 15254
        <Description("")> KitRecvdReq = 15255
        <Description("")> KitRecvdResp = 15256

        <Description("")> KitDetailsDispReq = 15257
        <Description("")> KitDetailsDispResp = 15258

        <Description("")> SetQuantityReq = 15259
        <Description("")> SetQuantityResp = 15260

        <Description("")> RejectReq = 15261
        <Description("")> RejectResp = 15262

        <Description("")> ApproveReq = 15263
        <Description("")> ApproveResp = 15264

        <Description("")> GetStatusReq = 15265
        <Description("")> GetStatusResp = 15266

        <Description("")> BranchKitRequest = 15267
        <Description("")> BranchKitResponse = 15268

        <Description("")> BranchCodeReq4kitReq = 15269
        <Description("")> BranchCodeResp4kitReq = 15270
        <Description("")> BranchNamerequest = 15271
        <Description("")> BranchNameresponse = 15272
        <Description("")> GetRejectionReason = 15273

        'Dispatch_kit'
        <Description("")> DisplayBranchKitReq = (15274)
        <Description("")> DisplayBranchKitResp = (15275)

        <Description("")> GetRequestRecReq = (15276)
        <Description("")> GetRequestRecResp = (15277)
        <Description("")> GenerateREFNOReq = (15278)
        <Description("")> GenerateREFNOResp = (15279)

        <Description("")> StatusDetailsReq = 15280
        <Description("")> StatusDetailsResp = 15281
        <Description("")> ViewAllStatusReq = 15282
        <Description("")> ViewAllStatusResp = 15283
        <Description("")> ViewHistoryReq = 15284
        <Description("")> ViewHistoryResp = 15285
        <Description("")> EditKitDetailsReq = 15286
        <Description("")> EditKitDetailsResp = 15287
        <Description("")> ClientActivationReq = 15288
        <Description("")> ClientActivationResp = 15289
        <Description("")> SaveClientCodereq = 15290
        <Description("")> SaveClientCoderesp = 15291
        <Description("")> VwActvtedClientsReq = 15292
        <Description("")> VwActvtedClientsResp = 15293
        <Description("")> CheckUniqueReq = 15294

        <Description("")> CheckUniqueResp = 15295
        <Description("")> GetStateMasterReq = 15296
        <Description("")> GetStateMasterResp = 15297
        <Description("")> GenerateFileReq = 15298
        <Description("")> GenerateFileResp = 15299
        <Description("")> GetTodayReceivedKitsReq = 15300
        <Description("")> GetTodayReceivedKitsResp = 15301
        <Description("")> GetOnlienOfflineReq = 15302
        <Description("")> GetOnlienOfflineResp = 15303
        <Description("")> GetTotalReceivedReq = 15304
        <Description("")> GetTotalReceivedResp = 15305
        <Description("")> GetRejectedDetailReq = 15306
        <Description("")> GetRejectedDetailResp = 15307
        <Description("")> GetSent4FrankingReq = 15308
        <Description("")> GetSent4FrankingResp = 15309
        <Description("")> GetActivatedReq = 15310
        <Description("")> GetActivatedResp = 15311
        <Description("")> GetOnlyOnlineReq = 15312
        <Description("")> GetOnlyOnlineResp = 15313
        <Description("")> GetOnlyOfflineReq = 15314
        <Description("")> GetOnlyOfflineResp = 15315

        <Description("")> GetAllMAReq = 15316
        <Description("")> GetAllMAResp = 15317
        <Description("")> CheckUniqueEmailReq = 15318
        <Description("")> CheckUniqueEmailResp = 15319
        <Description("")> CheckUniquePanNoReq = 15320
        <Description("")> CheckUniquePanNoResp = 15321
        <Description("")> CheckUniqueMobileNoReq = 15322
        <Description("")> CheckUniqueMobileNoResp = 15323
        <Description("")> Req_NewKits4Dispatch = 15324
        <Description("")> Res_NewKits4Dispatch = 15325

        <Description("")> Reqkits2Dispatch = 15326
        <Description("")> Reskits2Dispatch = 15327
        <Description("")> ReqRejectedkits2Dispatch = 15328
        <Description("")> Req_NewKitsRecdbyHo = 15329
        <Description("")> Res_NewKitsRecdbyHo = 15330
        <Description("")> ReqkitsRecdbyHo = 15331
        <Description("")> ReskitsRecdbyHo = 15332
        <Description("")> ReqRejectedkitsSentbyHo = 15333
        <Description("")> ResRejectedkitsSentbyHo = 15334
        <Description("")> KitSendforFrankingRequest = 15335
        <Description("")> KitSendforFrankingResponse = 15336
        <Description("")> ReqkitsSent4Franking = 15337
        <Description("")> ReskitsSent4Franking = 15338
        <Description("")> Req_NewKitsRecdFromFranking = 15339
        <Description("")> Res_NewKitsRecdFromFranking = 15340
        <Description("")> ReqkitsRecd4Franking = 15341
        <Description("")> ReskitsRecd4Franking = 15342

        <Description("")> Req_RejectedKit4Branch = 15343
        <Description("")> Res_RejectedKit4Branch = 15344
        <Description("")> Req_RejectedKit4HO = 15345
        <Description("")> Res_RejectedKit4HO = 15346
        <Description("")> Req_CreateLDFile = 15347
        <Description("")> Res_CreateLDFile = 15348

        <Description("")> KitHolderTransactionRequest = 15349
        <Description("")> ViewKitStatusSearchReq = 15350
        <Description("")> ViewKitStatusSearchResp = 15351
        <Description("")> GetRMCOdesReq = 15352
        <Description("")> GetRMCodesResp = 15353

        <Description("")> SendEquityRequest = 15354
        <Description("")> SendEquityResponse = 15355
        <Description("")> SendCommodityRequest = 15356
        <Description("")> SendCommodityResponse = 15357

        <Description("")> SendDpRequest = 15358
        <Description("")> SendDpResponse = 15359
        <Description("")> HODispatchEKitsReq = 15360
        <Description("")> HODispatchEKitsResp = 15361
        <Description("")> HODispatchCKitsReq = 15362
        <Description("")> HODispatchCKitsResp = 15363
        <Description("")> HODispatchDKitsReq = 15364
        <Description("")> HODispatchDKitsResp = 15365

        <Description("")> FamilyDataRequest = 15366
        <Description("")> FamilyDataResponse = 15367
        <Description("")> FamilyMobNoRequest = 15368
        <Description("")> FamilyMobNoResponse = 15369
        <Description("")> GetDateForBranchDispatchReq = 15370
        <Description("")> GetDateForBranchDispatchResp = 15371
        <Description("")> GetDateForHODispatchReq = 15372
        <Description("")> GetDateForHODispatchResp = 15373
        <Description("")> ReceiveKitReq = 15374
        <Description("")> ReceiveKitResp = 15375

        <Description("")> RefKeyPressReq = 15376
        <Description("")> RefKeyPressResp = 15377
        <Description("")> ActivatedCodeSearchReq = (15378)
        <Description("")> ActivatedCodeSearchResp = (15379)
        <Description("")> OnlineOfflineSearchReq = (15380)
        <Description("")> OnlineOfflineSearchResp = (15381)
        <Description("")> OnlyOnlineOfflineSearchReq = (15382)
        <Description("")> OnlyOnlineOfflineSearchResp = (15383)
        <Description("")> TodayReceiveSearchReq = (15384)
        <Description("")> TodayReceiveSearchResp = (15385)
        <Description("")> TotalDetailSearchReq = (15386)
        <Description("")> TotalDetailSearchResp = (15387)
        <Description("")> Sent4FrankingSearchReq = (15388)
        <Description("")> Sent4FrankingSearchResp = (15389)

        <Description("")> SendKitRequest = 15390
        <Description("")> HODispatchKitsReq = 15391
        <Description("")> DisplayKitRecdDetails = 15392
        <Description("")> SearchKitRecdDetails = 15393
        <Description("")> SearchKitAllRecdDetails = 15394
        <Description("")> ReqkitsRecdbyHoAppRej = 15395
        <Description("")> Received4rmFranking = 15396
        <Description("")> Recd4rmFrankingSearch = 15397
        <Description("")> GetRejectedDetailSearch = 15398
        <Description("")> SendReasons = 15399
        <Description("")> Req_RejectedKit4Branch2Send = 15400
        <Description("")> SendReasonsResend = 15401
        <Description("")> ReqRejectedkits2DispatchHO = 15402
        <Description("")> Res_NewKits4DispatchHO = 15403
        <Description("")> SendReasonsHO = 15404
        <Description("")> RejectedKitsSent = 15405
        <Description("")> RejectedKitsSentSearch = 15406
        <Description("")> SendReasons2HO = 15407
        <Description("")> Fetchbranches = 15408
        <Description("")> ActivateClients = 15409
        <Description("")> GETREASONS = 15410
        <Description("")> FetchClientData = 15411
        <Description("")> GetDateForBrDispatchReq = 15412
        <Description("")> SendBankMaster = 15413
        <Description("")> GetStateMasterRespVerify = 15414
        <Description("")> SendBankMasterVerify = 15415
        <Description("")> ViewAllStatusReqHO = 15416
        <Description("")> ViewKitStatusSearchReqHO = 15417
        <Description("")> GETREASONSHO = 15418
        <Description("")> GETREASONSRptRcv = 15419
        <Description("")> GETREASONSRptSent = 15420
        <Description("")> ALLOWKITENTRY = 15421
        <Description("")> SENDQTY = 15422
        <Description("")> GetRejectedSentReq = 15423
        <Description("")> RollbackClientCodes = 15424
        <Description("")> GENCLCD = 15425
        <Description("")> GetGENCLCD = 15426
        ''' <summary>
        ''' 15431 to 15436 are listed before 15428 to 15430, and no member here has 15437.
        ''' </summary>
        <Description("")> ViewAllinitChqStatusReq = 15431
        <Description("")> ViewAllinitChqStatusResp = 15432
        <Description("")> ViewAllinitChqStatusReqHO = 15433
        <Description("Intial Cheque Report")> ViewKitinitChqStatusSearchReqHO = 15434
        <Description("")> ViewKitinitChqStatusSearchResp = 15435
        <Description("Intial Cheque Report")> ViewKitinitChqStatusSearchReq = 15436
        <Description("")> KITExceptionalreceived = 15428
        <Description("")> KITExcepreceivedByHO = 15429
        <Description("")> KitRefNo = 15430
        <Description("")> UpdateChq = 15438

        'Client Side Routing Functionality Starts'
        <Description("")> DashBoardCEOLoadReq = 4500
        <Description("")> TurnoverCDBResp = 4501
        <Description("")> ActiveTradersCDBResp = 4502
        <Description("")> TopScripNCCDBResp = 4503
        <Description("")> TopScripBCCDBResp = 4504
        <Description("")> TopScripNFCDBResp = 4505
        <Description("")> TopM2MOverAllPft = 4506
        <Description("")> TopM2MNCPft = 4507
        <Description("")> TopM2MBCPft = 4508
        <Description("")> TopM2MNFPft = 4509
        <Description("")> TopM2MOverAllLs = 4510
        <Description("")> TopM2MNCLs = 4511
        <Description("")> TopM2MBCLs = 4512
        <Description("")> TopM2MNFLs = 4513
        <Description("")> TopMgnNF = 4514
        <Description("")> TopMgnCU = 4515
        <Description("")> TopMgnScripWise = 4516
        <Description("")> TopM2MBrWisePft = 4517
        <Description("")> TopM2MBrWiseLs = 4518
        <Description("")> MktPostn = 4521
        <Description("")> PosLots = 4522
        <Description("")> PosLotsFL = 4523
        <Description("")> PosLotsFS = 4524
        <Description("")> PosLotsNL = 4527
        <Description("")> PosLotsNS = 4528
        <Description("")> PosLotsCW = 4529
        <Description("")> PosLotsCWFL = 4530
        <Description("")> PosLotsCWFS = 4531
        <Description("")> PosLotsCWNL = 4534
        <Description("")> PosLotsCWNS = 4535
        <Description("")> TotalMgn = 4536
        <Description("")> InfoMsgResponse = 4537
        <Description("")> CDB_LSRatioResp = 4538
        <Description("")> CDB_TO_OtherSegResp = 4539
        <Description("")> CDB_M2M = 4540
        <Description("")> PosLotsOCL = 4541
        <Description("")> PosLotsOCS = 4542
        <Description("")> PosLotsOPL = 4543
        <Description("")> PosLotsOPS = 4544
        <Description("")> PosLotsCWOCL = 4545
        <Description("")> PosLotsCWOPL = 4546
        <Description("")> PosLotsCWOCS = 4547
        <Description("")> PosLotsCWOPS = 4548
        <Description("")> ClientDataReq = 4650
        <Description("")> ClientDataResp = 4651
        <Description("")> ClientTradesReq = 4652
        <Description("")> ClientTradesResp = 4653
        <Description("")> ClientMarginResp = 4654
        <Description("")> RMDB_DayPostnReq = 4655
        <Description("")> RMDB_DayPostnResp = 4656
        <Description("")> RMDB_MgnReq = 4657
        <Description("")> RMDB_MgnResp = 4658

        <Description("")> RMDB_AllReq = 4600
        <Description("")> RMDB_AllResp = 4601
        <Description("")> RMDB_CashPostnResp = 4602
        <Description("")> RMDB_FnoPostnResp = 4603
        <Description("")> RMDB_BaseCapitalReq = 4610
        <Description("")> RMDB_BaseCapitalResp = 4611
        <Description("")> RM_SendMSG = 4612
        'Client Side Routing Functionality ends'
        'CDB_NEW_Starts'
        <Description("")> DashBoardCEOLoadReqNew = 4800
        <Description("Turn Over Request")> TurnoverCDBRespNew = 4801
        <Description("")> CDB_TO_OtherSegRespNew = 4802
        <Description("")> TopScripNCCDBRespNew = 4803
        <Description("")> TopScripBCCDBRespNew = 4804
        <Description("")> TopScripNFCDBRespNew = 4805
        <Description("")> TopMgnNFNew = 4806
        <Description("")> TopMgnCUNew = 4807
        <Description("")> TopMgnScripWiseNew = 4808
        <Description("")> TopM2MBrWisePftNew = 4809
        <Description("")> TopM2MBrWiseLsNew = 4810
        <Description("")> TotalMgnNew = 4811
        <Description("")> MktPostnNew = 4812
        <Description("")> TopM2MOverAllPftNew = 4813
        <Description("")> TopM2MNCPftNew = 4814
        <Description("")> TopM2MBCPftNew = 4815
        <Description("")> TopM2MNFPftNew = 4816
        <Description("")> TopM2MOverAllLsNew = 4817
        <Description("")> TopM2MNCLsNew = 4818
        <Description("")> TopM2MBCLsNew = 4819
        <Description("")> TopM2MNFLsNew = 4820
        <Description("")> CDB_PrClRatioRespNew = 4821
        'CDB_NEW_Ends'
        '***********Utility**************

        ''''''''''Utility  5000------7000 cr messages------'''''''''
        <Description("")> Util_LoginIDDetailsReq = 5000
        <Description("")> Util_LoginIDDetailsResp = 5001

        <Description("")> Util_SavePaymentReq = 5002
        <Description("")> Util_PendingReqBr = 5003
        <Description("")> Util_PendingReqHO = 5004
        <Description("")> Util_PendingRespHO = 5005
        <Description("")> Util_PendingRespBr = 5006
        <Description("")> Util_ClearPaymentReq = 5007

        <Description("")> Util_GetCirTypesReq = 5008
        <Description("")> Util_GetCirTypesResp = 5009

        <Description("")> Util_CirUploadReq = 5010

        <Description("")> Util_PendingJVReqBr = 5011
        <Description("")> Util_PendingJVRespBr = 5012
        <Description("")> Util_PendingJVReqHO = 5013
        <Description("")> Util_PendingJVRespHO = 5014
        <Description("")> Util_ReasonReq = 5015
        <Description("")> Util_ReasonResp = 5016
        <Description("")> Util_saveJVEntry = 5017
        <Description("")> Util_AccRejJV = 5018
        <Description("")> Util_PendingJoReqBr = 5019
        <Description("")> Util_PendingJoRespBr = 5020
        <Description("")> Util_PendingJoReqHO = 5021
        <Description("")> Util_PendingJoRespHO = 5022
        <Description("")> Util_saveJournal = 5023
        <Description("")> Util_AccRejJournal = 5024

        <Description("")> Util_PendingAssetReq = 5025
        <Description("")> Util_PendingAssetResp = 5026

        <Description("")> Util_GrpReq = 5029
        <Description("")> Util_SubgrpReq = 5030
        <Description("")> Util_CondReq = 5031
        <Description("")> Util_GrpResp = 5032
        <Description("")> Util_SubgrpResp = 5033
        <Description("")> Util_CondResp = 5034
        <Description("")> Util_SaveAsset = 5035
        <Description("")> Util_AccRejAsset = 5036

        <Description("")> Util_PaymentReq = 5037
        <Description("")> Util_SearchReqLoad = 5038

        <Description("")> Util_SearchPaymentResp = 5039
        <Description("")> Util_SearchCircResp = 5040
        <Description("")> Util_SearchJVResp = 5041
        <Description("")> Util_SearchJournalResp = 5042
        <Description("")> Util_SearchAssetResp = 5043
        <Description("")> Util_SearchStatusResp = 5044
        <Description("")> Util_SearchReq = 5045
        <Description("")> Util_ReqdFldsReq = 5046
        <Description("")> Util_ReqdFldsResp = 5047
        <Description("")> Util_ChqImgReq = 5048
        <Description("")> Util_ChqImgResp = 5049
        <Description("")> Util_CMSPendingReq = 5050
        <Description("")> Util_CMSPendingResp = 5051
        <Description("")> Util_CMSSaveReq = 5052
        <Description("")> Util_AccRejCMS = 5053
        <Description("")> Util_SearchCMSResp = 5054
        <Description("")> Util_FileUploadReq = 5055
        <Description("")> Util_VchrSaveReq = 5056
        <Description("")> Util_AddChequeImageReq = 5057
        <Description("")> Util_NextVchrReq = 5058
        <Description("")> Util_NextVchrResp = 5059
        <Description("")> Util_GetUnCheckedVchrsReq = 5060
        <Description("")> Util_GetUnCheckedVchrsResp = 5061
        <Description("")> Util_AccRejVchr = 5062
        <Description("")> Util_SearchUnCheckedVchrsResp = 5063

        '''' CTCL '''''
        '801-805
        <Description("Data for UserID")> CTCLUserID = 801
        <Description("Data for TerminalID")> CTCLTerminaIDData = 802
        <Description("Data for CTCL Activation")> CTCLActivation = 803
        <Description("Display Data for CTCL")> CTCLRefreshData = 804
        <Description("Update CTCL Client Details")> CTCLUpdateClient = 805
        <Description("")> CSS_ClientDataResp = 4701
        <Description("")> CSS_ClientTradesReq = 4702
        <Description("")> CSS_ClientTradesResp = 4703
        <Description("")> CSS_ClientMarginResp = 4704
        <Description("")> CSS_DayPostnReq = 4705
        <Description("")> CSS_DayPostnResp = 4706
        <Description("")> CSS_MgnReq = 4707
        <Description("")> CSS_MgnResp = 4708
        <Description("")> CSS_ClientRTFNOReq = 4709
        <Description("")> CSS_ClientRTResp = 4710
        <Description("")> CSS_CashPostnResp = 4711
        <Description("")> CSS_ClientRTFNOResp = 4712
        <Description("")> CSS_BaseCapitalReq = 4713
        <Description("")> CSS_BaseCapitalResp = 4714
        <Description("")> CSS_ClientsDataReq = 4715
        <Description("")> CSS_ClientsDataResp = 4716
        <Description("")> CSS_StockDetailsRes = 4717
        <Description("")> CSS_ClientDBBODRes = 4718
        <Description("")> CSS_LedgerBalanceResp = 4719
        <Description("")> CSS_ClientRTData = 4720
        <Description("")> CSS_ClientDetailResponse = 4721
        <Description("")> CSS_TradesCount = 4722
        <Description("")> CSS_ClientMgn = 4723

        <Description("")> CSS_TrdLimitReq = 4724
        <Description("")> CSS_NCDEXclPosnwithBOD = 4725
        <Description("")> CSS_MCXClPosnwithBOD = 4726
        ' Client Request Message
        <Description("")> CSS_SendMsg = 4727
        <Description("")> CSS_ClientDetailsReq = 4728
        <Description("")> CSS_ClientInfoResp = 4729
        <Description("")> CSS_ClientRTCashReq = 4730
        <Description("")> CSS_ClientRTCashResp = 4731

        <Description("")> CSS_ClPersonalDetReq = 4732
        <Description("")> CSS_ClPersonalDetResp = 4733
        <Description("")> CSS_HoldingPosn = 4734
        <Description("")> CSS_LimitDetails = 4735
        <Description("")> CSS_NakedSell = 4736
        <Description("")> ClientRemarks = 4737
        <Description("")> CSS_NSESX = 4738
        <Description("")> CSS_MCXSX = 4739

        <Description("")> WHATSNEW = 2999

        '  Market Watch ' 16000'
        'Insertion of Fields slab'
        ClientDetailsData = 15995
        <Description("")> BranchDetailsData = 15996
        <Description("")> ClientFamilyData = 15997
        <Description("")> ClientLedBalData = 15998
        <Description("")> AllExpiryDates = 15999
        <Description("")> LoginRequestnew = 16000
        <Description("")> ClientDetailsDataLength = 16001

        <Description("")> UserDetails = 16002
        <Description("")> Notification = 16003

        'Tick Replay Start'
        <Description("")> TickDataRequest = 16004
        <Description("")> TickDataResponse = 16005
        <Description("")> TickDataPktSizeResponse = 16006
        <Description("")> RequestForClientDetails = 16007

        ''''newly added for reconnection''''''''''
        <Description("")> Reconnect = 16108
        <Description("Company Wise Position")> CompanyWisePosition = 16109
        <Description("")> ExchangeWisePayInPayout = 16110
        <Description("Control Statement")> ControlStatement = 16111
        <Description("Control Statement")> ControlStatementComm = 16112
        <Description("Dorlalix Summary")> DorlalixSummaryNew = 16113
        <Description("Dorlalix FNO M2M Summary")> DorlalixFNOM2MSummaryNew = 16114
        <Description("")> FamNseCUClientBODPosnNew = 16116
        <Description("")> FamMCXCurrencyClBODPosn = 16117
        <Description("")> FamMCXClPosnwithBOD = 16118
        <Description("")> UpdatePayoutRemarks = 17000
        ''' <summary>
        ''' UserID = 5000 shares its value with Util_LoginIDDetailsReq.
        ''' </summary>
        <Description("")> UserID = 5000
        <Description("")> ScanData = 18000
        <Description("")> AllScanDataTrsfed = 18001
        <Description("")> ScanUploadDetails = 18002
        <Description("")> ScanImgReq = 18003
        <Description("")> UpdScanUploadDetails = 18004
        <Description("")> getScanUploadDetails = 18005
        <Description("")> RiskyHGClientCommRes = 18006
        <Description("")> RiskyLWClientCommRes = 18007
        <Description("")> RiskyClientReqRemoveComm = 18008
        <Description("")> RiskyClientReqComm = 18009
        <Description("")> ScanUploadDetailsResp = 18011
        <Description("")> ScanStatus = 18010
        <Description("Equity RMS Report New")> EquityRMSReport = 18012
        <Description("M2M BSE FNO Summary V")> FNOM2MBSEFnoSummaryV = 18013
        <Description("Client Details")> FNOM2MBSESummaryVDetail = 18014
        <Description("M2M BSE FNO Summary III")> FNOBSEM2MSummaryIII = 18015
        <Description("MCX Commodity Margin Calc")> MarginActualCalcNewComm = 18016
        <Description("Margin New MCX Commodity Calc Client")> MarginCalcMCXCommNew = 18017
        <Description("NSE Currency Margin Calc")> MarginActualCalcNewNSEECurr = 18018
        <Description("Margin New NSE Currency Calc Client")> MarginCalcNSECurrNew = 18019
        <Description("NCDEX Commodity Margin Calc")> MarginActualCalcNewNCDEXComm = 18020
        <Description("Margin New NCDEX Commodity Calc Client")> MarginCalcNCDEXCommNew = 18021
        <Description("RM DashBoard")> RMDashBoard = 18022
        <Description("")> RMHoldingPosn = 18023
        <Description("")> TopScripRMDBRespNew = 18024
        <Description("")> RMDashBoardLoadReqNew = 18027
        <Description("")> RMTopMgnCUNew = 18028
        <Description("")> RMTopMgnNFNew = 18029
        <Description("Client BOD MCX-SX FNO Position")> ClientPositionMCXSXFNO = 18030
        <Description("Client Position MCX-SX FNO")> ClientPositionIntraMCXSXFNO = 18031
        <Description("All Position MCX-SX FNO")> AllMCXSXFno = 18032
        <Description("All Position MCX-SX FNO Qty")> ClientwiseMCXSXFNOQtyUni = 18033
        <Description("All Position MCX-SX FNO Qty")> ClientwiseMCXSXFNOQty = 18034
        <Description("All Position Intra FNO")> AllIntraMCXSXFnoUni = 18035
        <Description("All Position Intra MCX-SX FNO")> AllIntraMCXSXFno = 18036
        <Description("Naked Short MCX-SX FNO")> NakedShortMCXSXFNO = 18037
        <Description("MCX-SX M2M FNO Summary III")> MCXSXFNOM2MSummaryIII = 18038
        <Description("Client Details")> MCXSXFNOM2MSummaryVDetail = 18039
        <Description("MCX-SX M2M FNO Summary V")> MCXSXFNOM2MSummaryV = 18040
        <Description("MCX-SX FNO Scrip Wise Margin")> MCXSXFNOScripWiseMargin = 18041
        <Description("MCX-SX FNO Scrip Wise Client Margin")> MCXSXFNOScripWiseClientMargin = 18042
        <Description("MCX-SX FNO Latest SPAN")> MCXSXFNOLatestSPAN = 18043
        <Description("Trades BSE FNO")> TradesMCXSXFno = 18044
        <Description("Trades MCX-SX")> TradesMCXSXCash = 18045
        <Description("MCX-SX FNO TurnOver")> TotalMCXSXFNOTO = 18046
        <Description("MCX-SX Cash TurnOver")> TotalMCXSXCashTO = 18047
        <Description("")> CombinedMCXSXFNOQtyDetails = 18048
        ''' <summary>
        ''' This run jumps from 18048 to 19049, so 18049 to 19048 are not used by it.
        ''' </summary>
        <Description("")> CombinedMCXSXFNOQty = 19049
        <Description("Combined Scrip Wise MCX-SX Cash Qty")> CombinedMCXSXCashQtyDetails = 19050
        <Description("")> CombinedMCXSXCashQty = 19051
        <Description("All Posn Intra MCX-SX FNO")> AllCLIntraQtyMCXSXFNOUni = 19052
        <Description("All Position Intra FNO")> AllCLIntraQtyMCXSXFNO = 19053
        <Description("")> MCXSXFNOExpiryDate = 19054
        <Description("All Position Intra MCX-SX Cash")> AllCLIntraQtyMCXSXCashUni = 19055
        <Description("All Position Intra MCX-SX Cash")> AllCLIntraQtyMCXSXCash = 19056
        <Description("MCX-SX FNO Trades")> MCXSXFNOTrades = 19057
        <Description("MCX-SX Cash Trades")> MCXSXCashTrades = 19058
        <Description("MCX-SX FNO TurnOver")> CLwiseTOverMCXSXFNO = 19059
        <Description("MCX-SX Cash TurnOver")> CLwiseTOverMCXSXCash = 19060
        <Description("MCX-SX FNO Terminal")> MCXSXFNOTerminal = 19061
        <Description("MCX-SX Cash Terminal")> MCXSXCashTerminal = 19062
        <Description("Client Wise NSE FNO Terminal")> ClWiseMCXSXFNOTerminal = 19063
        <Description("Client Wise NSE Cash Terminal")> ClWiseMCXSXCashTerminal = 19064
        <Description("Group Wise NSE FNO TurnOver")> GrpwiseTOverMCXSXFNO = 19065
        <Description("Group Wise NSE Cash TurnOver")> GrpwiseTOverMCXSXCash = 19066
        <Description("Branch Wise MCX-SX FNO Details")> BranchWiseMCXSXFNOSummaryDetails = 19067
        <Description("Branch Wise MCX-SX FNO Summary")> BranchWiseMCXSXFNOSummary = 19068
        <Description("")> MCXSXLongShortReport = 19069
        <Description("MCX-SX Long Short Scrip")> MCXSXLongShortScrip = 19070
        <Description("Margin New MCX Currency Calc Client")> MarginCalcMCXCurrNew = 19071
        <Description("MCX Currency Margin Calc")> MarginActualCalcNewMCXCurr = 19072
        <Description("")> OurMktPositionMCXSXCash = 19073
        <Description("")> OurMktPositionMCXSXFNO = 19074
        <Description("")> TradedMCXSXIlliquidScrips = 19075
        <Description("")> ALLMCXSXIlliquidScrips = 19076
        <Description("")> TradedBanScripsMCXSX = 19077
        <Description("")> BanScripsMCXSX = 19078
        <Description("")> MCXSXBanScripsTrades = 19079
        <Description("")> MCXSXBanScripsummary = 19080
        <Description("")> AllCommoditySummaryDetails = 19081
        <Description("")> AllCommoditySummary = 19082
        <Description("All Commodity Risk Report")> AllCommodityRiskReport = 19083
        <Description("BSE FNO Latest SPAN")> BSEFNOLatestSPAN = 19084
        <Description("TM BSE Cash TurnOver")> TMBSECashTO = 19085
        <Description("TM NSE Cash TurnOver")> TMNSECashTO = 19086
        <Description("TM NSE FNO TurnOver")> TMNSEFNOTO = 19087
        <Description("TM MCX-SX Cash TurnOver")> TMMCXSXCashTO = 19088
        <Description("TM MCX-SX FNO TurnOver")> TMMCXSXFNOTO = 19089
        <Description("TM Overall Cash TurnOver")> TMOverallCashTO = 19090
        <Description("Combined (Cash+FNO) TurnOver")> TMCombinedTO = 19091
        <Description("TM NSE-SX  TurnOver")> TMNSECurrTO = 19092
        <Description("TM MCX-SX TurnOver")> TMMCXCurrTO = 19093
        <Description("TM MCX TurnOver")> TMMCXCommTO = 19094
        <Description("TM NCDEX TurnOver")> TMNCDEXCommTO = 19095
        <Description("")> EntityBranchSummary = 19096
        <Description("")> EntityTopDrClients = 19097
        <Description("Stress Report")> StressPoint = 19098
        <Description("Commodity RMS Snap Shot")> CommRMSSnapShot = 19099
        <Description("")> EntityBanScrip = 19100
        <Description("Surveillance Data")> SurveillanceData = 19101
        <Description("")> MCXClPosnWithBODNew = 19102
        <Description("")> NCDEXClPosnWithBODNew = 19103
        <Description("NSE-SX Client Position Report")> NSESXClPosnWithBODNew = 19104
        <Description("")> MCXSXClPosnWithBODNew = 19105
        <Description("Financial Obligation")> FinancialObligation = 19106
        <Description("Security Obligation")> SecurityObligation = 19107
        <Description("NBFC Risk Report")> NBFCRiskReport = 19108
        <Description("")> RMDB_RTCurr = 19109
        <Description("")> RMDB_RTComm = 19110
        <Description("")> TradesReq = 19111
        <Description("")> CommTradesReq = 19112
        <Description("Bill Details")> BillDetails = 19113
        <Description("Dealer Trade Details")> DealerTradeDetails = 19114
        <Description("Dealer Trade Details Update")> DealerTradeDetailsUpdate = 19115
        <Description("Commodity RMS Report")> CommRMSReport = 19116
        <Description("")> DGCXClPosnWithBODNew = 19117
        <Description("ALL DGCX Position New")> DGCXAllPosnNew = 19118
        <Description("")> CRMSNew = 19119
        <Description("")> ScripMovementReq = 19120
        <Description("")> MISREQ = 19121
        <Description("")> MISDATA = 19122
        <Description("")> GetSalesMisSeg = 19123
        <Description("")> GetExchange = 19124
        <Description("")> GetSalesMisExchange = 19125
        <Description("")> ScripMovementRes = 19126
        <Description("")> MisRes = 19127
        <Description("")> TurnoverRes = 19128
        <Description("")> MISDataRes = 19129
        <Description("")> ScripMovement = 19130
        <Description("")> ClientPart = 19131
        <Description("")> RMBMPerformance = 19132
        <Description("")> DEALERPerformance = 19133
        <Description("")> SalesPersonPerformance = 19134
        <Description("")> MISEvnobex = 19135
        <Description("")> TurnOverEvnobex = 19136
        <Description("")> SegWisePerformance = 19137
        <Description("")> ChatMsg = 19138
        ''' <summary>
        ''' ChatMsgToALL and AttachFile are both 19139.
        ''' </summary>
        <Description("")> ChatMsgToALL = 19139
        <Description("")> AttachFile = 19139
        <Description("")> ChatMsgToBranch = 19140
        <Description("")> ChatMsgToHO = 19141
        <Description("")> ChatMsgToFranch = 19142
        <Description("Client Position Data")> EVNOBEXPosnDetails = 19143
        <Description("Agri Non-Agri Risk Report Data")> AgriNonAgriRiskReport = 19144
        <Description("Bill Details")> MgnMonitorClient = 19145
        <Description("")> ScripMovementSeg = 19146
        <Description("")> RMPerformance = 19147
        <Description("")> DealerwiseClCombined = 19148
        <Description("")> BMPerformance = 19149
        <Description("")> DTFileGen = 19150
        <Description("Report")> DTReport2 = 19151
        <Description("Galvetro Report")> GalvetroReport = 19152
        <Description("Traded Ban Commodities Report")> TradedBanComm = 19153
        <Description("")> BanCommTrades = 19154
        <Description("")> BanCommSummary = 19155
        <Description("")> DealerData = 19156
        <Description("Currency Branch Wise  Details")> CurrBrWiseSummaryDetails = 19157
        <Description("Currency Branch Wise  Summary")> CurrBrWiseSummary = 19158
        <Description("")> UCXClPosnWithBOD = 19159
        <Description("ALL UCX Position New")> UCXAllPosn = 19160
        <Description("")> UCXClwiseTrades = 19161
        <Description("")> UCXAllTrades = 19162
        <Description("")> UCXClwiseTerminalSummary = 19163
        <Description("")> UCXTerminalSummary = 19164
        <Description("")> UCXSummary = 19165
        <Description("UCX LATEST SPAN")> UCXLatestSPAN = 19166
        <Description("ArbitrageReportVI")> ArbitrageReportIX = 19167
        <Description("")> UCXFileDetails = 19168
        <Description("UCX TurnOver")> UCXClwiseTO = 19169
        <Description("")> MrktPosnUCX = 19170
        <Description("Galvetro Dealer wise Report")> GalvetroDealerwiseReport = 19171
        <Description("")> commentary = 19172
        <Description("")> WebLink = 19173
        <Description("")> JobberDetails = 19174
        <Description("")> ScripWiseMarginjob = 19175
        <Description("Option MTM Report")> OptionMTMReport = 19176
        <Description("")> GetClientsTO = 19177
        <Description("")> QueryExecute = 19178
        <Description("")> FundUtilization = 19179
        <Description("Traded Clients Details Data")> EVNOBEXTradedClientDetails = 19180
        <Description("Dealer Trade Details Update")> DealerTradeDetailsUpdateNew = 19181
        <Description("Dealer Master")> EVNOBEXDealerMaster = 19182
        <Description("SalesPerson Master")> EVNOBEXSalesPersonMaster = 19183
        <Description("NBFC Risk Report")> AllSegBranchWiseTO = 19184
        <Description("")> clientRemarkDetails = 19185
        <Description("EVNOBEX RMS Report")> BPTRMSReport = 19186
        <Description("Option Greeks Data")> OptionGreeks = 19187
        <Description("")> CurrCrossTradesDetails = 19188
        <Description("")> CurrCrossTrades = 19189
        <Description("UserUD wise TurnOver Report")> GlobeUserIdwiseTO = 19190
        <Description("Maximum Margin Utilization Report")> GlobeMaxMgnUtilization = 19191
        <Description("")> CurrSelfTradesDetails = 19192
        <Description("")> CurrSelfTrades = 19193
        <Description("")> ArbitrageCurr3Details = 19194
        <Description("")> ArbitrageCurr3 = 19195
        <Description("Commodity Position Details")> CommPosnDetails = 19196
        <Description("")> clientAmountDetails = 19197
        <Description("")> clientAmountDetailsNO = 19198
        <Description("")> GetScripNames = 19199
        <Description("")> StockUpdate = 19200
        <Description("Total Currency TurnOver")> CurrTurnOver = 19201
        <Description("Total Commodity TurnOver")> CommTurnOver = 19202
        <Description("")> MCXBRClPosnWithBODNew = 19203
        <Description("")> TEST = 19204
        <Description("")> AutoSaveTime = 19205
        <Description("BSE-SX Client Position Report")> BSESXClPosnWithBODNew = 19206
        <Description("BSE-SX All Client Position Report")> BSESXAllBSESXClPosnBOD = 19207
        <Description("")> BSESXClwiseTrades = 19208
        <Description("")> BSESXAllTrades = 19209
        <Description("BSE-SX LATEST SPAN")> BSECurrencyLatestSpan = 19210
        <Description("")> BSECurrFileDetails = 19211
        <Description("Trades")> BSECurrTradeRequest = 19212
        <Description("")> BSESXTerminalWiseSummary = 19213
        <Description("Combined Commodity Margin Shortfall")> CommMgnShortFall = 19214
        <Description("")> BSESXClWiseTerminalSummary = 19215
        <Description("Option Greeks Data")> GreekCalculator = 19216
        <Description("")> StockFuturesData = 19217
        <Description("Request Var Margin")> VarMargin = 19218
        <Description("Request Live Margin")> LiveMargin = 19219
        <Description("Offline Orders")> OfflineOrders = 19220
        <Description("Offline Orders HO")> OfflineOrdersHO = 19221
        <Description("Ban Scrip Pro Summary")> BanscripProSummary = 19222
        <Description("Client Position Cash Segment Wise for ho")> ClPositionIntraCashSegWiseNewforho = 19223
        <Description("Generate File")> GenerateFile = 19224
        <Description("ScripProDatails")> ScripProDatails = 19225
        <Description("ALL MCX Position New offline orders")> MCXAllPosnNewoffline = 19226
        <Description("Offline Orders")> OfflineOrdersmcx = 19227
        <Description("Offline Orders update")> OfflineOrdersupdate = 19228
        <Description("ALL Position New")> AllPosnNew1 = 19229
        <Description("Comm DGCX M2M Summary")> CommDGCXM2MSummary = 19230
        <Description("")> DGCXSummary = 19231
        <Description("Request Margin Difference Report")> margindifferencereport = 19232
        <Description("DGCX Summary Report")> DGCXSummarydetails = 19233
        <Description("????? Difference Report")> dwscripbin = 19234
        <Description("Pledge Analysis Report I")> PledgeReportI = 19235
        <Description("Pledge Details")> PledgeReportIDetails = 19236
        <Description("Pledge Analysis Report II")> PledgeReportII = 19237
        <Description("Pledge Details")> PledgeReportIIDetails = 19238
        <Description("Option FNO M2M Report New1")> RaldavelOptionFNOM2MNew1 = 19239
        <Description("Scrip Analysis")> ScripAnalysis = 19240
        <Description("Scrip Analysis Details")> ScripAnalysisDetails = 19241
        <Description("NakedSell")> NakedSell = 19242
        <Description("Scrip Dashboard")> ScripDashboard = 19243
        <Description("Scrip Dashboard Details")> ScripDashboardDetails = 19244
        <Description("GreekCalculatorCombo")> GreekCalculatorDetails = 19245
        <Description("GreekCalculatorStockFuture")> GreekCalculatorStockFuture = 19246
        <Description("GreekCalculatorUser")> GreekCalculatorUser = 19247
        <Description("DorlalixDualReq")> DorlalixDualReq = 19248
        <Description("DorlalixDualReq")> DorlalixDualRequpper = 19249
        <Description("MarginShortfallReply")> MarginShortfallReply = 19250
        <Description("ChequeDetails")> ChequeDetails = 19251
        <Description("SaveChequeDetails")> SaveChequeDetails = 19252
        <Description("VenDueReportClientCount")> VenDueReportClientCount = 19253
        <Description("BNPelnenorFNOM2MSummaryV")> BNPelnenorFNOM2MSummaryV = 19254
        <Description("JalbevikClPosnWithBOD")> JalbevikClPosnWithBOD = 19255
        <Description("JalbevikAllClPosnWithBOD")> JalbevikAllClPosnWithBOD = 19256
        <Description("JalbevikSummary")> JalbevikSummary = 19257
        <Description("JalbevikSummary")> JalbevikAllTrades = 19258
        <Description("Overall Scripwise Cash Summary")> ScripwiseCashSummary = 19259
        <Description("DailyAlerts")> DailyAlerts = 19260
        <Description("DailyAlerts")> DailyAlertsresp = 19261
        <Description("VenDueReportSMSreq")> VenDueReportSMSreq = 19262
        <Description("DisplayDataSms")> DisplayDataSms = 19263
        <Description("SmsEmailData")> SmsEmailData = 19264
        <Description("SendSMS")> SendSMS = 19265
        <Description("ApprovedUnapproved")> ApprovedUnapproved = 19266
        <Description("StartStopSMS")> StartStopSMS = 19267
        <Description("ChkJobStatus")> ChkJobStatus = 19268
        <Description("ApprovedUnapprovedPosn")> ApprovedUnapprovedPosn = 19269
        <Description("AddGreekPosn")> AddGreekPosn = 19270
        <Description("SLBM")> ClientPositionSLBM = 19271
        <Description("Trades SLBM")> TradesSLBM = 19272
        <Description("TradesDataNew")> TradesDataNew = 19273
        <Description("Pledge Report III")> PledgeReportIII = 19274
        <Description("Pledge Report III details")> PledgeReportIIIDetails = 19275
        <Description("PledgeReportIV")> PledgeReportIV = 19276
        <Description("RelianceHoldingReport")> RelianceHoldingReport = 19277
        <Description("RelianceCOReport")> RelianceCOReport = 19278
        <Description("RelianceBOReport")> RelianceBOReport = 19279
        <Description("ReliancePositionConversionReport")> ReliancePositionConversionReport = 19280
        <Description("TickerSound")> TickerSound = 19281
        <Description("CustomerLastTrade")> CustomerLastTrade = 19282
        <Description("MTMReportSummary")> MTMReportSummary = 19283
        <Description("NseFnoSummaryNew")> NseFnoSummaryNew = 19284
        <Description("OverallCashsummaryNew")> OverallCashsummaryNew = 19285
        <Description("LoginToPinter")> LoginToPointer = 19286
        <Description("ChgPointerPwd")> ChgPointerPwd = 19287
        <Description("VerifyOrder_Pointer")> VerifyOrder_Pointer = 19288
        <Description("PointerMSG")> PointerMSG = 19289
        <Description("ScripConcentration")> ScripConcentration = 19290
        <Description("NewPriviNex")> NewPriviNex = 19291
        <Description("NewPriviNex")> NewPriviNex1 = 19292
        <Description("NewPriviNex")> NewPriviNex2 = 19293
        <Description("NewPriviNex")> NewPriviNexFile = 19294
        <Description("NewPriviNex")> NewPriviNexFile1 = 19295
        <Description("NewPriviNex")> NewPriviNexFile2 = 19296
        <Description("NewPriviNex")> NewPriviNexProc1 = 19297
        <Description("NewPriviNex")> NewPriviNexProc2 = 19298
        <Description("NewPriviNex")> NewPriviNexReverse = 19299
        <Description("MTFLiveReport")> MTFLiveReport = 19300
        <Description("TradingWithoutMoney")> TradingWithoutMoney = 19301
        <Description("TwoThreeLegReport")> TwoThreeLeg = 19302
        <Description("CombineMarginReport")> CombineMarginReport = 19303
        <Description("AGEINGReport")> AgeingNewReport = 19304
        <Description("AntimoneyLaundering")> AntimoneyLaundering = 19305
        <Description("AGEINGReport")> AgeingNewReport1 = 19306
        <Description("CustomerLastTrade")> CustomerLastTrade1 = 19307
        <Description("UnPledgeReportI")> UnPledgeReportI = 19308
        <Description("UnPledgeReportI")> UnPledgeReportDetails = 19309
        <Description("OptionGreek")> OptionGreek = 19310
        <Description("OptionGreek")> OptionGreekPortFolio = 19311
        <Description("CombineMarginReport")> UserDefComMargin = 19312
        <Description("PledgeReportV")> PledgeReportV = 19313
        <Description("RiskManager")> RiskManager = 19314
        <Description("RiskViewer")> RiskViewer = 19315
        <Description("NewPriviNex")> NewPriviNexProc3 = 19316
        <Description("NewPriviNex")> NewPriviNexReverse1 = 19317
        <Description("NewPriviNex")> NewPriviNexReverse2 = 19318
        <Description("PledgeReportV")> PledgeReportStatus = 19319
        <Description("NewPriviNex")> PriviNexStatus = 19320
        <Description("BSESXM2MSummary")> BSESXM2MSummary = 19321
        <Description("BSESXM2MSummary")> BSESXM2MSummaryDetails = 19322
        <Description("NSEBSESummary")> NSEBSESummary = 19323
        <Description("NSEBSESummary")> NSEBSESummaryDetails = 19324
        <Description("NewPriviNex")> NewPriviNexM2M = 19325
        <Description("RelianceAnalysis")> RelianceAnalysis = 19326
        <Description("RelianceAnalysisDetails")> RelianceAnalysisDetails = 19327
        <Description("CommOpenInterest")> CommOpenInterest = 19328
        <Description("PriviNexFile")> PriviNexFile = 19329
        <Description("JMRiskReport")> JMRiskReport = 19330
        <Description("JMClientRemark")> JMClientRemark = 19331
        <Description("CommScrips")> CommScrips = 19332
        <Description("CommodityTurnOver")> CommodityTurnOver = 19333
        <Description("TradeBook")> TradeBook = 19334
        <Description("RiskHeaders")> RiskHeaders = 19335
        ''' <summary>
        ''' RiskObserv1 through RiskObserv4 all carry 19336, so on receipt they are one code.
        ''' </summary>
        <Description("RiskObserv1")> RiskObserv1 = 19336
        <Description("RiskObserv2")> RiskObserv2 = 19336
        <Description("RiskObserv3")> RiskObserv3 = 19336
        <Description("RiskObserv4")> RiskObserv4 = 19336
        <Description("CommExpiry")> CommExpiry = 19337
        <Description("CustomerTrade")> CustomerTrade = 19338
        <Description("LedgerBalDate")> LedgerBalDate = 19339
        <Description("OpenInterestAnalysis")> OpenInterestAnalysis = 19340
        <Description("ParamRequest")> ParamRequest = 19341
        <Description("GlobalServ")> GlobalServ = 19342
        <Description("GlobalServDetails")> GlobalServDetails = 19343
        <Description("CommodityMTF")> CommodityMTF = 19344
        <Description("CombineMargin2")> CombineMargin2 = 19345
        <Description("RiskManagement")> RiskManagement = 19346
        <Description("MeltelorRMSReport")> MeltelorRMSReport = 19347
        <Description("MeltelorRMSDetails")> MeltelorRMSDetails = 19348
        <Description("DebitClientTrading ")> DebitClientTrading = 19349
        <Description("DebitClientTradingDetails")> DebitClientTradingDetails = 19350
        <Description("CLPosnBODTMNew")> CLPosnBODTMNew = 19351
        <Description("NewPriviNex1")> NewPriviNexM2M1 = 19352
        <Description("MCX Live Margin")> MCXLiveMargin = 19353
        <Description("NCDEX Live Margin")> NCDEXLiveMargin = 19354
        <Description("OnlineMarginMonitor")> OnlineMarginMonitor = 19355
        <Description("ScripMarginClient")> ScripMarginClient = 19356
        <Description("ClientPosition")> ClientPosition = 19357
        <Description("TradeReconcile")> TradeReconcile = 19358
        <Description("ApproveTrades")> ApproveTrades = 19359
        <Description("RejectTrades")> RejectTrades = 19360
        <Description("NBFCReport")> NBFCReport = 19361
        <Description("SecurityMargin")> SecurityMargin = 19362
        <Description("CircuitObservation2Det")> CircuitObservation2Det = 19363
        <Description("DownloadMTMFiles")> DownloadMTMFiles = 19364
        <Description("DownloadReverseFiles")> DownloadReverseFiles = 19365
        <Description("VenClientPosn")> VenClientPosn = 19366
        <Description("AlertClientsFOTrade")> AlertClientsFOTrade = 19367
        <Description("NewMTMReport")> NewMTMReport = 19368
        <Description("VenScripConc")> VenScripConc = 19369
        <Description("ProcessScripConcentration")> ProcessScripConcentration = 19370
        <Description("Commodity TM Report New")> CommodityTMReportNew = 19371
        <Description("Combined TM OIV Report")> CombinedTMOIV = 19372
        <Description("Combined Client OIV Report")> CombinedClientOIV = 19373
        <Description("Commodity TM Limit Report")> CombinedTMLimit = 19374
        <Description("Commodity Client Limit Report")> CombinedClientLimit = 19375
        <Description("amdAlerts")> amdAlerts = 19376
        <Description("Pledge1")> Pledge1 = 19377
        <Description("Pledge1Details")> Pledge1Details = 19378
        <Description("Pledge2")> Pledge2 = 19379
        <Description("Pledge2Details")> Pledge2Details = 19380
        <Description("BranchwiseTurnover")> BranchwiseTurnover = 19381
        <Description("Branchwiseclient")> BranchwiseClient = 19382
        <Description("PledgeNew")> PledgeNew = 19383
        <Description("PledgeNewDetails")> PledgeNewDetails = 19384
        <Description("SavePledgeQty")> SavePledgeQty = 19385
        <Description("PledgeAllocProcess")> PledgeAllocProcess = 19386
        <Description("Client Position Report")> ClientPositionAstha = 19387
        <Description("DGCXAllEXCHSummary")> DGCXAllEXCHSummary = 19388
        <Description("PriviNexCashMTM1")> PriviNexCashMTM1 = 20001
        <Description("PriviNexCashMTM2")> PriviNexCashMTM2 = 20002
        <Description("OnlineRiskMonitor")> OnlineRiskMonitor = 20003
        <Description("PledgeHistory")> PledgeHistory = 20004
        <Description("PledgeHistDates")> PledgeHistDates = 20005
        <Description("OnlineRiskMonitorFamily")> OnlineRiskMonitorFamily = 20006
        <Description("CommITMOTM")> CommITMOTM = 20007
        <Description("PhysicalDelivery")> PhysicalDelivery = 20008
        <Description("PhysicalDeliveryDetails")> PhysicalDeliveryDetails = 20009
        <Description("OnlineRiskMonitorDetails")> OnlineRiskMonitorDetails = 20010
        ''' <summary>
        ''' No member in this 50001 to 50035 run has 50033.
        ''' </summary>
        <Description("OnlineMonitor_MCX")> OnlineMonitor_MCX = 50001
        <Description("OmmOITMOIV_MCX")> OmmOITMOIV_MCX = 50002
        <Description("OmmOIClientWise_MCX")> OmmOIClientWise_MCX = 50003
        <Description("ClientMaster")> ClientMaster = 50004
        <Description("HolidayMaster")> HolidayMaster = 50005
        <Description("TenderMaster")> TenderMaster = 50006
        <Description("ClientMasterSPAN")> ClientMasterSPAN = 50007
        <Description("ClientMasterExposure")> ClientMasterExposure = 50008
        <Description("ClientMasterMTM")> ClientMasterMTM = 50009
        <Description("ClientMasterPositionLimit")> ClientMasterPositionLimit = 50010
        <Description("ClientMasterAdv")> ClientMasterAdv = 50011
        <Description("CMTMLink")> CMTMLink = 50012
        <Description("NonStockDataReq")> NonStockDataReq = 50013
        <Description("NonStockDataUpdation")> NonStockDataUpdation = 50014
        <Description("CommodityPosnReq")> CommodityPosnReq = 50015
        <Description("CommodityMarginReq")> CommodityMarginReq = 50016
        <Description("TradeReconcileGU")> TradeReconcileGU = 50017
        <Description("TradeReconcileAllGU")> TradeReconcileAllGU = 50018
        <Description("TradeRejectGU")> TradeRejectGU = 50019
        <Description("TradeRejectAllGU")> TradeRejectAllGU = 50020
        <Description("TradeUnconcileGU")> TradeUnconcileGU = 50021
        <Description("TradeUnconcileAllGU")> TradeUnconcileAllGU = 50022
        <Description("RMSApproveGU")> RMSApproveGU = 50023
        <Description("RMSApproveAllGU")> RMSApproveAllGU = 50024
        <Description("RMSRejectGU")> RMSRejectGU = 50025
        <Description("RMSRejectALLGU")> RMSRejectALLGU = 50026
        <Description("RMSUnApproveGU")> RMSUnApproveGU = 50027
        <Description("RMSUNAPPROVEAllGU")> RMSUNAPPROVEAllGU = 50028
        <Description("RMSExportGU")> RMSExportGU = 50029
        <Description("CommodityPosnApprovalReq")> CommodityPosnApprovalReq = 50030
        <Description("CommodityMarginApprovalReq")> CommodityMarginApprovalReq = 50031
        <Description("TradeReconcileStatus")> TradeReconcileStatus = 50032
        <Description("Alerts")> Alerts = 50034
        <Description("AlertSettings")> AlertSettings = 50035
        ''' <summary>
        ''' SaveReconcileQty = 20005 shares its value with PledgeHistDates.
        ''' </summary>
        <Description("SaveReconcileQty")> SaveReconcileQty = 20005
        ''' <summary>
        ''' Listed after the 50000 codes, but 19420 to 19424 sit in the 19xxx run, and no member has
        ''' 19422.
        ''' </summary>
        <Description("OnlineMonitor_NCDEX")> OnlineMonitor_NCDEX = 19420
        <Description("OmmOITMOIV_NCDEX")> OmmOITMOIV_NCDEX = 19421
        <Description("OmmOIClientWise_NCDEX")> OmmOIClientWise_NCDEX = 19423
        <Description("NCDEX LATEST SPAN NEW")> NCDEXLatestSPANNEW = 19424
        <Description("RaldavelNBFCReport")> RaldavelNBFCReport = 19425
        <Description("RaldavelNBFCReport")> RaldavelNBFCReport1 = 19426
        <Description("DealMoneyReport")> DealMoneyReport = 19427
        <Description("ScripwiseClientPosition")> ScripwiseClientPosition = 19428
        <Description("NseCommClientPosition")> NseCommClientPosition = 19429
        <Description("NseCommAllClientPosnWithBodNew")> NseCommAllClientPosnWithBodNew = 19430
        <Description("NseBseCommSummary")> NseBseCommSummary = 19431
        <Description("NseBseCommSummaryDetails")> NseBseCommSummaryDetails = 19432
        <Description("OmmOITMOIV_NSEComm")> OmmOITMOIV_NSEComm = 19433
        <Description("OmmOIClientWise_NSEComm")> OmmOIClientWise_NSEComm = 19434
        <Description("OnlineMonitor_NSEComm")> OnlineMonitor_NSEComm = 19435
        <Description("BseCommClientPosition")> BseCommClientPosition = 19436
        <Description("BseCommAllClientPosnWithBodNew")> BseCommAllClientPosnWithBodNew = 19437
        <Description("OmmOITMOIV_BSEComm")> OmmOITMOIV_BSEComm = 19438
        <Description("OmmOIClientWise_BSEComm")> OmmOIClientWise_BSEComm = 19439
        <Description("OnlineMonitor_NSEComm")> OnlineMonitor_BSEComm = 19440
        <Description("SquareOfReport")> SquareOfReport = 19441
        <Description("SquareOfReportDetails")> SquareOfReportDetails = 19442
        <Description("PMLAReport")> PMLATextBox = 19443
        <Description("DealMoneyReport")> Quavetixreport = 19444
        <Description("PMLA")> PMLA = 19445
        <Description("PMLA1")> PMLA1 = 19446
        <Description("PMLAData")> PMLAData = 19447
        <Description("CommClientPosition")> CommClientPosition = 19448
        <Description("NSECOMMLatestSPANNEW")> NSECOMMLatestSPANNEW = 19449
        <Description("BSECOMMLatestSPANNEW")> BSECOMMLatestSPANNEW = 19450
        <Description("LASReport")> LASReport = 19451
        <Description("PMLAUpper")> PMLAUPPER = 19452
        <Description("PMLALower")> PMLALOWER = 19453
        <Description("MenuNames")> MenuNames = 19454
        <Description("Report1")> Report1 = 19455
        <Description("Report2")> Report2 = 19456
        <Description("Report3")> Report3 = 19457
        <Description("Report3")> Report3Details = 19458
        <Description("ExchangeMaster")> ExchangeMaster = 19460
        <Description("CommMasterDwnldResp")> CommMasterDwnldResp = 19461
        <Description("EmailSettings")> EmailSettings = 19462
        <Description("MarginAlerts")> MarginAlerts = 19463
        <Description("TMOIAlerts")> TMOIAlerts = 19464
        <Description("ClientOIAlerts")> ClientOIAlerts = 19465
        <Description("PMLAUPPERSAVE")> PMLAUPPERSAVE = 19466
        <Description("Report4")> Report4 = 19467
        <Description("Report5")> Report5 = 19468
        <Description("Report4Details")> Report4Details1 = 19469
        <Description("Report4Details1")> Report4Details2 = 19470
        <Description("Report6")> Report6 = 19471
        <Description("DynamicReport")> DynamicReport = 19472
        <Description("CombinedReport")> CombinedReport = 19473
        <Description("CombinedReportDetails1")> CombinedReportDetails1 = 19474
        <Description("CombinedReportDetails2")> CombinedReportDetails2 = 19475
        <Description("CombinedReportDetails4")> CombinedReportDetails4 = 19477
        <Description("BanScripsTradesdetails")> BanScripsTradesdetails = 19478
        <Description("FNOScripWiseData")> FNOScripWiseData = 19479
        <Description("FNOScripWiseData")> FNOScripWisePosnDetails = 19480
        ''' <summary>
        ''' 19476 fills the gap between CombinedReportDetails2 (19475) and CombinedReportDetails4
        ''' (19477).
        ''' </summary>
        <Description("MCX LATEST SPAN NEW")> MCXLatestSPANNEW = 19476
        <Description("HedgeReport")> HedgeReport = 19481
        <Description("ClientDetails")> ClientDetails = 19482
        <Description("CashMarginReport")> CashMarginReport = 19483
        <Description("TenderMarginMCX")> TenderMarginMCX = 19484
        <Description("CashMarginDualReport")> CashMarginDualReport = 19485
        <Description("CashMarginDualReportDetails")> CashMarginDualReportDetails = 19486
        <Description("IssuedCapitalDualReport")> IssuedCapitalDualReport = 19487
        <Description("IssuedCapitalDualReportDetails")> IssuedCapitalDualReportDetails = 19488
        <Description("Report7")> Report7 = 19489
        <Description("Report7Combo")> Report7Combo = 19490
        <Description("HedgeReportCur")> HedgeReportCur = 19491
        <Description("ViewNotification")> ViewNotification = 19492
        <Description("CombinedReport_Escorts")> CombinedReport_Escorts = 19493
        <Description("M2MNewT7Details")> M2MNewT7Details = 19494
        <Description("NSEASMGSMReportGroupName")> NSEASMGSMReportGroupName = 19495
        <Description("NSEASMGSMReport")> NSEASMGSMReport = 19496
        <Description("NSEASMGSMReportDetails")> NSEASMGSMReportDetails = 19497
        <Description("ClientWiseScripWiseLongShort")> ClientWiseScripWiseLongShort = 19498
        <Description("ClientWiseScripWiseLongShortDetails")> ClientWiseScripWiseLongShortDetails = 19499
        <Description("PeakMarginReportNew")> PeakMarginReportNew = 19500
        <Description("CombinedReportDetails3")> CombinedReportDetails3 = 19501
        <Description("CASHNONCASHREPORT")> CASHNONCASHREPORT = 19502
        <Description("CASHNONCASHREPORTDETAILS")> CASHNONCASHREPORTDETAILS = 19503
        <Description("SegmentASMGSMReport")> SegmentASMGSMReport = 19504
        <Description("VenMarginShortFallNew")> VenMarginShortFallNew = 19505
        <Description("TurnOverNewReport")> TurnOverNewReport = 19506
        <Description("PaytmOnlineRiskReport")> PaytmOnlineRiskReport = 19507
        <Description("PaytmOnlineRiskReportDetails")> PaytmOnlineRiskReportDetails = 19508
        <Description("MarginCollateralSummary")> MarginCollateralSummary = 19509
        <Description("MarginCollateralSummaryDetails")> MarginCollateralSummaryDetails = 19510
        <Description("MarginUtilizationReport")> MarginUtilizationReport = 19511
        <Description("RelianceClientRefNoReport")> RelianceClientRefNoReport = 19512
        <Description("ScripWisePhysicalDeliveryReport")> ScripWisePhysicalDeliveryReport = 19513
        <Description("ScripWisePhysicalDeliveryReportDetails")> ScripWisePhysicalDeliveryReportDetails = 19514
        <Description("CashPeakMarginReportNew")> CashPeakMarginReportNew = 19515
        <Description("CombinePeakMgnReport")> CombinePeakMgnReport = 19516
        <Description("CombinePeakMgnReportDetails")> CombinePeakMgnReportDetails = 19517
        <Description("PaytmOnlineRiskReportNew")> PaytmOnlineRiskReportNew = 19518
        <Description("ArbitrageReport1File")> ArbitrageReport1File = 19519
        <Description("FileUploadStatus")> FileUploadStatus = 19520
        <Description("ArbitrageDealerIDUpdateRequrest")> ArbitrageDealerIDUpdateRequrest = 19521
        <Description("LongShortRollOverReportRequrest")> LongShortRollOverReport = 19522
        <Description("LongShortRollOverReportDetailsRequrest")> LongShortRollOverReportDetails = 19523
        <Description("LongShortRollOverReportTagging")> LongShortRollOverReportTagging = 19524
        <Description("BlockingUnBlockingFileCreation")> BlockingUnBlockingFileCreation = 19525
        <Description("BlockingUnBlockingFileCreationOnServer")> BlockingUnBlockingFileCreationOnServer = 19526
        <Description("AllSegBODLiveMarginLimit")> AllSegBODLiveMarginLimit = 19527
        <Description("AllSegBODLiveMarginLimitUpdate")> AllSegBODLiveMarginLimitUpdate = 19528
        <Description("BCAST_MWFIXEDFull")> BCAST_MWFIXEDFull = 30001
        <Description("BCAST_MWDYNAMICFull")> BCAST_MWDYNAMICFull = 30002
        <Description("BCAST_MWDYNAMIC")> BCAST_MWDYNAMIC = 30003
        <Description("BCAST_MWLTP")> BCAST_MWLTP = 30004
        <Description("BCAST_MWFIXED")> BCAST_MWFIXED = 30005
        ''' <summary>
        ''' BCAST_INDICESDYNAMIC = 382 is &amp;H17E, shared with Indicesnew and IndicesRequest.
        ''' </summary>
        <Description("BCAST_INDICESDYNAMIC")> BCAST_INDICESDYNAMIC = 382
        ''' <summary>
        ''' BCAST_SCRIPREQ = 5001 shares its value with Util_LoginIDDetailsResp.
        ''' </summary>
        <Description("BCAST_SCRIPREQ")> BCAST_SCRIPREQ = 5001
        ''' <summary>
        ''' SBS = 19522 shares its value with LongShortRollOverReport.
        ''' </summary>
        <Description("FullMW")> SBS = 19522
        ''' <summary>
        ''' No member here has 5509, and 5506 is listed after 5507 and 5508.
        ''' </summary>
        <Description("LiteMktWatch")> LiteMktWatch = 5502
        <Description("GiveUpApprovalDataLoad")> GiveUpApprovalDataLoad = 5503
        <Description("GiveUpApprovalDataReq")> GiveUpApprovalFilterData = 5504
        <Description("GiveUpApprovalFile")> GiveUpApprovalFile = 5505
        <Description("LongShortReport_Util")> LongShortReport_Util = 5507
        <Description("LongShortReport_UtilUpdate")> LongShortReport_UtilUpdate = 5508
        <Description("LongShortRollOverFreeze")> LongShortRollOverFreeze = 5506
        <Description("ClientRemarkSegment")> ClientRemarkSegment = 5510
        <Description("DynamicReportDt")> DynamicReportDt = 19529
        <Description("DynamicReportAction")> DynamicReportAction = 19530
    End Enum

End Module
#Enable Warning SPELL ' Spell Check
