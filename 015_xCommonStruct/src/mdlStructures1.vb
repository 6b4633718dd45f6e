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
        ''' <summary>
        ''' TotalDtcount takes bytes 4 to 7, right after ReportCode at 0 to 3. As a 4-byte Integer
        ''' under Pack 2, it needs no padding before it.
        ''' </summary>
        Public TotalDtcount As Integer
        ''' <summary>
        ''' DtNO takes bytes 8 to 11. It ends exactly where _SessionID begins at byte 12, so the
        ''' three Integers form one 12-byte block with no gaps.
        ''' </summary>
        Public DtNO As Integer
        ''' <summary>
        ''' This array must hold exactly 50 bytes, since an embedded array whose length differs from
        ''' SizeConst makes marshaling of the record fail. The SessionID setter always produces 50.
        ''' In a structure left at its default value the field is Nothing until that setter runs.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _SessionID() As Byte         '50 
        ''' <summary>
        ''' Whatever ByteData marshals to starts at byte 62. The total size of this record therefore
        ''' depends on ByteData's own declaration as well as on the fields above, and a change to
        ''' ByteData's layout changes every ByteDatanew record too.
        ''' </summary>
        Public oByteData As ByteData

        ''' <summary>
        ''' SessionID is a property, not a field, so it takes no bytes in the record; only
        ''' _SessionID is marshaled. Reading it before any set passes the Nothing array to
        ''' Byte2String, and the result then depends on Byte2String alone.
        ''' </summary>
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
        ''' <summary>
        ''' _Host occupies bytes 0 to 254. The width of 255 is odd, but every field here is a Byte
        ''' array, whose alignment is 1, so Pack 2 adds no padding and _FromEmailAdd starts straight
        ''' at byte 255.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Private _Host() As Byte         '255
        ''' <summary>
        ''' _FromEmailAdd occupies bytes 255 to 354.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _FromEmailAdd() As Byte     '100
        ''' <summary>
        ''' _CCEmailAdd occupies bytes 355 to 454.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _CCEmailAdd() As Byte            '100
        ''' <summary>
        ''' _BCCEmailAdd occupies bytes 455 to 554.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _BCCEmailAdd() As Byte       '100
        ''' <summary>
        ''' _EmailPwd occupies bytes 555 to 654, laid out and converted exactly like the address
        ''' fields around it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _EmailPwd() As Byte     '100
        ''' <summary>
        ''' _DisplayName occupies bytes 655 to 754, which leaves byte 755 for _isLoaded as the last
        ''' byte of the 756.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _DisplayName() As Byte     '100
        ''' <summary>
        ''' Kept as a Byte, not a Boolean. A Boolean field in a marshaled structure defaults to a
        ''' 4-byte value, which would grow the record by 3 bytes and move nothing else but the total
        ''' size. The isLoaded property converts to and from Boolean.
        ''' </summary>
        Private _isLoaded As Byte

        ''' <summary>
        ''' Host, like every property in this structure, takes no bytes; only the private arrays are
        ''' marshaled. Round trip: setting "smtp.x" stores those 6 characters plus 249 spaces, and
        ''' the getter's Trim removes the 249 spaces again.
        ''' </summary>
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
        ''' <summary>
        ''' Setting "" stores 100 spaces, which read back as "" after the getter's Trim. Setting
        ''' Nothing throws at PadRight, as it does for SessionID.
        ''' </summary>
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
        ''' <summary>
        ''' One 100-character slot holds the whole CC value. Nothing here splits, joins or checks
        ''' several addresses, so a list of them is cut like any other long string once it passes
        ''' 100 characters.
        ''' </summary>
        Public Property CCEmailAdd() As String
            Get
                Return Trim(Byte2String(_CCEmailAdd).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                ' A 120-character CC list becomes its first 100 characters. The cut can fall in
                ' the middle of an address, and no error is raised.
                _CCEmailAdd = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        ''' <summary>
        ''' This uses the same 100-character fit and the same read-back clean-up as CCEmailAdd. An
        ''' empty BCC is stored as 100 spaces and reads back as "".
        ''' </summary>
        Public Property BCCEmailAdd() As String
            Get
                Return Trim(Byte2String(_BCCEmailAdd).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                ' Passing Nothing throws a NullReferenceException at PadRight, so "no BCC" has to
                ' be set as an empty string.
                _BCCEmailAdd = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        ''' <summary>
        ''' Because the getter trims both ends, a password stored as " pw " reads back as "pw".
        ''' Leading and trailing spaces of a password are not kept through a round trip.
        ''' </summary>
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
        ''' <summary>
        ''' DisplayName goes through the same ASCII fit, so a name such as "Café Desk" reads back
        ''' with "?" in place of "é".
        ''' </summary>
        Public Property DisplayName() As String
            Get
                ' As in the other getters, vbNullChar removal runs before Trim. After the nulls
                ' are gone, any mix of zero bytes and spaces after the text is left as trailing
                ' spaces that Trim then drops.
                Return Trim(Byte2String(_DisplayName).Replace(vbNullChar, String.Empty))
            End Get
            Set(ByVal Value As String)
                ' The 100-character limit applies here too. A 104-character display name keeps its
                ' first 100 characters.
                _DisplayName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        ''' <summary>
        ''' Round trip: setting True stores 1 and reads back True, and setting False stores 0. A
        ''' default EmailDetails has _isLoaded = 0, so isLoaded reads False until it is set.
        ''' </summary>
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
        ''' <summary>
        ''' 92 equals &amp;H5C. Together with ScripDetailRequest, it is listed ahead of LoginRequest
        ''' (&amp;H1), although both values are higher.
        ''' </summary>
        <Description("")> RemoveScripFromBcast = 92
        ''' <summary>
        ''' &amp;H1 = 1 is the lowest value in the enum, and no member has 0. A MessageCodes
        ''' variable left at its default of 0 therefore matches no named member.
        ''' </summary>
        <Description("")> LoginRequest = &H1
        ''' <summary>
        ''' &amp;H2 = 2. LoginRequestnew (16000) and Login (20981) carry other values, so each
        ''' login-related name is a distinct number on receipt.
        ''' </summary>
        <Description("")> LoginResponse = &H2
        ''' <summary>
        ''' LogOffRequest (&amp;H3) shares its value with ScripDetailRequest.
        ''' </summary>
        <Description("")> LogOffRequest = &H3
        ''' <summary>
        ''' &amp;H4 = 4. LogOff (3 and 4) and Logout (5 and 6) are separate pairs of codes, and
        ''' LogOff = 20984 further down is yet another value.
        ''' </summary>
        <Description("")> LogOffResponse = &H4
        <Description("")> LogoutRequest = &H5
        <Description("")> LogoutResponse = &H6
        ''' <summary>
        ''' &amp;H7 = 7. Its Description "Change Password" is the first non-empty one in the list.
        ''' PwdChangeResponse (8), ClientPwdChgRequest (20465) and REQCHGPWD (21305) are all
        ''' different values.
        ''' </summary>
        <Description("Change Password")> PwdChangeRequest = &H7
        <Description("")> PwdChangeResponse = &H8
        ''' <summary>
        ''' &amp;H9 = 9, and PLMResponse is &amp;HA = 10. PLM_REQUEST further down is 21287, not 9.
        ''' </summary>
        <Description("")> PLMRequest = &H9
        <Description("")> PLMResponse = &HA
        ''' <summary>
        ''' &amp;HB is 11. The next member, EmailDetails, is 11001 written in decimal; it is neither
        ''' &amp;H11001 nor a continuation of this hex run.
        ''' </summary>
        <Description("")> UsrRightsRes = &HB
        ''' <summary>
        ''' This member is always written MessageCodes.EmailDetails. Unqualified in this module, the
        ''' name EmailDetails refers to the structure above.
        ''' </summary>
        <Description("")> EmailDetails = 11001
        ''' <summary>
        ''' &amp;HC = 12, and PerformShutdown &amp;HD = 13 closes the run from &amp;H1 to &amp;HD.
        ''' MSGCODE_SRVR_PERFORMSHUTDOWN (21142) is a different code.
        ''' </summary>
        <Description("")> VerNo = &HC
        <Description("")> PerformShutdown = &HD
        ''' <summary>
        ''' &amp;H15 = 21. The run from &amp;H15 to &amp;H1B (21 to 27) holds the client position
        ''' codes, and &amp;H18 and &amp;H19 inside it are also MW_F and IndicesBCast.
        ''' ClientPositionWithBODTM (&amp;H3A4) reuses this Description.
        ''' </summary>
        <Description("Client BOD Position")> ClientPositionWithBOD = &H15
        <Description("Client BOD Cash Position")> ClientPositionCash = &H16
        <Description("Client BOD FNO Position")> ClientPositionFNO = &H17
        ''' <summary>
        ''' &amp;H18 = 24. Its Description "Client Position With BOD" differs from
        ''' ClientPositionWithBOD's own "Client BOD Position", so the text is no guide to which code
        ''' is meant.
        ''' </summary>
        <Description("Client Position With BOD")> ClientPositionIntraCombined = &H18
        <Description("Client Position Cash")> ClientPositionIntraCash = &H19
        <Description("Client Position FNO")> ClientPositionIntraFNO = &H1A
        ''' <summary>
        ''' &amp;H1B = 27. ClPositionIntraCashSegWiseNew (&amp;H2F3 = 755) carries the same
        ''' Description, "Client Position Cash Segment Wise".
        ''' </summary>
        <Description("Client Position Cash Segment Wise")> ClientPositionIntraCashSegWise = &H1B
        ''' <summary>
        ''' &amp;H1E = 30 is the same value as OptionPremium, which is written as decimal 30 near
        ''' the end of the enum. The two names differ by one letter, and a received 30 compares
        ''' equal to both.
        ''' </summary>
        <Description("Option Premium")> OptionPrmium = &H1E
        ''' <summary>
        ''' &amp;H1F = 31. After it the list jumps to ArbitrageReport11 (35000) and then returns to
        ''' &amp;H23.
        ''' </summary>
        <Description("Arbitrage Cash FNO Position")> ArbitrageCashFNOPosn = &H1F
        'Arbitrage Report I Start'
        <Description("Arbitrage Report I using dealer id")> ArbitrageReport11 = &H88B8
        ''' <summary>
        ''' ArbitrageReport1 is &amp;H23 = 35, the same value as ExchGenMsg below. A received 35
        ''' turned back into a name may come out as ExchGenMsg, which carries a different
        ''' Description.
        ''' </summary>
        <Description("Arbitrage Report I")> ArbitrageReport1 = &H23
        ''' <summary>
        ''' &amp;H31 = 49. It is listed before ArbitrageAllSegmentPosn (&amp;H24 = 36), although
        ''' that value is lower.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H25 = 37, and FNOCollateralReport is &amp;H26 = 38. CashCollateralReportNew
        ''' (&amp;H2F5) and FNOCollateralReportNew (&amp;H2F7) reuse the same Descriptions with
        ''' other values.
        ''' </summary>
        <Description("Cash Collateral Report")> CashCollateralReport = &H25
        <Description("FNO Collateral Report")> FNOCollateralReport = &H26
        <Description("ALL Position with BOD")> FamRepClPosnWithBOD = &H28
        ''' <summary>
        ''' &amp;H29 = 41. The Descriptions "All Position Cash" here and "All Position FNO" on
        ''' FamRepClPosnFNO are also carried by AllCash (&amp;H115) and AllFno (&amp;H117).
        ''' </summary>
        <Description("All Position Cash")> FamRepClPosnCash = &H29
        <Description("All Position FNO")> FamRepClPosnFNO = &H2A
        <Description("All Position Intraday Combined")> FamRepIntraClPosnCombined = &H2B
        <Description("All Position Intraday Cash")> FamRepIntraClPosnCash = &H2C
        <Description("All Position Intraday FNO")> FamRepIntraClPosnFNO = &H2D
        ''' <summary>
        ''' &amp;H2E = 46. TerminalWiseCombinedSummary (&amp;H30) carries the same text "Cash
        ''' Summary Terminal", so the Description cannot tell the cash code from the combined one.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H17F = 383, one above the 382 that Indicesnew, IndicesRequest and
        ''' BCAST_INDICESDYNAMIC share.
        ''' </summary>
        <Description("")> Index = &H17F
        <Description("")> ADS = &H62
        ''' <summary>
        ''' ExchGenMsg is &amp;H23 = 35, shared with ArbitrageReport1 "Arbitrage Report I".
        ''' </summary>
        <Description("")> ExchGenMsg = &H23
        ''' <summary>
        ''' &amp;H184 = 388, six above Indicesnew (&amp;H17E = 382). It is nowhere near ExchGenMsg
        ''' (35), which is listed just before it.
        ''' </summary>
        <Description("")> ExchMessage = &H184
        ''' <summary>
        ''' &amp;H6E and &amp;H6F are 110 and 111. The run then resumes at &amp;H78 = 120 and
        ''' continues to &amp;H88 = 136, with each value given to one name.
        ''' </summary>
        <Description("")> TradeFileBroadCastReq = &H6E
        <Description("")> TradeFileBroadCastResp = &H6F
        <Description("")> CurrentRateReq = &H78
        <Description("")> CurrentRateResp = &H79
        ''' <summary>
        ''' &amp;H7A = 122. "Trades" is also the Description of eight other codes nearby and of
        ''' BSECurrTradeRequest (19212), so that text maps to many numbers.
        ''' </summary>
        <Description("Trades")> TradeRequest = &H7A
        <Description("")> TradeResponse = &H7B
        <Description("")> SingleTradeResponse = &H7C
        <Description("")> AZCatRequest = &H7D
        <Description("")> AZCatResponse = &H7E
        <Description("Trades")> MCXTradeRequest = &H7F
        <Description("Trades")> NCDEXTradeRequest = &H80
        <Description("Trades")> NSECurrTradeRequest = &H81
        <Description("Trades")> MCXCurrTradeRequest = &H82
        ''' <summary>
        ''' &amp;H83 = 131, and MaalFodoRes is &amp;H84 = 132. The codes from &amp;H211 to &amp;H214
        ''' reuse the "Maal Phodo" text in their Descriptions.
        ''' </summary>
        <Description("Maal Phodo")> MaalFodoReq = &H83
        <Description("")> MaalFodoRes = &H84
        <Description("Trades")> ClientPosnHisdetails = &H85
        <Description("Trades")> EVNOBEXTradesData = &H86
        <Description("Trades")> MCXClientPosnHisdetails = &H87
        <Description("Trades")> NCDEXClientPosnHisdetails = &H88
        ''' <summary>
        ''' &amp;HAE = 174 begins the margin run, which goes one by one to LatestSPAN at &amp;HB6 =
        ''' 182.
        ''' </summary>
        <Description("Margin New Calc Client")> MarginCalcNew = &HAE
        ''' <summary>
        ''' &amp;HAF = 175. MarginActualCalc (&amp;HB1 = 177) has the same Description, "Actual
        ''' Margin Calc", so that text stands for two numbers.
        ''' </summary>
        <Description("Actual Margin Calc")> MarginActualCalcNew = &HAF
        ''' <summary>
        ''' &amp;HB0 = 176 is shared with ClientMargin, the member below, so the two names are one
        ''' code on receipt.
        ''' </summary>
        <Description("")> AllClientsMargin = &HB0
        ''' <summary>
        ''' This is the same 176 as AllClientsMargin. Of the pair, only this one has a non-empty
        ''' Description.
        ''' </summary>
        <Description("ClientMargin")> ClientMargin = &HB0
        <Description("Actual Margin Calc")> MarginActualCalc = &HB1
        <Description("Strike Price Data")> MarginCalcStPrice = &HB2
        <Description("")> MarginCalcExpiry = &HB3
        <Description("Margin Calc Scrip Data")> MarginCalcScripData = &HB4
        <Description("Margin Calc Client")> MarginCalc = &HB5
        <Description("Latest SPAN")> LatestSPAN = &HB6
        ''' <summary>
        ''' &amp;HB7 = 183, the same number as ScripClientWiseMgn, which is written in decimal as
        ''' the member below.
        ''' </summary>
        <Description("Scrip Wise Client Margin")> ScripWiseClientMargin = &HB7
        <Description("ScripClientWiseMgn")> ScripClientWiseMgn = 183
        ''' <summary>
        ''' &amp;HB8 = 184, paired in the same way with ScripWiseMgn, written as decimal 184 below.
        ''' </summary>
        <Description("Scrip Wise Margin")> ScripWiseMargin = &HB8
        <Description("ScripWiseMgn")> ScripWiseMgn = 184
        ''' <summary>
        ''' &amp;HB9 to &amp;HBE (185 to 190) hold the M2M FNO summary codes. The order of the names
        ''' (III, III Detail, II, II Detail, Detail, I) does not follow their roman numbering.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;HC3 = 195. Its Description "Client Details" is also used by FNOM2MBSESummaryVDetail
        ''' (18014) and MCXSXFNOM2MSummaryVDetail (18039).
        ''' </summary>
        <Description("Client Details")> FNOM2MSummaryVDetail = &HC3
        ''' <summary>
        ''' &amp;HC5 = 197. That value is also given in decimal to FNOM2MSumVsDetails and to
        ''' M2MFnoSummaryV near the end, so three names share it.
        ''' </summary>
        <Description("M2M FNO Summary V")> FNOM2MSummaryV = &HC5
        <Description("FNOM2MSumVsDetails")> FNOM2MSumVsDetails = 197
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
        ''' <summary>
        ''' &amp;HC9 = 201 to &amp;HCB = 203 follow the &amp;HC8 that two names share. The commodity
        ''' forms RiskyHGClientCommRes and RiskyLWClientCommRes are 18006 and 18007.
        ''' </summary>
        <Description("")> RiskyHGClientRes = &HC9
        <Description("")> ClientRealTimeRiskResponseFlag = &HCA
        <Description("")> RiskyLWClientRes = &HCB
        ''' <summary>
        ''' &amp;HCC = 204 is shared with NetPositionBranchWise, written as decimal 204 below.
        ''' NetMarginAllBranchWise then follows at &amp;HCE = 206.
        ''' </summary>
        <Description("Branch Wise Net Margin")> NetMarginBranchWise = &HCC
        <Description("NetPositionBranchWise")> NetPositionBranchWise = 204
        <Description("Net Margin All Branch")> NetMarginAllBranchWise = &HCE
        ''' <summary>
        ''' &amp;HCF = 207. Its Description "M2M Report" is also on LanviraM2MReport (&amp;H1A6) and
        ''' GlobeM2MReport (&amp;H1B0).
        ''' </summary>
        <Description("M2M Report")> XM2MReport = &HCF
        ''' <summary>
        ''' &amp;HD0 = 208, and BranchObligation &amp;HD1 = 209 shares its Description "Branch
        ''' Obligation".
        ''' </summary>
        <Description("Branch Obligation")> BrObligationUni = &HD0
        <Description("Branch Obligation")> BranchObligation = &HD1
        ''' <summary>
        ''' &amp;HD2 to &amp;HD4 (210 to 212) are the exchange trade codes.
        ''' TradesBSECashIlliquidscrips then jumps to &amp;HD6 = 214.
        ''' </summary>
        <Description("Trades BSE")> TradesBSECash = &HD2
        <Description("Trades NSE")> TradesNSECash = &HD3
        <Description("Trades NSE FNO")> TradesNSEFno = &HD4
        <Description("Illiquid BSE Trades")> TradesBSECashIlliquidscrips = &HD6
        <Description("Overall Cash TurnOver")> OverallCashTO = &HD8
        <Description("Total Trades")> TotalTrades = &HD9
        <Description("Total Trades TurnOver")> TotalTurnover = &HDA
        ''' <summary>
        ''' &amp;HDC = 220. DayEndMgnReport (2251) is listed after it, and then the run resumes at
        ''' &amp;HDD = 221.
        ''' </summary>
        <Description("Overall Cash TurnOver")> ScripWiseCombinedTO = &HDC
        ''' <summary>
        ''' &amp;H8CB is 2251, far outside the &amp;HD0 to &amp;HF4 run listed around it. It is not
        ''' &amp;HCB (203, RiskyLWClientRes).
        ''' </summary>
        <Description("")> DayEndMgnReport = &H8CB
        ''' <summary>
        ''' &amp;HDD = 221, and TotalNSECashTO is &amp;HDE = 222. CLwiseTOverBCash (&amp;HEE) and
        ''' CLwiseTOverNCash (&amp;HEF) carry the same two Descriptions.
        ''' </summary>
        <Description("BSE Cash TurnOver")> TotalBSECashTO = &HDD
        <Description("NSE Cash TurnOver")> TotalNSECashTO = &HDE
        ''' <summary>
        ''' &amp;HDF to &amp;HE4 (223 to 228) are the modified, cancelled and rejected trade codes,
        ''' cash first and then FNO.
        ''' </summary>
        <Description("Modified Cash Trades")> ModCashTrades = &HDF
        <Description("Cancelled Cash Trades")> CanCashTrades = &HE0
        <Description("Rejected Cash Trades")> RejCashTrades = &HE1
        <Description("Modified FNO Trades")> ModFNOTrades = &HE2
        <Description("Cancelled FNO Trades")> CanFNOTrades = &HE3
        <Description("Rejected FNO Trades")> RejFNOTrades = &HE4
        ''' <summary>
        ''' &amp;HE5 = 229, and GiveUpRej is &amp;HE6 = 230. GiveupApproval (20870) and
        ''' GIVEUP_REJECTED (20868) further down are different numbers.
        ''' </summary>
        <Description("Give Up Approved Trades")> GiveUpApp = &HE5
        <Description("Give Up Rejected Trades")> GiveUpRej = &HE6
        ''' <summary>
        ''' &amp;HE7 to &amp;HE9 (231 to 233). CustBDTrades (&amp;H393 = 915), listed far from here,
        ''' continues this naming for BSE FNO.
        ''' </summary>
        <Description("BSE Cash Trades")> CustBCTrades = &HE7
        <Description("NSE Cash Trades")> CustNCTrades = &HE8
        <Description("NSE FNO Trades")> CustNDTrades = &HE9
        ''' <summary>
        ''' &amp;HEA = 234 is shared with CLwiseTOverOCash, written in decimal below.
        ''' </summary>
        <Description("Overall Cash TurnOver")> CLwiseTOverCash = &HEA
        <Description("CLwiseTOverOCash")> CLwiseTOverOCash = 234
        ''' <summary>
        ''' &amp;HEB = 235. TotalNSEFNOTO (&amp;HED = 237) carries the same Description, "NSE FNO
        ''' TurnOver".
        ''' </summary>
        <Description("NSE FNO TurnOver")> CLwiseTOverFNO = &HEB
        <Description("Combined (Cash+FNO) TurnOver")> CLwiseTOverCombined = &HEC
        <Description("NSE FNO TurnOver")> TotalNSEFNOTO = &HED
        <Description("BSE Cash TurnOver")> CLwiseTOverBCash = &HEE
        <Description("NSE Cash TurnOver")> CLwiseTOverNCash = &HEF
        ''' <summary>
        ''' &amp;HF0 to &amp;HF4 are 240 to 244. After them the list jumps to &amp;HFA = 250.
        ''' </summary>
        <Description("Group Wise BSE Cash TurnOver")> GrpwiseTOverBCash = &HF0
        <Description("Group Wise NSE Cash TurnOver")> GrpwiseTOverNCash = &HF1
        <Description("Group Wise NSE FNO TurnOver")> GrpwiseTOverNFNO = &HF2
        <Description("Group Wise Overall Cash TurnOver")> GrpwiseTOverOCash = &HF3
        <Description("Group Wise Combined (Cash+FNO) TurnOver")> GrpwiseTOverCombined = &HF4
        ''' <summary>
        ''' &amp;HFA to &amp;HFE are 250 to 254, and NBCashTerminal = 255 continues the run.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H102 = 258 through &amp;H106 = 262 are listed before &amp;H100 and &amp;H101
        ''' (TradesWTPANNo and NewClient), which hold the two values below them.
        ''' </summary>
        <Description("Nse FNO Terminal")> NseFNOTerminal = &H102
        <Description("Client Wise BSE Cash Terminal")> ClWiseBCashTerminal = &H103
        <Description("Client Wise NSE Cash Terminal")> ClWiseNCashTerminal = &H104
        <Description("Client Wise NSE FNO Terminal")> ClWiseNFNOTerminal = &H105
        <Description("Nse FNO Summary")> NseFNOClientSummary = &H106
        <Description("Trades Without PAN No")> TradesWTPANNo = &H100
        <Description("New Clients")> NewClient = &H101
        ''' <summary>
        ''' &amp;H107 = 263 carries on from NseFNOClientSummary (&amp;H106), and the run continues
        ''' unbroken to &amp;H10F = 271.
        ''' </summary>
        <Description("Cash Profit-Loss")> ClWiseCashPL = &H107
        <Description("FNO Profit-Loss")> ClWiseFNOPL = &H108
        <Description("Market Wide Position Limit")> MarketWidePosnLimit = &H109
        <Description("Combined (Cash+FNO) Summary")> CombinedClientSummary = &H10A
        <Description("Combined (Cash+FNO) Terminal")> CombinedTerminal = &H10B
        <Description("Combined (Cash+FNO) Profit-Loss")> CLWiseCFPL = &H10C
        <Description("Trading Member Position Limit")> TradingMemberPosnLimit = &H10D
        <Description("Client Wise Position Limit")> ClientWisePosnLimit = &H10E
        <Description("Combined (Cash+FNO) Summary New")> CombinedClientSummaryNew = &H10F
        ''' <summary>
        ''' The run resumes at &amp;H114 = 276, after CombinedClientSummaryNew (&amp;H10F = 271).
        ''' </summary>
        <Description("ALL Position")> AllPosn = &H114
        <Description("All Position Cash")> AllCash = &H115
        ''' <summary>
        ''' &amp;H116 = 278 is shared with AllBseCash below, whose Description "AllBseCash" differs
        ''' from this one's "All Position Cash II".
        ''' </summary>
        <Description("All Position Cash II")> AllCashII = &H116
        <Description("AllBseCash")> AllBseCash = &H116
        <Description("All Position FNO")> AllFno = &H117
        <Description("All Position Intra")> AllIntra = &H118
        <Description("All Position Intra Cash")> AllIntraCash = &H119
        <Description("All Position Intra Cash BSE")> AllIntraBse = &H11A
        <Description("All Position Intra Cash NSE")> AllIntraNse = &H11B
        <Description("All Position Intra FNO")> AllIntraFno = &H11C
        <Description("All Position FNO Qty")> AllFNOQty = &H11D
        ''' <summary>
        ''' &amp;H11E = 286, and AllCLIntraQtyFNO &amp;H11F = 287 reuses the Descriptions of
        ''' AllIntraCash (&amp;H119) and AllIntraFno (&amp;H11C).
        ''' </summary>
        <Description("All Position Intra Cash")> AllCLIntraQtyCash = &H11E
        <Description("All Position Intra FNO")> AllCLIntraQtyFNO = &H11F
        <Description("All Position Cash Qty")> AllCashQty = &H120
        ''' <summary>
        ''' &amp;H121 = 289, and ClientWiseCashQty is &amp;H122 = 290. The Uni form
        ''' ClientwiseFNOQtyUni is &amp;H7D2 = 2002.
        ''' </summary>
        <Description("")> ClientwiseFNOQty = &H121
        <Description("")> ClientWiseCashQty = &H122
        <Description("")> OurMktPositionMCX = &H123
        <Description("")> OurMktPositionNCDEX = &H124
        <Description("")> OpenInterest = &H125
        <Description("All Segment Client Position Report")> AllSegClientPosn = &H126
        <Description("")> FNOScripWiseMktPosn = &H127
        <Description("")> FNOScripWiseMktPosnDetails = &H128
        ''' <summary>
        ''' &amp;H129 = 297. The next member, BulkDeal, is &amp;H12D = 301.
        ''' </summary>
        <Description("")> AlvomexFNOM2MSummaryIII = &H129
        <Description("")> BulkDeal = &H12D
        <Description("")> CrossTrades = &H12E
        <Description("")> SelfTrades = &H12F
        <Description("Scrip Wise Open Interest")> ScripWiseOpenInterest = &H130
        <Description("Scrip Wise Open Interest Details")> ScripWiseOpenInterestDetails = &H131
        <Description("Long Short Scrip")> LongShortScrip = &H190
        ''' <summary>
        ''' &amp;H191 = 401, the same number as LongShort, which is written in decimal near the end
        ''' of the enum.
        ''' </summary>
        <Description("")> LongShortReport = &H191
        ''' <summary>
        ''' &amp;H192 = 402, and OurMktPositionFNO is &amp;H193 = 403. OurMktPositionMCX and
        ''' OurMktPositionNCDEX are &amp;H123 and &amp;H124, earlier in the list.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H19C = 412 starts the illiquid scrip run, which ends at IlliquidScripsummaryDetails
        ''' (&amp;H1A4 = 420).
        ''' </summary>
        <Description("")> IlliquidScrips = &H19C
        <Description("")> TradesDifference = &H19D
        <Description("")> TradedBSEIlliquidScrips = &H19E
        <Description("")> IlliquidScripsBSETrades = &H19F
        <Description("")> ALLNSEIlliquidScrips = &H1A0
        <Description("")> TradedNSEIlliquidScrips = &H1A1
        <Description("")> IlliquidScripsNSETrades = &H1A2
        <Description("")> IlliquidScripsummary = &H1A3
        <Description("")> IlliquidScripsummaryDetails = &H1A4
        ''' <summary>
        ''' &amp;H1A5 to &amp;H1A8 are 421 to 424. LanviraConsolidateReport then follows at
        ''' &amp;H1AA = 426.
        ''' </summary>
        <Description("FNO Report")> LanviraFNOReport = &H1A5
        <Description("M2M Report")> LanviraM2MReport = &H1A6
        <Description("BOD Margin Report")> LanviraBODMarginReport = &H1A7
        <Description("Cash FNO Report")> LanviraCashFNOReport = &H1A8
        <Description("Consolidate Report")> LanviraConsolidateReport = &H1AA
        <Description("FNO Shortage Report")> LanviraFNOShortage = &H1AB
        <Description("Combined Consolidate Report")> MINEZOCombConsolidateReport = &H1AC
        <Description("Summary Report")> SHISummaryReport = &H1AE
        ''' <summary>
        ''' &amp;H1B0 = 432 begins a run that goes to &amp;H1BC = 444. GlobeM2MReportNew (20906) is
        ''' a different code.
        ''' </summary>
        <Description("M2M Report")> GlobeM2MReport = &H1B0
        <Description("Combined Summary")> GlobeCombinedSummary = &H1B1
        <Description("Dorlalix Summary")> DorlalixSummary = &H1B2
        <Description("Detail Report")> ConsortiumDetailReport = &H1B3
        <Description("Exchange Debit Check")> GlobeExchDebtChkReport = &H1B4
        ''' <summary>
        ''' &amp;H1B5 = 437. Its Description "Consolidate Report" is also on
        ''' LanviraConsolidateReport (&amp;H1AA).
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H1C5 = 453 is shared with ScripWiseReportNFNO, written in decimal below.
        ''' </summary>
        <Description("")> CombinedFNOQty = &H1C5
        <Description("ScripWiseReportNFNO")> ScripWiseReportNFNO = 453
        <Description("")> CombinedFNOQtyDetails = &H1C6
        ''' <summary>
        ''' &amp;H1C7 = 455 is shared with ScripWiseReportNCash below. CombinedFNOQtyDetails, at
        ''' &amp;H1C6 = 454, sits between the two shared pairs.
        ''' </summary>
        <Description("")> CombinedCashQty = &H1C7
        <Description("ScripWiseReportNCash")> ScripWiseReportNCash = 455
        ''' <summary>
        ''' &amp;H1C8 = 456. CombinedMCXSXCashQtyDetails (19050) carries the same wording with
        ''' "MCX-SX" added.
        ''' </summary>
        <Description("Combined Scrip Wise Cash Qty")> CombinedCashQtyDetails = &H1C8
        <Description("")> ArbitrageReport3 = &H1CA
        <Description("")> ArbitrageReport3Details = &H1CB
        ''' <summary>
        ''' &amp;H1CE = 462 begins a run that continues without gaps to GetClientBOSegment
        ''' (&amp;H1E1 = 481), with 478 carrying two names.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H1DE = 478 is shared with CircuitObservation2, written in decimal below.
        ''' CircuitObservation2Det (19363) is not the same code as CircuitObservationIIDetails
        ''' (&amp;H1DF).
        ''' </summary>
        <Description("Circuit Observation II")> CircuitObservationII = &H1DE
        <Description("CircuitObservation2")> CircuitObservation2 = 478
        <Description("Circuit Observation II Details")> CircuitObservationIIDetails = &H1DF
        <Description("")> ClientBackOfficeDetails = &H1E0
        <Description("")> GetClientBOSegment = &H1E1
        <Description("Client Exchange Summary")> ClientExchSummary = &H1E3
        <Description("Client Exchange Summary Details")> ClientExchSummaryDetails = &H1E4
        <Description("Day End SMS Summary Report")> DayEndSMSSummary = &H1E5
        <Description("Combined Report")> VENCombinedReport = &H1E6
        ''' <summary>
        ''' &amp;H1E7 = 487. CombMgnMonitor (&amp;H287 = 647) carries the same Description,
        ''' "Combined Margin Monitor".
        ''' </summary>
        <Description("Combined Margin Monitor")> CombMgnMonitorDetails = &H1E7
        <Description("")> GetClPosnHistoryDates = &H1E8
        <Description("Client Position History")> ClientPosnHistory = &H1E9
        <Description("")> GetLedBalHistoryDates = &H1EA
        <Description("Branch Wise Ledger Balance History")> BrWiseLedBalHistory = &H1EB
        <Description("Branch Wise Ledger Balance History Details")> BrWiseLedBalHistoryDetails = &H1EC
        <Description("")> CombinedScripWiseCommQty = &H1ED
        <Description("")> CombinedScripWiseCommQtyDetails = &H1EE
        ''' <summary>
        ''' &amp;H1EF = 495, and CircuitObservationDetails is &amp;H1F0 = 496. They are separate
        ''' from the Circuit Observation II pair at &amp;H1DE and &amp;H1DF.
        ''' </summary>
        <Description("Circuit Observation")> CircuitObservation = &H1EF
        <Description("Circuit Observation Details")> CircuitObservationDetails = &H1F0
        <Description("Commodity Margin Report")> MINEZOCommodityMarginReport = &H1F1
        <Description("")> CrossTradesDetails = &H1F2
        <Description("")> SelfTradesDetails = &H1F3

        ''' <summary>
        ''' &amp;H1F4 = 500 starts the limit request codes. Their run reaches &amp;H210 = 528 and
        ''' leaves out &amp;H1F6 (502) and &amp;H201 (513).
        ''' </summary>
        <Description("")> AddLimitRequest = &H1F4
        <Description("")> AddLimitResponse = &H1F5
        ''' <summary>
        ''' &amp;H1F7 = 503. Util_AddChequeImageReq (5057) is a different code with a similar name.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H208 = 520. GETCHEQUEIMGAGERESPONSE (15047) and the GETCHEQUEIMAGEREQUEST variants
        ''' (15138 to 15141) are separate codes.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H211 = 529 to &amp;H214 = 532. The T-30 and T-7 variants are separate codes, not
        ''' flags added to one code.
        ''' </summary>
        <Description("Maal Phodo  Get BrachName and ClientCode Details")> NirPriviNexBrClDetails = &H211
        <Description("Maal Phodo File Details")> NirPriviNexClCdList = &H212
        <Description("Maal Phodo  Get BrachName and ClientCode Details Request T-30")> NirPriviNexBrCl_T30_Details = &H213
        <Description("Maal Phodo  Get BrachName and ClientCode Details Request T-7")> NirPriviNexBrCl_T7_Details = &H214
        ''' <summary>
        ''' &amp;H215 = 533. EnrichM2MReportNew (&amp;H346 = 838) carries the same Description, "M2M
        ''' Report II".
        ''' </summary>
        <Description("M2M Report II")> EnrichM2MReport = &H215
        <Description("Cash FNO Margin Cover Report")> ElmeVexCashFNOMarginCoverReport = &H216
        <Description("In The Money / Out The Money I")> IntheMoneyOuttheMoneyI = &H217
        <Description("In The Money / Out The Money II")> IntheMoneyOuttheMoneyII = &H218
        <Description("Turnover")> DeliveryIntradayTurnOver = &H219
        ''' <summary>
        ''' &amp;H21A = 538. EnrichDayEndM2MReportNew (&amp;H347) repeats its Description, "Day End
        ''' M2M Report".
        ''' </summary>
        <Description("Day End M2M Report")> EnrichDayEndM2MReport = &H21A
        <Description("Dealer Wise Turnover")> DealerWiseTurnover = &H21B
        <Description("Option FNO M2M Report")> RaldavelOptionFNOM2M = &H21C
        ''' <summary>
        ''' &amp;H21D = 541. AlvomexCombinedM2MReportNew (&amp;H348) has the same Description,
        ''' "Combined M2M Report".
        ''' </summary>
        <Description("Combined M2M Report")> AlvomexCombinedM2MReport = &H21D
        <Description("ClientWise ScripWise Port Folio")> GlobeClWiseScripWisePortFolio = &H21E
        <Description("M2M Report III")> AlvomexM2MReportIII = &H21F
        ''' <summary>
        ''' &amp;H220 = 544, and CommModifiedNCDEXTrades is &amp;H221 = 545. COMM_MOD_MCX_TRADES
        ''' (20616) and COMM_MOD_NCDEX_TRADES (20617) are other values.
        ''' </summary>
        <Description("Modified MCX Trades")> CommModifiedMCXTrades = &H220
        <Description("Modified NCDEX Trades")> CommModifiedNCDEXTrades = &H221
        <Description("MCX Margin Shortfall")> MCXMarginShortfall = &H222
        <Description("NCDEX Margin Shortfall")> NCDEXMarginShortfall = &H223
        ''' <summary>
        ''' &amp;H225 = 549. No member has &amp;H224 (548), which falls between NCDEXMarginShortfall
        ''' (&amp;H223) and this one.
        ''' </summary>
        <Description("Client ScripWise Equity")> JMClScripWiseEqtReport = &H225
        <Description("FNO M2M Summary")> KYNFNOM2MSummary = &H226
        ''' <summary>
        ''' &amp;H227 = 551 is shared with ClientRealTime_BODPositionNSECurr below.
        ''' </summary>
        <Description("NSE-SX Client Position Report")> CUClientPosnWithBOD = &H227
        <Description("ClientRealTime_BODPositionNSECurr")> ClientRealTime_BODPositionNSECurr = &H227
        ''' <summary>
        ''' &amp;H228 = 552 is shared with NSECurrAllClientPosnWithBOD below.
        ''' </summary>
        <Description("NSE-SX All Client Position Report")> CUAllClientBODPosn = &H228
        <Description("NSECurrAllClientPosnWithBOD")> NSECurrAllClientPosnWithBOD = &H228
        <Description("")> CUAllClTrades = &H229
        <Description("")> CUTerminalWiseSummary = &H22A
        <Description("")> CUClWiseTerminalWiseSummary = &H22B
        <Description("")> CUNSECurrencySummary = &H22C
        ''' <summary>
        ''' &amp;H22D = 557 is shared with ClientWiseTrades_NSECurr below.
        ''' </summary>
        <Description("")> CUClWiseNSECurrTrades = &H22D
        <Description("ClientWiseTrades_NSECurr")> ClientWiseTrades_NSECurr = &H22D
        <Description("")> CUNSECurrencyM2MSummary = &H22E
        ''' <summary>
        ''' &amp;H22F = 559, with the Description "NSE-SX LATEST SPAN". The MCX-SX counterpart,
        ''' MCXCurrencyLatestSpan, is 669.
        ''' </summary>
        <Description("NSE-SX LATEST SPAN")> NSECurrencyLatestSpan = &H22F
        <Description("")> NSECurrFileDetails = &H230
        <Description("")> MCXCurrFileDetails = &H231
        <Description("")> CommCrossTrades = &H232
        <Description("")> CommSelfTrades = &H233
        <Description("")> CommCrossTradesDetails = &H234
        <Description("")> CommSelfTradesDetails = &H235
        ''' <summary>
        ''' &amp;H23B = 571. After CommSelfTradesDetails (&amp;H235 = 565) the values jump over 566
        ''' to 570.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H245 = 581 ends this run. The next member, ClientPositionWithBODNew, is &amp;H2EE =
        ''' 750.
        ''' </summary>
        <Description("")> BranchSummaryEntityWiseDetails = &H245
        ''' <summary>
        ''' &amp;H2EE = 750 to &amp;H2F8 = 760 repeat the earlier position codes (&amp;H15 onwards)
        ''' under "New" names, each with its own value.
        ''' </summary>
        <Description("New Client BOD Position")> ClientPositionWithBODNew = &H2EE
        <Description("New Client BOD Cash Position")> ClientPositionCashNew = &H2EF
        <Description("New Client BOD FNO Position")> ClientPositionFNONew = &H2F0
        <Description("New Client Position Intraday Combined")> ClPositionIntraCombinedNew = &H2F1
        <Description("New Client Position Cash")> ClientPositionIntraCashNew = &H2F2
        <Description("Client Position Cash Segment Wise")> ClPositionIntraCashSegWiseNew = &H2F3
        <Description("New Client Position FNO")> ClientPositionIntraFNONew = &H2F4
        ''' <summary>
        ''' &amp;H2F5 = 757. Its Description "Cash Collateral Report" is also CashCollateralReport's
        ''' (&amp;H25).
        ''' </summary>
        <Description("Cash Collateral Report")> CashCollateralReportNew = &H2F5
        <Description("Option Premium New")> OptionPremiumNew = &H2F6
        ''' <summary>
        ''' &amp;H2F7 = 759, the same value as MC_FNOCollateralReportNEW, which is written as
        ''' decimal 759 among the 21000s.
        ''' </summary>
        <Description("FNO Collateral Report")> FNOCollateralReportNew = &H2F7
        <Description("Currency ClientWise Position Limit")> CurrClientWisePosnLimit = &H2F8
        ''' <summary>
        ''' &amp;H302 = 770 follows CurrClientWisePosnLimit (&amp;H2F8 = 760). AllPosnNew1 (19229)
        ''' has the same Description, "ALL Position New".
        ''' </summary>
        <Description("ALL Position New")> AllPosnNew = &H302
        'COMM POSITION REPORT'
        <Description("")> GetCommClPosnHistoryDates = &H303
        <Description("")> MCXClientPosnHistoryData = &H304
        <Description("")> GetNCDEXClPosnHistoryDates = &H305
        <Description("")> NCDEXClientPosnHistoryData = &H306
        ' Total Securities New Report'
        <Description("Total Securities New")> TotalSecuritiesNewreport = &H307
        ''' <summary>
        ''' &amp;H308 = 776. ArbitrageReportIX (19167) carries this same Description,
        ''' "ArbitrageReportVI", rather than one of its own.
        ''' </summary>
        <Description("ArbitrageReportVI")> ArbitrageReportVI = &H308
        'Commodity New Report TurnOver i.e. Combined = mcx+ncdex'
        <Description("Combined Commodity")> EVNOBEXCombinedCommodity = &H309
        <Description("MCX TurnOver")> CLwiseTOverMcx = &H30A
        ''' <summary>
        ''' Written in decimal, 7778 lies outside the &amp;H30A to &amp;H30F run around it.
        ''' </summary>
        <Description("SPOT TurnOver")> CLwiseTOverSPOT = 7778
        ''' <summary>
        ''' &amp;H30B = 779 follows CLwiseTOverMcx (&amp;H30A) by value, with CLwiseTOverSPOT (7778)
        ''' listed between them.
        ''' </summary>
        <Description("NCDEX TurnOver")> CLwiseTOverNcdex = &H30B
        <Description("MCX-SX TurnOver")> CLwiseTOverMcxCurr = &H30C
        <Description("NSE-SX  TurnOver")> CLwiseTOvernseCurr = &H30D
        <Description("Combined Commodity TurnOver")> CLwiseCombinedCommTOver = &H30E
        <Description("Combined Curr TurnOver")> CLwiseTOverCombinedCurr = &H30F
        ''' <summary>
        ''' &amp;H32A = 810, and MarketBlockDeals is &amp;H32B = 811. MARKET_BULK_DEALS (21033) and
        ''' MARKET_BLOCK_DEALS (21032) are other codes.
        ''' </summary>
        <Description("Market Bulk Deals")> MarketBulkDeals = &H32A
        <Description("Market Block Deals")> MarketBlockDeals = &H32B

        ''' <summary>
        ''' &amp;H33E = 830 starts a run that goes one by one to &amp;H35D = 861, with &amp;H353,
        ''' &amp;H354 and &amp;H35C each carrying two names.
        ''' </summary>
        <Description("NSE FNO Report New")> BPTNSEFNOReportNew = &H33E
        <Description("NSE Cash Report New")> BPTNSECashReportNew = &H33F
        <Description("Combined Report")> BPTNSECombinedReportNew = &H340
        <Description("MCX Report")> BPTMCXNew = &H341
        ''' <summary>
        ''' &amp;H342 = 834. OpeningBalSummary (&amp;H1D9 = 473) has the same Description text.
        ''' </summary>
        <Description("Opening Balancy Summary Report")> OpeningBalSummaryNew = &H342
        <Description("Margin Report NEW")> JMMarginReportNEW = &H343
        ''' <summary>
        ''' &amp;H344 = 836. JMCashReport (&amp;H241) and JMAllSegmentSummaryReport (&amp;H354) also
        ''' carry the Description "Cash Report".
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H353 = 851 is shared with ConsortiumConsolidateReportNew below. The two names are
        ''' spelled differently.
        ''' </summary>
        <Description("Consolidate Report New")> ConsoritumConsolidatedReportNEW = &H353
        <Description("ConsortiumConsolidateReportNew")> ConsortiumConsolidateReportNew = &H353
        ''' <summary>
        ''' &amp;H354 = 852 is shared with JMAllSegSummaryReport below.
        ''' </summary>
        <Description("Cash Report")> JMAllSegmentSummaryReport = &H354
        <Description("JMAllSegSummaryReport")> JMAllSegSummaryReport = &H354
        <Description("NCDEX Report")> BPTNCDEX = &H355
        ''' <summary>
        ''' &amp;H356 = 854. Its Description "Combined Summary" is also used by GlobeCombinedSummary
        ''' (&amp;H1B1) and GlobeCombinedSummaryNew (&amp;H34E).
        ''' </summary>
        <Description("Combined Summary")> GlobeExchangeWiseMargin = &H356
        <Description("Commodity Combined M2M")> CommodityCombinedM2M = &H357
        <Description("Naked Short Request")> CombinedCommodityShort = &H358
        <Description("Combined Curreny Short")> CombinedCurrenyShort = &H359
        <Description("Currency Market Wide Position Limit")> CurrMktWidePosnLimit = &H35A
        <Description("Client Wise Currency Market Wide Position Limit")> ClWiseCurrMktWidePosnLimit = &H35B
        ''' <summary>
        ''' &amp;H35C = 860 is shared with GroupWiseArbitrageReportIII below. The lower-case and
        ''' capitalised names are one code.
        ''' </summary>
        <Description("")> grWiseArbitrageReportIII = &H35C
        <Description("GroupWiseArbitrageReportIII")> GroupWiseArbitrageReportIII = &H35C
        <Description("")> grWiseArbitrageReportIIIDetails = &H35D
        ''' <summary>
        ''' &amp;H258 = 600. The list drops here from &amp;H35D = 861 back to 600 and then climbs to
        ''' &amp;H273 = 627.
        ''' </summary>
        <Description("")> ClientDetailsReq = &H258
        <Description("")> ClientDetailsRes = &H259
        <Description("")> StockDetailsRes = &H25A
        <Description("")> ClientDBBODRes = &H25B
        <Description("")> ClientIntraSummaryRes = &H25C
        <Description("")> ClientRTData = &H25D
        ''' <summary>
        ''' &amp;H25E = 606 is shared with MCXClientPosnWithBOD below. &amp;H25F = 607 likewise
        ''' pairs MCXAllClBODPosn with MCXAllClientBODPosn.
        ''' </summary>
        <Description("")> MCXClPosnwithBOD = &H25E
        <Description("MCXClientPosnWithBOD")> MCXClientPosnWithBOD = &H25E
        <Description("")> MCXAllClBODPosn = &H25F
        <Description("MCXAllClientBODPosn")> MCXAllClientBODPosn = &H25F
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
        ''' <summary>
        ''' &amp;H26C = 620. MCXSXFNOExpiryDate (19054) and AllExpiryDates (15999) are separate
        ''' codes.
        ''' </summary>
        <Description("")> FNOExpiryDate = &H26C
        <Description("")> MCXCurrencyClPosnWithBOD = &H26D
        ''' <summary>
        ''' &amp;H26E = 622. The MCX-SX codes here run to &amp;H273 = 627, except the LATEST SPAN
        ''' one, which is 669.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H274 = 628 resumes right after MCXCurrencySummary (&amp;H273) by value.
        ''' </summary>
        <Description("")> CommDealerWiseIntradayCombined = &H274
        ''' <summary>
        ''' &amp;H275 = 629. This name is spelled CommArbritageIII, while its details code is
        ''' CommArbitrageReport3Details (&amp;H276), so a search by one spelling misses the other.
        ''' </summary>
        <Description("")> CommArbritageIII = &H275
        <Description("")> CommArbitrageReport3Details = &H276
        <Description("")> NCDEXDeliveryIntentionList = &H277
        <Description("")> CommArbitrageReportI = &H278
        <Description("")> CommArbitrageReportIDetails = &H279
        <Description("")> CurrArbitrageReportI = &H27A
        <Description("")> CurrArbitrageReportIDetails = &H27B
        ''' <summary>
        ''' &amp;H27C = 636 is shared with ScripWisePositionSummary_MCXIntraDay below.
        ''' </summary>
        <Description("Combined Currency Client Position Report")> CurrCombinedClPosition = &H27C
        <Description("ScripWisePositionSummary_MCXIntraDay")> ScripWisePositionSummary_MCXIntraDay = &H27C
        <Description("Commodity Margin Summary II Request")> SRECommodityMarginSummaryII = &H27D
        <Description("Commodity Margin Summary II Details")> SRECommodityMarginSummaryIIDetails = &H27E
        ''' <summary>
        ''' &amp;H280 = 640 is shared with Commodity_CombinedScripsWiseQtyDtl1 below. No member has
        ''' &amp;H27F (639).
        ''' </summary>
        <Description("")> ElmeVexCommoditySummary = &H280
        <Description("Commodity_CombinedScripsWiseQtyDtl1")> Commodity_CombinedScripsWiseQtyDtl1 = &H280
        ''' <summary>
        ''' &amp;H19F0 is 6640, well away from ElmeVexCommoditySummary (&amp;H280 = 640).
        ''' </summary>
        <Description("")> ElmeVexCommoditySummaryII = &H19F0
        ''' <summary>
        ''' &amp;H281 = 641 continues the run after &amp;H280, one by one to GetBillDetails
        ''' (&amp;H29C = 668).
        ''' </summary>
        <Description("")> KNAMCXSummary = &H281
        <Description("")> CombinedClientPosition = &H282
        <Description("")> MCXNCDEXSummary = &H283
        <Description("")> MCXNCDEXSummaryDetails = &H284
        ' Margin Reports
        <Description("Commodity M2M Report")> GlobeCommodityM2MReport = &H285
        ''' <summary>
        ''' &amp;H286 = 646. CurrencyM2MReportNew (&amp;H3AE = 942) is a different value.
        ''' </summary>
        <Description("Currency M2M Report")> CurrencyM2MReport = &H286
        <Description("Combined Margin Monitor")> CombMgnMonitor = &H287
        ''' <summary>
        ''' &amp;H288 = 648. MarginShortfallNew (&amp;H385) and MarginShortfallReply (19250) are
        ''' separate codes.
        ''' </summary>
        <Description("Margin Shortfall")> MarginShortfall = &H288
        <Description("Naked Short Cash")> NakedShortCash = &H289
        <Description("")> MarketTurnOver = &H28A
        <Description("")> DerivativesTrends = &H28B
        <Description("")> UnusualVolumeStocks = &H28C
        <Description("")> StockTrends = &H28D
        <Description("")> StockHighLow = &H28E
        ''' <summary>
        ''' &amp;H28F = 655, and CommContractWisePosnLimit is &amp;H290 = 656.
        ''' CurrContractWisePosnLimit (741) carries the same text, "Position Limit Contract Wise".
        ''' </summary>
        <Description("Position Limit Client Wise")> CommClientWisePosnLimit = &H28F
        <Description("Position Limit Contract Wise")> CommContractWisePosnLimit = &H290
        <Description("MCX LATEST SPAN")> MCXLatestSPAN = &H291
        <Description("NCDEX LATEST SPAN")> NCDEXLatestSPAN = &H292
        <Description("")> MCXFileDetails = &H293
        <Description("")> NCDEXFileDetails = &H294
        ''' <summary>
        ''' &amp;H295 = 661. CurrencyLatestSPAN (&amp;H296) and CurrMemberWisePosnLimit (740) carry
        ''' the same Description, "Position Limit Member Wise".
        ''' </summary>
        <Description("Position Limit Member Wise")> CommTMemberWisePosnLimit = &H295
        <Description("Position Limit Member Wise")> CurrencyLatestSPAN = &H296
        <Description("Currency Margin Report")> CONCurrencyMarginReport = &H297
        <Description("Commodity Margin Summary")> CONCommodityMarginSummary = &H298
        ''' <summary>
        ''' &amp;H299 = 665. Its Description "Equity Summary" and the next one's "Commodity Summary"
        ''' do not echo the member names, so a Description cannot be derived from a name.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H2A6 = 678. The run goes on to &amp;H2AC = 684, with &amp;H2AA shared by
        ''' VenNakedShortSell and VenNakedSell.
        ''' </summary>
        <Description("Circuit Filter Summary Report")> CircuitFilterSummary = &H2A6
        <Description("Market GainersLosers")> MarketGainersLosers = &H2A7
        <Description("Investor Categorywise Turnover")> InvestorCategorywiseTurnover = &H2A8
        <Description("Trading  Highlights")> TradingHighlights = &H2A9
        ''' <summary>
        ''' &amp;H2AA = 682 is shared with VenNakedSell. VenShortSellSMSReport (&amp;H2AB) carries
        ''' the same Description, "Naked Short Sell", with a different value.
        ''' </summary>
        <Description("Naked Short Sell")> VenNakedShortSell = &H2AA
        <Description("VenNakedSell")> VenNakedSell = &H2AA
        <Description("Naked Short Sell")> VenShortSellSMSReport = &H2AB
        <Description("MTMFNOSUMMARY")> MTMFNOSUMMARY = &H2AC
        ''' <summary>
        ''' &amp;H2BD = 701, then IncrMgn is &amp;H2C2 = 706 and IncrM2M is &amp;H2C3 = 707.
        ''' </summary>
        <Description("")> BCast4FNOMgn = &H2BD
        <Description("")> IncrMgn = &H2C2
        <Description("")> IncrM2M = &H2C3

        ''' <summary>
        ''' &amp;H2C4 = 708, and DebitDetailsDt &amp;H2C5 = 709 shares its Description "Debit
        ''' Details Report". The ICEX codes then go on in decimal from 710.
        ''' </summary>
        <Description("Debit Details Report")> DebitDetails = &H2C4
        <Description("Debit Details Report")> DebitDetailsDt = &H2C5
        '**********ICEX'
        <Description("ICEX Client Position With BOD")> ICEXClientPositionwithBODReport = 710
        <Description("ICEXClientPositionwithBOD")> ICEXClientPositionwithBOD = 710
        <Description("ICEX All Client Position With BOD")> ICEXAllClientPositionwithBODReport = 711
        <Description("ICEXAllClientBODPosn")> ICEXAllClientBODPosn = 711
        ''' <summary>
        ''' 712 to 718 each have one name. The hex run resumes at DTDisplay (&amp;H2CF = 719).
        ''' </summary>
        <Description("ICEX Client Wise Trades")> ICEXClWiseTrades = 712
        <Description("ICEX All Client Wise Trades")> ICEXAllTrades = 713
        <Description("ICEX Client Wise Terminal Summary")> ICEXClWiseTerminalSummary = 714
        <Description("ICEX Terminal Summary")> ICEXTerminalSummary = 715
        <Description("ICEX Summary")> ICEXSummary = 716
        <Description("ICEX LATEST SPAN")> ICEXLatestSPAN = 717
        <Description("")> ICEXFileDetails = 718

        ''' <summary>
        ''' &amp;H2CF = 719 follows ICEXFileDetails (718) directly by value.
        ''' </summary>
        <Description("DT Display Report")> DTDisplay = &H2CF
        ''' <summary>
        ''' &amp;H2D0 = 720. DTReport2 (19151) has the same Description, "Report".
        ''' </summary>
        <Description("Report")> DTReport1 = &H2D0
        <Description("")> GetClientBOSegmentNDFC = &H2D1
        <Description("")> ClientBackOfficeDetailsNDFCResp = &H2D2
        <Description("")> DorlalixCombineReportIINew = &H2D3
        ''' <summary>
        ''' &amp;H2D4 = 724. XM2MReportNew then follows as decimal 725, which is &amp;H2D5.
        ''' </summary>
        <Description("Real Time Risk Report")> VellemexRealTimeRiskReport = &H2D4
        ' *******Old M2M'
        <Description("M2M Report New")> XM2MReportNew = 725
        ' *******SPOT***************'
        <Description("SPOT Client Position With BOD")> SPOTClPositionWithBOD = &H2D6
        <Description("SPOTClientPositionWithBOD")> SPOTClientPositionWithBOD = &H2D6
        <Description("SPOT All Client Position With BOD")> SPOTAllClPositionWithBOD = &H2D7
        <Description("SPOTAllClientPositionWithBOD")> SPOTAllClientPositionWithBOD = &H2D7
        ''' <summary>
        ''' &amp;H2D8 = 728 starts the run that ends at SPOTSpanDetails (&amp;H2DE = 734).
        ''' </summary>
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
        ''' <summary>
        ''' 741 carries two names, this one and CurrContactWisePosnLimit below, which are spelled
        ''' differently.
        ''' </summary>
        <Description("Position Limit Contract Wise")> CurrContractWisePosnLimit = 741
        <Description("CurrContactWisePosnLimit")> CurrContactWisePosnLimit = 741
        <Description("Arbitrage Report I SectorWise Detail")> ArbitrageReportISectorWiseDetails = 742

        ''' <summary>
        ''' &amp;H2E7 = 743 follows ArbitrageReportISectorWiseDetails (742), so the detail code has
        ''' the lower value here.
        ''' </summary>
        <Description("Arbitrage Report I SectorWise")> ArbitrageReportISectorWise = &H2E7
        ''' <summary>
        ''' &amp;H2E8 = 744. Its Description "ALL Position" is shared with AllPosn (&amp;H114) and
        ''' AllPosnUni (&amp;H7D0).
        ''' </summary>
        <Description("ALL Position")> NBFCAllPosn = &H2E8
        <Description("")> Corpus = &H2E9
        ''' <summary>
        ''' &amp;H2EA = 746. After it the list jumps to &amp;H35E = 862, past the &amp;H2EE to
        ''' &amp;H35D block listed earlier.
        ''' </summary>
        <Description("Mapped Entity Report")> MappedClients = &H2EA
        ''' <summary>
        ''' &amp;H35E = 862 starts a run of history codes that continues one by one to &amp;H37B =
        ''' 891.
        ''' </summary>
        <Description("NSE-SX Client Position History")> NseCurrClientPosnHistory = &H35E
        ''' <summary>
        ''' &amp;H35F = 863, and NseCurrGetClPosnHistoryDates is &amp;H360 = 864. They are two
        ''' separate codes with similar names.
        ''' </summary>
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

        ''' <summary>
        ''' &amp;H377 = 887 (details) is both listed and numbered before CombinedScripWiseCurrQty
        ''' (&amp;H378 = 888).
        ''' </summary>
        <Description("")> CombinedScripWiseCurrQtyDetails = &H377
        <Description("")> CombinedScripWiseCurrQty = &H378
        <Description("")> CUMCXCurrencyM2MSummary = &H379
        <Description("ALL MCX Position New")> MCXAllPosnNew = &H37A
        <Description("ALL NCDEX Position New")> NCDEXAllPosnNew = &H37B
        ''' <summary>
        ''' &amp;H384 = 900 comes after &amp;H37B = 891. The run then goes one by one to &amp;H391 =
        ''' 913.
        ''' </summary>
        <Description("ALL Segment Combined Report")> AllSegCombinedReport = &H384
        <Description("Margin ShortfallNew")> MarginShortfallNew = &H385
        <Description("")> margin_comm = &H386
        <Description("Margin shortfall Report")> VenMarginShortfall = &H387
        <Description("")> MarginShortFallCurrFO = &H388
        <Description("Risk Monitoring")> RiskMonitoring = &H389
        <Description("")> LastTradeTime = &H38A
        <Description("")> Percentage = &H38B
        ''' <summary>
        ''' &amp;H38C = 908 and &amp;H38D = 909 each carry two names: CommMcxM2MSummary with
        ''' MCXComM2MSummary, and CommNcdexM2MSummary with NCDEXComM2MSummary.
        ''' </summary>
        <Description("Comm MCX M2M Summary")> CommMcxM2MSummary = &H38C
        <Description("MCXComM2MSummary")> MCXComM2MSummary = &H38C
        <Description("Comm NCDEX M2M Summary")> CommNcdexM2MSummary = &H38D
        <Description("NCDEXComM2MSummary")> NCDEXComM2MSummary = &H38D
        <Description("ArbitrageReportVII")> ArbitrageReportVII = &H38E
        <Description("Cash Collateral Detail Report")> CashCollateralDetail = &H38F
        <Description("Family Wise Margin Shortfall")> FamilyWiseMarginShortfall = &H390
        <Description("Capital Management")> CapitalManagement = &H391

        ''' <summary>
        ''' &amp;H392 = 914. CustBDTrades (&amp;H393) equals 915, the value that
        ''' rptRT_CLBSEFNO_Current, listed after it, is given in decimal.
        ''' </summary>
        <Description("Trades BSE FNO")> TradesBSEFno = &H392
        <Description("BSE FNO Trades")> CustBDTrades = &H393
        <Description("rptRT_CLBSEFNO_Current")> rptRT_CLBSEFNO_Current = 915
        ''' <summary>
        ''' &amp;H394 = 916 and &amp;H395 = 917 each pair a Report name with a shorter name, as the
        ''' ICEX codes at 710 and 711 do.
        ''' </summary>
        <Description("ACE Client Position With BOD")> ACEClientPositionwithBODReport = &H394
        <Description("ACEClientPositionwithBOD")> ACEClientPositionwithBOD = &H394
        <Description("ACE All Client Position With BOD")> ACEAllClientPositionwithBODReport = &H395
        <Description("ACEAllClientBODPosn")> ACEAllClientBODPosn = &H395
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
        ''' <summary>
        ''' &amp;H3A4 = 932 carries "Client BOD Position", the same text as ClientPositionWithBOD
        ''' (&amp;H15).
        ''' </summary>
        <Description("Client BOD Position")> ClientPositionWithBODTM = &H3A4
        <Description("Currency Client Position TM Report")> CurrClPosnBODTM = &H3A5
        ''' <summary>
        ''' &amp;H3A6 = 934 is shared with Commodity_ClientPositionTurnoverWithBOD_TM, written in
        ''' decimal below.
        ''' </summary>
        <Description("Commodity Client Position TM Report")> CommClPosnBODTM = &H3A6
        <Description("Commodity_ClientPositionTurnoverWithBOD_TM")> Commodity_ClientPositionTurnoverWithBOD_TM = 934
        ''' <summary>
        ''' &amp;H3A7 = 935. It shares the Description "ClientWise ScripWise Port Folio" with
        ''' GlobeClWiseScripWisePortFolio (&amp;H21E).
        ''' </summary>
        <Description("ClientWise ScripWise Port Folio")> ClWiseScripWisePortFolio = &H3A7
        <Description("Risk Monitoring Comparison")> RiskMonitoringComparison = &H3A8
        <Description("Risk Report")> RiskReport = &H3A9
        <Description("GalroFen FNO M2M Summary New")> FNOM2MSummaryNew = &H3AA
        <Description("Risk Monitoring Commodity")> RiskMonitoringCommodity = &H3AB
        <Description("Commodity Risk Report")> CommodityRiskReport = &H3AC
        ''' <summary>
        ''' &amp;H3AD = 941. CurrencyM2MReportNew (&amp;H3AE) and CommodityM2MReportNew (&amp;H3AF)
        ''' complete the trio at 942 and 943.
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H3BB = 955, and ClientReport is &amp;H3BC = 956. RiskObservation below is 956 too,
        ''' and Ticker follows at &amp;H3BD = 957.
        ''' </summary>
        <Description("")> MappedData = &H3BB
        <Description("")> ClientReport = &H3BC
        ''' <summary>
        ''' 956 in decimal is &amp;H3BC, the value of ClientReport just above, so a received 956
        ''' compares equal to both names.
        ''' </summary>
        <Description("RiskObservation")> RiskObservation = 956
        <Description("")> Ticker = &H3BD
        <Description("Risk Monitoring Summary")> RiskMonitoringSummary = &H3BE
        <Description("All Segment M2M Report")> AllSegmentM2MReport = &H3BF
        <Description("FO Summary Report")> FOSummary = &H3C0
        <Description("Cash Holding Detail Report")> CashHoldingDetail = &H3C1
        <Description("Currency Combined Report")> CurrencyCombinedReport = &H3C2
        ''' <summary>
        ''' &amp;H3C6 = 966 comes after CurrencyCombinedReport (&amp;H3C2 = 962). The run continues
        ''' to &amp;H3CF = 975.
        ''' </summary>
        <Description("Set Zone Remarks")> ZoneRemarks = &H3C6
        <Description("Zone Remarks Details")> GetZoneRemarksDetails = &H3C7
        <Description("")> ZoneRemarksValidateRequest = &H3C8
        <Description("")> ZoneRemarksValidateResponse = &H3C9
        <Description("Client Wise Uncovered Report")> ClientWiseUncoveredReport = &H3CA
        <Description("")> GetRemarks = &H3CB
        ''' <summary>
        ''' &amp;H3CC = 972 is shared with BranchOrZoneWiseUncoveredReport, written in decimal
        ''' below.
        ''' </summary>
        <Description("Branch Wise Or Zone Wise Uncovered Report")> BranchWiseOrZoneWiseUncoveredReport = &H3CC
        <Description("BranchOrZoneWiseUncoveredReport")> BranchOrZoneWiseUncoveredReport = 972
        <Description("Client Wise Scrip Wise VaR Mgn")> ClientWiseScripWiseVarMgn = &H3CD
        <Description("Client Exposure Report")> ClientExposureReport = &H3CE
        <Description("Branch Wise Scrip Concentration Report")> BranchWiseScripConcentrationReport = &H3CF
        ''Message'
        <Description("")> ErrorMsgResponse = &H2329
        <Description("")> HeadingMsg = &H232A
        <Description("")> USERMSG = &H270E
        <Description("")> MSGALL = &H270F
        ''' <summary>
        ''' &amp;H2B67 = 11111, and GeneralError is &amp;H2B68 = 11112. Both are above the
        ''' EmailDetails code (11001).
        ''' </summary>
        <Description("")> SendAlertMsg = &H2B67
        <Description("")> GeneralError = &H2B68
        ''' <summary>
        ''' &amp;H273A = 10042 starts the download codes. Counting the later lines, they cover every
        ''' value from 10042 to &amp;H2751 = 10065.
        ''' </summary>
        <Description("")> ContextMenu = &H273A
        ''' <summary>
        ''' &amp;H273B = 10043, and MasterDownloadRequest (&amp;H273C = 10044) carries the same
        ''' Description, "Initial Data Download For File".
        ''' </summary>
        <Description("Initial Data Download For File")> ScripMaster = &H273B
        <Description("Initial Data Download For File")> MasterDownloadRequest = &H273C
        ''' <summary>
        ''' &amp;H273D = 10045 to &amp;H2741 = 10049 run one by one through the download replies.
        ''' </summary>
        <Description("")> CashMasterDwnldResp = &H273D
        <Description("")> FNOMasterDwnldRespSumm = &H273E
        <Description("")> FNOMasterDwnldRespDet = &H273F
        <Description("")> FNOMasterDwnldComplete = &H2740
        <Description("")> CurrMasterDwnldResp = &H2741
        ''' <summary>
        ''' &amp;H2749 = 10057, eight above CurrMasterDwnldResp (&amp;H2741 = 10049).
        ''' </summary>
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
        ''' <summary>
        ''' &amp;H7DA = 2010. Its Description is the short "All Posn Intra FNO", unlike
        ''' AllCLIntraQtyFNO's "All Position Intra FNO".
        ''' </summary>
        <Description("All Posn Intra FNO")> AllCLIntraQtyFNOUni = &H7DA
        ' Limit Module ' 15000'
        <Description("")> LoadBrokerBankDetails = 16008
        ''' <summary>
        ''' 15000 starts a run that rises one by one to CLEARDATA (15208).
        ''' </summary>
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
        ''' <summary>
        ''' 15027 and ResforClientBankDetails 15028. LoadClientbankDetailsReq (15041) and
        ''' LoadClientBankDetailsResp (15042) are other codes.
        ''' </summary>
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

        ''' <summary>
        ''' 15047 is a reply code, while the request name GETCHEQUEIMAGEREQUEST is &amp;H208 = 520,
        ''' far lower.
        ''' </summary>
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
        ''' <summary>
        ''' 15151. GETSRVRTIME (15161) is a separate code with a similar name.
        ''' </summary>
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

        ''' <summary>
        ''' 15209 resumes directly after CLEARDATA (15208), and the run continues one by one to
        ''' GetGENCLCD (15426).
        ''' </summary>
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


        ''' <summary>
        ''' 15231 and 15232. The second name is spelled SetKitStausResponse, so a search for
        ''' "Status" misses it.
        ''' </summary>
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
        ''' <summary>
        ''' The parentheses again have no effect; these values are 15378 to 15389.
        ''' </summary>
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
        ''' <summary>
        ''' 15425, and GetGENCLCD 15426 ends the one-by-one run that started at 15209.
        ''' </summary>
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
        ''' <summary>
        ''' 15428 follows GetLastProcessTime (15427), which is listed much earlier, and together
        ''' they fill the values after GetGENCLCD (15426).
        ''' </summary>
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
        ''' <summary>
        ''' 4521. The PosLots codes run 4522 to 4524, 4527 to 4531 and 4534 to 4548.
        ''' </summary>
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
        ''' <summary>
        ''' 4537. InfoMsgResponse sits inside the dashboard run, not beside ErrorMsgResponse
        ''' (&amp;H2329 = 9001).
        ''' </summary>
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
        ''' <summary>
        ''' 4650 to 4658 are listed before RMDB_AllReq (4600) below, although they are higher.
        ''' </summary>
        <Description("")> ClientDataReq = 4650
        <Description("")> ClientDataResp = 4651
        <Description("")> ClientTradesReq = 4652
        <Description("")> ClientTradesResp = 4653
        <Description("")> ClientMarginResp = 4654
        <Description("")> RMDB_DayPostnReq = 4655
        <Description("")> RMDB_DayPostnResp = 4656
        <Description("")> RMDB_MgnReq = 4657
        <Description("")> RMDB_MgnResp = 4658

        ''' <summary>
        ''' 4600 to 4603, then 4610 to 4612. RMDB_DayPostnReq and RMDB_MgnReq above (4655 and 4657)
        ''' use the same RMDB naming.
        ''' </summary>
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

        ''' <summary>
        ''' Util_GrpReq, Util_SubgrpReq and Util_CondReq are 5029 to 5031, and their responses
        ''' follow at 5032 to 5034 in the same order.
        ''' </summary>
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
        ''' <summary>
        ''' 4701 sits under the CTCL heading, but it belongs to the CSS run, which goes one by one
        ''' to 4739.
        ''' </summary>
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
        ''' <summary>
        ''' 4725 and 4726. MCXClPosnwithBOD (&amp;H25E) and NCDEXClientPosnWithBOD (&amp;H265) are
        ''' the non-CSS codes with similar names.
        ''' </summary>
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

        ''' <summary>
        ''' 2999 is written in decimal. The nearest other values are DayEndMgnReport (2251) and
        ''' DashBoardCEOLoadReq (4500).
        ''' </summary>
        <Description("")> WHATSNEW = 2999

        '  Market Watch ' 16000'
        'Insertion of Fields slab'
        ClientDetailsData = 15995
        <Description("")> BranchDetailsData = 15996
        <Description("")> ClientFamilyData = 15997
        <Description("")> ClientLedBalData = 15998
        <Description("")> AllExpiryDates = 15999
        ''' <summary>
        ''' 16000. LoginRequest (&amp;H1) is a different code.
        ''' </summary>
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
        ''' <summary>
        ''' 16116 and 16117 each carry two names: FamNseCUClientBODPosnNew with
        ''' FamNSECurrClientPosnWithBODNew, and FamMCXCurrencyClBODPosn with
        ''' FamMCXCurrClBODPosnwithBodNew.
        ''' </summary>
        <Description("")> FamNseCUClientBODPosnNew = 16116
        <Description("FamNSECurrClientPosnWithBODNew")> FamNSECurrClientPosnWithBODNew = 16116
        <Description("")> FamMCXCurrencyClBODPosn = 16117
        <Description("FamMCXCurrClBODPosnwithBodNew")> FamMCXCurrClBODPosnwithBodNew = 16117
        <Description("")> FamMCXClPosnwithBOD = 16118
        ''' <summary>
        ''' 17000 stands alone between the 16100s and ScanData (18000).
        ''' </summary>
        <Description("")> UpdatePayoutRemarks = 17000
        ''' <summary>
        ''' UserID = 5000 shares its value with Util_LoginIDDetailsReq.
        ''' </summary>
        <Description("")> UserID = 5000
        ''' <summary>
        ''' 18000 starts a run to 18048. ScanStatus (18010) is listed after ScanUploadDetailsResp
        ''' (18011).
        ''' </summary>
        <Description("")> ScanData = 18000
        <Description("")> AllScanDataTrsfed = 18001
        <Description("")> ScanUploadDetails = 18002
        <Description("")> ScanImgReq = 18003
        <Description("")> UpdScanUploadDetails = 18004
        <Description("")> getScanUploadDetails = 18005
        ''' <summary>
        ''' 18006 to 18009 are the Comm forms of RiskyHGClientRes, RiskyLWClientRes and the &amp;HC8
        ''' pair. Here the remove and request codes are different values, 18008 and 18009.
        ''' </summary>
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
        ''' <summary>
        ''' 18033 and 18034 carry the same Description, "All Position MCX-SX FNO Qty".
        ''' </summary>
        <Description("All Position MCX-SX FNO Qty")> ClientwiseMCXSXFNOQtyUni = 18033
        <Description("All Position MCX-SX FNO Qty")> ClientwiseMCXSXFNOQty = 18034
        <Description("All Position Intra FNO")> AllIntraMCXSXFnoUni = 18035
        <Description("All Position Intra MCX-SX FNO")> AllIntraMCXSXFno = 18036
        <Description("Naked Short MCX-SX FNO")> NakedShortMCXSXFNO = 18037
        <Description("MCX-SX M2M FNO Summary III")> MCXSXFNOM2MSummaryIII = 18038
        <Description("Client Details")> MCXSXFNOM2MSummaryVDetail = 18039
        ''' <summary>
        ''' 18040, 18041 and 18042 each carry two names: one with a spaced Description, and one with
        ''' a short form.
        ''' </summary>
        <Description("MCX-SX M2M FNO Summary V")> MCXSXFNOM2MSummaryV = 18040
        <Description("MCXSXFnoM2MSummVSDet")> MCXSXFnoM2MSummVSDet = 18040
        <Description("MCX-SX FNO Scrip Wise Margin")> MCXSXFNOScripWiseMargin = 18041
        <Description("MCXSXFNOScripWiseMgn")> MCXSXFNOScripWiseMgn = 18041
        <Description("MCX-SX FNO Scrip Wise Client Margin")> MCXSXFNOScripWiseClientMargin = 18042
        <Description("MCXSXFNOScripClientWiseMgn")> MCXSXFNOScripClientWiseMgn = 18042
        <Description("MCX-SX FNO Latest SPAN")> MCXSXFNOLatestSPAN = 18043
        ''' <summary>
        ''' 18044 carries "Trades BSE FNO", the Description of TradesBSEFno (&amp;H392 = 914), not
        ''' MCX-SX text.
        ''' </summary>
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
        ''' <summary>
        ''' 19063 to 19066 are MCX-SX members whose Descriptions are the NSE texts of
        ''' ClWiseNFNOTerminal, ClWiseNCashTerminal, GrpwiseTOverNFNO and GrpwiseTOverNCash.
        ''' </summary>
        <Description("Client Wise NSE FNO Terminal")> ClWiseMCXSXFNOTerminal = 19063
        <Description("Client Wise NSE Cash Terminal")> ClWiseMCXSXCashTerminal = 19064
        <Description("Group Wise NSE FNO TurnOver")> GrpwiseTOverMCXSXFNO = 19065
        <Description("Group Wise NSE Cash TurnOver")> GrpwiseTOverMCXSXCash = 19066
        <Description("Branch Wise MCX-SX FNO Details")> BranchWiseMCXSXFNOSummaryDetails = 19067
        <Description("Branch Wise MCX-SX FNO Summary")> BranchWiseMCXSXFNOSummary = 19068
        ''' <summary>
        ''' 19069 is shared with MCXSXLongShort below.
        ''' </summary>
        <Description("")> MCXSXLongShortReport = 19069
        <Description("MCXSXLongShort")> MCXSXLongShort = 19069
        <Description("MCX-SX Long Short Scrip")> MCXSXLongShortScrip = 19070
        <Description("Margin New MCX Currency Calc Client")> MarginCalcMCXCurrNew = 19071
        <Description("MCX Currency Margin Calc")> MarginActualCalcNewMCXCurr = 19072
        <Description("")> OurMktPositionMCXSXCash = 19073
        <Description("")> OurMktPositionMCXSXFNO = 19074
        ''' <summary>
        ''' 19075 is shared with IlliquidScripsMCXSX, and 19077 below is shared by
        ''' TradedBanScripsMCXSX and MCXSXBanScrips.
        ''' </summary>
        <Description("")> TradedMCXSXIlliquidScrips = 19075
        <Description("IlliquidScripsMCXSX")> IlliquidScripsMCXSX = 19075
        <Description("")> ALLMCXSXIlliquidScrips = 19076
        <Description("")> TradedBanScripsMCXSX = 19077
        <Description("MCXSXBanScrips")> MCXSXBanScrips = 19077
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
        ''' <summary>
        ''' 19091 carries "Combined (Cash+FNO) TurnOver", the same text as CLwiseTOverCombined
        ''' (&amp;HEC).
        ''' </summary>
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
        ''' <summary>
        ''' 19102 to 19105 each carry two names, a Posn spelling and a position spelling of the same
        ''' code.
        ''' </summary>
        <Description("")> MCXClPosnWithBODNew = 19102
        <Description("MCXClpositionWithBODNew")> MCXClpositionWithBODNew = 19102
        <Description("")> NCDEXClPosnWithBODNew = 19103
        <Description("NCDEXClpositionWithBODNew")> NCDEXClpositionWithBODNew = 19103
        <Description("NSE-SX Client Position Report")> NSESXClPosnWithBODNew = 19104
        <Description("NSESXClpositionWithBODNew")> NSESXClpositionWithBODNew = 19104
        <Description("")> MCXSXClPosnWithBODNew = 19105
        <Description("MCXSXClpositionWithBODNew")> MCXSXClpositionWithBODNew = 19105
        ''' <summary>
        ''' 19106, and SecurityObligation is 19107. FINANCIAL_OBLI_COMM (20832) and
        ''' SECURITY_OBLI_COMM (21359) are separate codes.
        ''' </summary>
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
        ''' <summary>
        ''' 19117 is shared with DGCXClientPosnBOD below.
        ''' </summary>
        <Description("")> DGCXClPosnWithBODNew = 19117
        <Description("DGCXClientPosnBOD")> DGCXClientPosnBOD = 19117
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
        ''' <summary>
        ''' 19138. ChatMsgToBranch to ChatMsgToFranch continue at 19140 to 19142, after the shared
        ''' 19139.
        ''' </summary>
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
        ''' <summary>
        ''' 19145 carries the Description "Bill Details", which belongs to BillDetails (19113).
        ''' </summary>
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
        ''' <summary>
        ''' 19160 is shared with UCXAllClientPosnBOD below.
        ''' </summary>
        <Description("ALL UCX Position New")> UCXAllPosn = 19160
        <Description("UCXAllClientPosnBOD")> UCXAllClientPosnBOD = 19160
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
        ''' <summary>
        ''' 19181 shares the Description "Dealer Trade Details Update" with DealerTradeDetailsUpdate
        ''' (19115).
        ''' </summary>
        <Description("Dealer Trade Details Update")> DealerTradeDetailsUpdateNew = 19181
        <Description("Dealer Master")> EVNOBEXDealerMaster = 19182
        <Description("SalesPerson Master")> EVNOBEXSalesPersonMaster = 19183
        ''' <summary>
        ''' 19184 carries "NBFC Risk Report", the Description of NBFCRiskReport (19108).
        ''' </summary>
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
        ''' <summary>
        ''' 19216 shares "Option Greeks Data" with OptionGreeks (19187).
        ''' </summary>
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
        ''' <summary>
        ''' 19230 is shared with DGCXM2MSummary below.
        ''' </summary>
        <Description("Comm DGCX M2M Summary")> CommDGCXM2MSummary = 19230
        <Description("DGCXM2MSummary")> DGCXM2MSummary = 19230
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
        ''' <summary>
        ''' 19248 and 19249 share the Description "DorlalixDualReq", though their values differ.
        ''' </summary>
        <Description("DorlalixDualReq")> DorlalixDualReq = 19248
        <Description("DorlalixDualReq")> DorlalixDualRequpper = 19249
        <Description("MarginShortfallReply")> MarginShortfallReply = 19250
        ''' <summary>
        ''' 19251 is shared with ClientWiseChequeBounce below, and SaveChequeDetails follows at
        ''' 19252.
        ''' </summary>
        <Description("ChequeDetails")> ChequeDetails = 19251
        <Description("ClientWiseChequeBounce")> ClientWiseChequeBounce = 19251
        <Description("SaveChequeDetails")> SaveChequeDetails = 19252
        <Description("VenDueReportClientCount")> VenDueReportClientCount = 19253
        ''' <summary>
        ''' 19254 is shared with FnoM2MSummaryVNew. The next two values, 19255 and 19256, each carry
        ''' two Jalbevik names.
        ''' </summary>
        <Description("BNPelnenorFNOM2MSummaryV")> BNPelnenorFNOM2MSummaryV = 19254
        <Description("FnoM2MSummaryVNew")> FnoM2MSummaryVNew = 19254
        <Description("JalbevikClPosnWithBOD")> JalbevikClPosnWithBOD = 19255
        <Description("JalbevikClientPositionWithBOD")> JalbevikClientPositionWithBOD = 19255
        <Description("JalbevikAllClPosnWithBOD")> JalbevikAllClPosnWithBOD = 19256
        <Description("JalbevikAllPosn")> JalbevikAllPosn = 19256
        ''' <summary>
        ''' 19257, and JalbevikAllTrades (19258) shares its Description "JalbevikSummary".
        ''' </summary>
        <Description("JalbevikSummary")> JalbevikSummary = 19257
        <Description("JalbevikSummary")> JalbevikAllTrades = 19258
        <Description("Overall Scripwise Cash Summary")> ScripwiseCashSummary = 19259
        ''' <summary>
        ''' 19260, and DailyAlertsresp (19261) shares its Description "DailyAlerts".
        ''' </summary>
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
        ''' <summary>
        ''' 19272 is shared with SLBM_Trades below.
        ''' </summary>
        <Description("Trades SLBM")> TradesSLBM = 19272
        <Description("SLBM_Trades")> SLBM_Trades = 19272
        <Description("TradesDataNew")> TradesDataNew = 19273
        <Description("Pledge Report III")> PledgeReportIII = 19274
        <Description("Pledge Report III details")> PledgeReportIIIDetails = 19275
        <Description("PledgeReportIV")> PledgeReportIV = 19276
        ''' <summary>
        ''' 19277 to 19280 each carry two names, a Reliance form and a Rel form.
        ''' </summary>
        <Description("RelianceHoldingReport")> RelianceHoldingReport = 19277
        <Description("RelHoldingReport")> RelHoldingReport = 19277
        <Description("RelianceCOReport")> RelianceCOReport = 19278
        <Description("RelCOReport")> RelCOReport = 19278
        <Description("RelianceBOReport")> RelianceBOReport = 19279
        <Description("RelBOReport")> RelBOReport = 19279
        <Description("ReliancePositionConversionReport")> ReliancePositionConversionReport = 19280
        <Description("RelPositionConversionReport")> RelPositionConversionReport = 19280
        <Description("TickerSound")> TickerSound = 19281
        <Description("CustomerLastTrade")> CustomerLastTrade = 19282
        <Description("MTMReportSummary")> MTMReportSummary = 19283
        <Description("NseFnoSummaryNew")> NseFnoSummaryNew = 19284
        <Description("OverallCashsummaryNew")> OverallCashsummaryNew = 19285
        ''' <summary>
        ''' 19286. The Description reads "LoginToPinter" rather than the member name, so a lookup by
        ''' that text must use its spelling.
        ''' </summary>
        <Description("LoginToPinter")> LoginToPointer = 19286
        <Description("ChgPointerPwd")> ChgPointerPwd = 19287
        <Description("VerifyOrder_Pointer")> VerifyOrder_Pointer = 19288
        <Description("PointerMSG")> PointerMSG = 19289
        <Description("ScripConcentration")> ScripConcentration = 19290
        ''' <summary>
        ''' 19291 to 19299 all carry the Description "NewPriviNex". So do NewPriviNexProc3,
        ''' NewPriviNexReverse1, NewPriviNexReverse2, PriviNexStatus and NewPriviNexM2M further on.
        ''' </summary>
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
        ''' <summary>
        ''' 19302 is shared with TwoThreeLegReport below, and both have the Description
        ''' "TwoThreeLegReport".
        ''' </summary>
        <Description("TwoThreeLegReport")> TwoThreeLeg = 19302
        <Description("TwoThreeLegReport")> TwoThreeLegReport = 19302
        <Description("CombineMarginReport")> CombineMarginReport = 19303
        ''' <summary>
        ''' 19304 and AgeingNewReport1 (19306) share "AGEINGReport", with AntimoneyLaundering
        ''' between them at 19305.
        ''' </summary>
        <Description("AGEINGReport")> AgeingNewReport = 19304
        <Description("AntimoneyLaundering")> AntimoneyLaundering = 19305
        <Description("AGEINGReport")> AgeingNewReport1 = 19306
        <Description("CustomerLastTrade")> CustomerLastTrade1 = 19307
        ''' <summary>
        ''' 19308 and 19309 share the Description "UnPledgeReportI". OptionGreek and
        ''' OptionGreekPortFolio (19310 and 19311) likewise share "OptionGreek".
        ''' </summary>
        <Description("UnPledgeReportI")> UnPledgeReportI = 19308
        <Description("UnPledgeReportI")> UnPledgeReportDetails = 19309
        <Description("OptionGreek")> OptionGreek = 19310
        <Description("OptionGreek")> OptionGreekPortFolio = 19311
        ''' <summary>
        ''' 19312 carries "CombineMarginReport", the Description of CombineMarginReport (19303).
        ''' </summary>
        <Description("CombineMarginReport")> UserDefComMargin = 19312
        <Description("PledgeReportV")> PledgeReportV = 19313
        <Description("RiskManager")> RiskManager = 19314
        <Description("RiskViewer")> RiskViewer = 19315
        <Description("NewPriviNex")> NewPriviNexProc3 = 19316
        <Description("NewPriviNex")> NewPriviNexReverse1 = 19317
        <Description("NewPriviNex")> NewPriviNexReverse2 = 19318
        ''' <summary>
        ''' 19319 carries "PledgeReportV", the Description of PledgeReportV (19313). PriviNexStatus
        ''' next carries "NewPriviNex".
        ''' </summary>
        <Description("PledgeReportV")> PledgeReportStatus = 19319
        <Description("NewPriviNex")> PriviNexStatus = 19320
        ''' <summary>
        ''' 19321 and 19322 share "BSESXM2MSummary". NSEBSESummary and its details (19323 and 19324)
        ''' likewise share one text.
        ''' </summary>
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
        ''' <summary>
        ''' 19333 is shared with CommCombinedTurnOver below.
        ''' </summary>
        <Description("CommodityTurnOver")> CommodityTurnOver = 19333
        <Description("CommCombinedTurnOver")> CommCombinedTurnOver = 19333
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
        ''' <summary>
        ''' 19342 is shared with GlobalSurveillance below.
        ''' </summary>
        <Description("GlobalServ")> GlobalServ = 19342
        <Description("GlobalSurveillance")> GlobalSurveillance = 19342
        <Description("GlobalServDetails")> GlobalServDetails = 19343
        <Description("CommodityMTF")> CommodityMTF = 19344
        <Description("CombineMargin2")> CombineMargin2 = 19345
        <Description("RiskManagement")> RiskManagement = 19346
        ''' <summary>
        ''' 19347 is shared with MeltelorRMS below.
        ''' </summary>
        <Description("MeltelorRMSReport")> MeltelorRMSReport = 19347
        <Description("MeltelorRMS")> MeltelorRMS = 19347
        <Description("MeltelorRMSDetails")> MeltelorRMSDetails = 19348
        <Description("DebitClientTrading ")> DebitClientTrading = 19349
        <Description("DebitClientTradingDetails")> DebitClientTradingDetails = 19350
        ''' <summary>
        ''' 19351 is shared with CmpCLPosnBODTMNEW below.
        ''' </summary>
        <Description("CLPosnBODTMNew")> CLPosnBODTMNew = 19351
        <Description("CmpCLPosnBODTMNEW")> CmpCLPosnBODTMNEW = 19351
        ''' <summary>
        ''' 19352 carries the Description "NewPriviNex1", not the "NewPriviNex" of NewPriviNexM2M.
        ''' </summary>
        <Description("NewPriviNex1")> NewPriviNexM2M1 = 19352
        ''' <summary>
        ''' 19353 and 19354 each carry two names: MCXLiveMargin with MCXLiveMargins, and
        ''' NCDEXLiveMargin with NcdexLiveMargins.
        ''' </summary>
        <Description("MCX Live Margin")> MCXLiveMargin = 19353
        <Description("MCXLiveMargins")> MCXLiveMargins = 19353
        <Description("NCDEX Live Margin")> NCDEXLiveMargin = 19354
        <Description("NcdexLiveMargins")> NcdexLiveMargins = 19354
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
        ''' <summary>
        ''' 19366 is shared with VenClientPosition below.
        ''' </summary>
        <Description("VenClientPosn")> VenClientPosn = 19366
        <Description("VenClientPosition")> VenClientPosition = 19366
        <Description("AlertClientsFOTrade")> AlertClientsFOTrade = 19367
        <Description("NewMTMReport")> NewMTMReport = 19368
        <Description("VenScripConc")> VenScripConc = 19369
        <Description("ProcessScripConcentration")> ProcessScripConcentration = 19370
        ''' <summary>
        ''' 19371. CommodityTMReport (&amp;H3A3 = 931) is a separate code with a similar
        ''' Description.
        ''' </summary>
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
        ''' <summary>
        ''' 19388 is the highest value in this run. PriviNexCashMTM1 next starts at 20001.
        ''' </summary>
        <Description("DGCXAllEXCHSummary")> DGCXAllEXCHSummary = 19388
        ''' <summary>
        ''' 20001 to 20010 follow one by one.
        ''' </summary>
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
        <Description("AlertsGeneration")> AlertsGeneration = 50034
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
        ''' <summary>
        ''' 19425 and 19426 share "RaldavelNBFCReport". Quavetixreport (19444) likewise reuses
        ''' "DealMoneyReport" from 19427.
        ''' </summary>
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
        ''' <summary>
        ''' 19435. OnlineMonitor_BSEComm (19440) carries this same Description,
        ''' "OnlineMonitor_NSEComm".
        ''' </summary>
        <Description("OnlineMonitor_NSEComm")> OnlineMonitor_NSEComm = 19435
        <Description("BseCommClientPosition")> BseCommClientPosition = 19436
        <Description("BseCommAllClientPosnWithBodNew")> BseCommAllClientPosnWithBodNew = 19437
        <Description("OmmOITMOIV_BSEComm")> OmmOITMOIV_BSEComm = 19438
        <Description("OmmOIClientWise_BSEComm")> OmmOIClientWise_BSEComm = 19439
        <Description("OnlineMonitor_NSEComm")> OnlineMonitor_BSEComm = 19440
        <Description("SquareOfReport")> SquareOfReport = 19441
        <Description("SquareOfReportDetails")> SquareOfReportDetails = 19442
        ''' <summary>
        ''' 19443 carries "PMLAReport", which is not its name. PMLAUPPER and PMLALOWER (19452 and
        ''' 19453) have the mixed-case texts "PMLAUpper" and "PMLALower".
        ''' </summary>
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
        ''' <summary>
        ''' 19458 carries "Report3", the Description of Report3 (19457). No member has 19459, which
        ''' falls before ExchangeMaster (19460).
        ''' </summary>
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
        ''' <summary>
        ''' 19469 has the Description "Report4Details", and Report4Details2 (19470) has
        ''' "Report4Details1", so each text is one number off its name.
        ''' </summary>
        <Description("Report4Details")> Report4Details1 = 19469
        <Description("Report4Details1")> Report4Details2 = 19470
        <Description("Report6")> Report6 = 19471
        ''' <summary>
        ''' 19472 is shared with UserDefinedReportNew below.
        ''' </summary>
        <Description("DynamicReport")> DynamicReport = 19472
        <Description("UserDefinedReportNew")> UserDefinedReportNew = 19472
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
        ''' <summary>
        ''' 19500 is shared with FNOPeakMarginReport below and with PeakMarginReport among the codes
        ''' from 20100 up, so three names meet at 19500.
        ''' </summary>
        <Description("PeakMarginReportNew")> PeakMarginReportNew = 19500
        <Description("FNOPeakMarginReport")> FNOPeakMarginReport = 19500
        <Description("CombinedReportDetails3")> CombinedReportDetails3 = 19501
        <Description("CASHNONCASHREPORT")> CASHNONCASHREPORT = 19502
        <Description("CASHNONCASHREPORTDETAILS")> CASHNONCASHREPORTDETAILS = 19503
        <Description("SegmentASMGSMReport")> SegmentASMGSMReport = 19504
        ''' <summary>
        ''' 19505 is shared with DorlalixMarginShortFallNewReport below.
        ''' </summary>
        <Description("VenMarginShortFallNew")> VenMarginShortFallNew = 19505
        <Description("DorlalixMarginShortFallNewReport")> DorlalixMarginShortFallNewReport = 19505
        <Description("TurnOverNewReport")> TurnOverNewReport = 19506
        <Description("PaytmOnlineRiskReport")> PaytmOnlineRiskReport = 19507
        <Description("PaytmOnlineRiskReportDetails")> PaytmOnlineRiskReportDetails = 19508
        <Description("MarginCollateralSummary")> MarginCollateralSummary = 19509
        <Description("MarginCollateralSummaryDetails")> MarginCollateralSummaryDetails = 19510
        ''' <summary>
        ''' 19511 is shared with LiveMgnUtilization below.
        ''' </summary>
        <Description("MarginUtilizationReport")> MarginUtilizationReport = 19511
        <Description("LiveMgnUtilization")> LiveMgnUtilization = 19511
        <Description("RelianceClientRefNoReport")> RelianceClientRefNoReport = 19512
        ''' <summary>
        ''' 19513 is shared with ScripWisePhysicalDeliveryDetails below.
        ''' ScripWisePhysicalDeliveryReportDetails is 19514.
        ''' </summary>
        <Description("ScripWisePhysicalDeliveryReport")> ScripWisePhysicalDeliveryReport = 19513
        <Description("ScripWisePhysicalDeliveryDetails")> ScripWisePhysicalDeliveryDetails = 19513
        <Description("ScripWisePhysicalDeliveryReportDetails")> ScripWisePhysicalDeliveryReportDetails = 19514
        ''' <summary>
        ''' 19515 is also the value of CashPeakMarginReport in the list from 20100 up.
        ''' </summary>
        <Description("CashPeakMarginReportNew")> CashPeakMarginReportNew = 19515
        ''' <summary>
        ''' 19516 is shared with CombinePeakMarginReport below.
        ''' </summary>
        <Description("CombinePeakMgnReport")> CombinePeakMgnReport = 19516
        <Description("CombinePeakMarginReport")> CombinePeakMarginReport = 19516
        <Description("CombinePeakMgnReportDetails")> CombinePeakMgnReportDetails = 19517
        <Description("PaytmOnlineRiskReportNew")> PaytmOnlineRiskReportNew = 19518
        <Description("ArbitrageReport1File")> ArbitrageReport1File = 19519
        ''' <summary>
        ''' 19520 is shared with FileUploadStatusReport below.
        ''' </summary>
        <Description("FileUploadStatus")> FileUploadStatus = 19520
        <Description("FileUploadStatusReport")> FileUploadStatusReport = 19520
        <Description("ArbitrageDealerIDUpdateRequrest")> ArbitrageDealerIDUpdateRequrest = 19521
        ''' <summary>
        ''' The Descriptions of 19522 and 19523 end in "Requrest" while the member names do not, so
        ''' a lookup by text must use that spelling.
        ''' </summary>
        <Description("LongShortRollOverReportRequrest")> LongShortRollOverReport = 19522
        <Description("LongShortRollOverReportDetailsRequrest")> LongShortRollOverReportDetails = 19523
        <Description("LongShortRollOverReportTagging")> LongShortRollOverReportTagging = 19524
        ''' <summary>
        ''' 19525 is shared with BlockingUnBlockingFileGalvetro below.
        ''' </summary>
        <Description("BlockingUnBlockingFileCreation")> BlockingUnBlockingFileCreation = 19525
        <Description("BlockingUnBlockingFileGalvetro")> BlockingUnBlockingFileGalvetro = 19525
        <Description("BlockingUnBlockingFileCreationOnServer")> BlockingUnBlockingFileCreationOnServer = 19526
        ''' <summary>
        ''' 19527 is shared with ABODLiveMrgLimit below.
        ''' </summary>
        <Description("AllSegBODLiveMarginLimit")> AllSegBODLiveMarginLimit = 19527
        <Description("ABODLiveMrgLimit")> ABODLiveMrgLimit = 19527
        <Description("AllSegBODLiveMarginLimitUpdate")> AllSegBODLiveMarginLimitUpdate = 19528
        ''' <summary>
        ''' Apart from ArbitrageReport11 (35000), no member lies between the 21000s and these five
        ''' codes, 30001 to 30005.
        ''' </summary>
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
        ''' <summary>
        ''' 5510. LongShortReport_Util (5507) and LongShortReportUtilWithErrorMessage (20986) are
        ''' separate codes.
        ''' </summary>
        <Description("ClientRemarkSegment")> ClientRemarkSegment = 5510
        ''' <summary>
        ''' 19529 and 19530 continue from AllSegBODLiveMarginLimitUpdate (19528).
        ''' </summary>
        <Description("DynamicReportDt")> DynamicReportDt = 19529
        <Description("DynamicReportAction")> DynamicReportAction = 19530
        ''' <summary>
        ''' Codes the client (and its utility forms, the SPAN library) name that the list above lacks.
        ''' Each has its own value from 20100 up, except five reply codes whose number the client's
        ''' reply router already handles under another name (OptionPremium 30, M2MFnoSummaryV 197,
        ''' LongShort 401, PeakMarginReport 19500, CashPeakMarginReport 19515).
        ''' </summary>
        <Description("ABN_MONEY_POSN_BODMargin")> ABN_MONEY_POSN_BODMargin = 20100
        <Description("ABN_MONEY_POSN_CASHFNO")> ABN_MONEY_POSN_CASHFNO = 20101
        <Description("ABN_MONEY_POSN_FNO")> ABN_MONEY_POSN_FNO = 20102
        <Description("ABN_MONEY_POSN_M2M")> ABN_MONEY_POSN_M2M = 20103
        <Description("ACE_ALL_CL_POSN_WITH_BOD")> ACE_ALL_CL_POSN_WITH_BOD = 20104
        <Description("ACE_ALL_TRADES")> ACE_ALL_TRADES = 20105
        <Description("ACE_CL_POSN_WITH_BOD")> ACE_CL_POSN_WITH_BOD = 20106
        <Description("ACE_CL_WISE_TERMINAL_TRD")> ACE_CL_WISE_TERMINAL_TRD = 20107
        <Description("ACE_CL_WISE_TRADES")> ACE_CL_WISE_TRADES = 20108
        <Description("ACE_LATEST_SPAN")> ACE_LATEST_SPAN = 20109
        <Description("ACE_SUMMARY")> ACE_SUMMARY = 20110
        <Description("ACE_TERMINAL_TRD")> ACE_TERMINAL_TRD = 20111
        <Description("ACEALLCLBODPOSN")> ACEALLCLBODPOSN = 20112
        <Description("ACECLPOSNWITHBOD")> ACECLPOSNWITHBOD = 20113
        <Description("ADDCLIENTPOSITIONLIMIT")> ADDCLIENTPOSITIONLIMIT = 20114
        <Description("AgeingReportNew")> AgeingReportNew = 20115
        <Description("AGRINONAGRI_REPORT")> AGRINONAGRI_REPORT = 20116
        <Description("AlertsForm")> AlertsForm = 20117
        <Description("ALL_BSE_BSE_COMM_POSN_NEW")> ALL_BSE_BSE_COMM_POSN_NEW = 20118
        ''' <summary>
        ''' 20119. These upper-case names have values separate from the older mixed-case ones, such
        ''' as AllCash (&amp;H115).
        ''' </summary>
        <Description("ALL_CASH")> ALL_CASH = 20119
        <Description("ALL_CASH_II")> ALL_CASH_II = 20120
        <Description("ALL_CASH_QTY")> ALL_CASH_QTY = 20121
        <Description("ALL_FNO")> ALL_FNO = 20122
        <Description("ALL_FNO_QTY")> ALL_FNO_QTY = 20123
        <Description("ALL_FNO_QTY_NSECU")> ALL_FNO_QTY_NSECU = 20124
        <Description("ALL_INTRACASH_QTY")> ALL_INTRACASH_QTY = 20125
        <Description("ALL_INTRACASH_QTY_NSECU")> ALL_INTRACASH_QTY_NSECU = 20126
        <Description("ALL_INTRAFNOMCXSX_QTY")> ALL_INTRAFNOMCXSX_QTY = 20127
        <Description("ALL_INTRAFNOMCXSX_QTY_NSECU")> ALL_INTRAFNOMCXSX_QTY_NSECU = 20128
        <Description("ALL_INTRAMCXSXCASH_QTY")> ALL_INTRAMCXSXCASH_QTY = 20129
        <Description("ALL_INTRAMCXSXCASH_QTY_NSECU")> ALL_INTRAMCXSXCASH_QTY_NSECU = 20130
        <Description("ALL_INTRAMCXSXFNOQTY")> ALL_INTRAMCXSXFNOQTY = 20131
        <Description("ALL_INTRAMCXSXFNOQTY_NSECU")> ALL_INTRAMCXSXFNOQTY_NSECU = 20132
        <Description("ALL_INTRAQTY_FNO")> ALL_INTRAQTY_FNO = 20133
        <Description("ALL_INTRAQTY_FNO_NSECU")> ALL_INTRAQTY_FNO_NSECU = 20134
        <Description("ALL_MCX_FNO_QTY")> ALL_MCX_FNO_QTY = 20135
        <Description("ALL_MCX_POSN_NEW")> ALL_MCX_POSN_NEW = 20136
        <Description("ALL_MCX_POSN_NEW_OFFLINE")> ALL_MCX_POSN_NEW_OFFLINE = 20137
        <Description("ALL_MCXSX_FNO")> ALL_MCXSX_FNO = 20138
        <Description("ALL_MCXSX_FNO_QTY")> ALL_MCXSX_FNO_QTY = 20139
        <Description("ALL_NCDEX_POSN_NEW")> ALL_NCDEX_POSN_NEW = 20140
        <Description("ALL_NSE_BSE_COMM_POSN_NEW")> ALL_NSE_BSE_COMM_POSN_NEW = 20141
        ''' <summary>
        ''' 20142. AllPosn (&amp;H114 = 276) and ALL_POSN, and likewise AllPosnNew (&amp;H302 = 770)
        ''' and ALL_POSN_NEW (20143), are different values despite matching names.
        ''' </summary>
        <Description("ALL_POSN")> ALL_POSN = 20142
        <Description("ALL_POSN_NEW")> ALL_POSN_NEW = 20143
        <Description("ALL_POSN_NSECURR")> ALL_POSN_NSECURR = 20144
        <Description("ALL_SEG_BR_WISE_TO")> ALL_SEG_BR_WISE_TO = 20145
        <Description("ALL_SEGMENT_CLPOSN")> ALL_SEGMENT_CLPOSN = 20146
        <Description("ALL_SEGMENT_COMBINED_REPORT")> ALL_SEGMENT_COMBINED_REPORT = 20147
        <Description("ALL_SEGMENT_GGROSS_MARGIN")> ALL_SEGMENT_GGROSS_MARGIN = 20148
        <Description("ALLCASH_QTY_DOESNTMATCH_CLAUSE_44")> ALLCASH_QTY_DOESNTMATCH_CLAUSE_44 = 20149
        <Description("ALLCASH_QTY_MATCHWITH_CLAUSE_44")> ALLCASH_QTY_MATCHWITH_CLAUSE_44 = 20150
        <Description("ALLCASHNSECU")> ALLCASHNSECU = 20151
        <Description("ALLCLBODPosn")> ALLCLBODPosn = 20152
        <Description("ALLFNO_QTY")> ALLFNO_QTY = 20153
        <Description("allfnoqty_nsecurr")> allfnoqty_nsecurr = 20154
        <Description("ALLINTRA_QTY")> ALLINTRA_QTY = 20155
        <Description("ALLINTRA_QTY_NSECU")> ALLINTRA_QTY_NSECU = 20156
        <Description("ALLINTRABSE_QTY")> ALLINTRABSE_QTY = 20157
        <Description("ALLINTRABSE_QTY_NSECU")> ALLINTRABSE_QTY_NSECU = 20158
        <Description("ALLINTRACASH_QTY")> ALLINTRACASH_QTY = 20159
        <Description("ALLINTRACASH_QTY_NSECU")> ALLINTRACASH_QTY_NSECU = 20160
        <Description("ALLINTRAFNO_QTY")> ALLINTRAFNO_QTY = 20161
        <Description("ALLINTRAFNO_QTY_NSECU")> ALLINTRAFNO_QTY_NSECU = 20162
        <Description("ALLINTRAFNO_QTY_NSECURR")> ALLINTRAFNO_QTY_NSECURR = 20163
        <Description("ALLINTRANSE_QTY")> ALLINTRANSE_QTY = 20164
        <Description("ALLINTRANSE_QTY_NSECU")> ALLINTRANSE_QTY_NSECU = 20165
        <Description("allmcxfnoqty_nsecurr")> allmcxfnoqty_nsecurr = 20166
        <Description("allmcxsxfnoqty")> allmcxsxfnoqty = 20167
        <Description("AllNCMB_CL_POS_BOD")> AllNCMB_CL_POS_BOD = 20168
        <Description("ALLPOSN_MATCHWITH_CLAUSE44")> ALLPOSN_MATCHWITH_CLAUSE44 = 20169
        <Description("ALLPOSNNSECUR")> ALLPOSNNSECUR = 20170
        <Description("AllSegmentGrossMargin")> AllSegmentGrossMargin = 20171
        <Description("ALM_FNO_SHORT")> ALM_FNO_SHORT = 20172
        <Description("ALMBODMARGINREPORT")> ALMBODMARGINREPORT = 20173
        <Description("ALMCASHFNOREPORT")> ALMCASHFNOREPORT = 20174
        <Description("ALMCONSOLI")> ALMCONSOLI = 20175
        <Description("ALMETIA_FNO_SUMMARY")> ALMETIA_FNO_SUMMARY = 20176
        <Description("AlmFnoReport")> AlmFnoReport = 20177
        <Description("ALMFNOSHORTAGE")> ALMFNOSHORTAGE = 20178
        <Description("ALMM2MREPORT")> ALMM2MREPORT = 20179
        <Description("ALP_CONSOLIDATED_POSN")> ALP_CONSOLIDATED_POSN = 20180
        <Description("ALVOMEX_COMB_M2M_REPORT")> ALVOMEX_COMB_M2M_REPORT = 20181
        <Description("ALVOMEX_COMB_M2M_REPORT_NEW")> ALVOMEX_COMB_M2M_REPORT_NEW = 20182
        <Description("ALVOMEX_M2M_FNO_SUMMARY2")> ALVOMEX_M2M_FNO_SUMMARY2 = 20183
        <Description("ALVOMEX_M2M_RPT3")> ALVOMEX_M2M_RPT3 = 20184
        <Description("ALVOMEX_M2M_RPT3_NEW")> ALVOMEX_M2M_RPT3_NEW = 20185
        <Description("AR_ALLSEGMENT_POSN")> AR_ALLSEGMENT_POSN = 20186
        <Description("AR_CASH_FNO")> AR_CASH_FNO = 20187
        <Description("AR_GALVETRO_REPORT")> AR_GALVETRO_REPORT = 20188
        <Description("ARBITRAGE_REPORT_I")> ARBITRAGE_REPORT_I = 20189
        <Description("ARBITRAGE_REPORT_I_LIMIT_MARGIN")> ARBITRAGE_REPORT_I_LIMIT_MARGIN = 20190
        <Description("ARBITRAGE_REPORT_I_NEW")> ARBITRAGE_REPORT_I_NEW = 20191
        <Description("ARBITRAGE_REPORT_I_SECTORWISE")> ARBITRAGE_REPORT_I_SECTORWISE = 20192
        <Description("ARBITRAGE_REPORT_II")> ARBITRAGE_REPORT_II = 20193
        <Description("ARBITRAGE_REPORTIX")> ARBITRAGE_REPORTIX = 20194
        <Description("ARBITRAGE_REPORTVI")> ARBITRAGE_REPORTVI = 20195
        <Description("ARBITRAGE_REPORTVII")> ARBITRAGE_REPORTVII = 20196
        <Description("ARBITRAGE_REPORTVIII")> ARBITRAGE_REPORTVIII = 20197
        <Description("ARBITRAGE_RPT3")> ARBITRAGE_RPT3 = 20198
        <Description("ARBITRAGE_RPT3_SEPARATE")> ARBITRAGE_RPT3_SEPARATE = 20199
        <Description("ARBITRAGE_RPT3_USD")> ARBITRAGE_RPT3_USD = 20200
        <Description("ARBITRAGE_RPT4")> ARBITRAGE_RPT4 = 20201
        <Description("ARBITRAGE_RPT6")> ARBITRAGE_RPT6 = 20202
        <Description("ARBITRAGE_RPTDETAIL")> ARBITRAGE_RPTDETAIL = 20203
        <Description("ARBITRAGE_RPTSEPARATE_USD")> ARBITRAGE_RPTSEPARATE_USD = 20204
        <Description("ArbitrageReportAllSeg_ClientGroupWise")> ArbitrageReportAllSeg_ClientGroupWise = 20205
        <Description("ArbitrageReportCashFNO_ClientGroupWise")> ArbitrageReportCashFNO_ClientGroupWise = 20206
        <Description("ArbitrageReportCashFNO_ClientGroupWise_SectorWise_GroupWise")> ArbitrageReportCashFNO_ClientGroupWise_SectorWise_GroupWise = 20207
        <Description("ArbitrageReportCashFNO_ClientGroupWise_SectorWise_GroupWise_NSE")> ArbitrageReportCashFNO_ClientGroupWise_SectorWise_GroupWise_NSE = 20208
        <Description("ArbitrageReportClientGroupWise")> ArbitrageReportClientGroupWise = 20209
        <Description("ArbitrageReportClientGroupWise_SectorWise_BULK")> ArbitrageReportClientGroupWise_SectorWise_BULK = 20210
        <Description("ArbitrageReportClientGroupWise_SectorWiseBulk")> ArbitrageReportClientGroupWise_SectorWiseBulk = 20211
        <Description("ArbitrageReportNsefnoNew")> ArbitrageReportNsefnoNew = 20212
        <Description("ARBITRAGERPT6")> ARBITRAGERPT6 = 20213
        <Description("ARBITRAGERPT6_NEWSCRIPWISE_NEW")> ARBITRAGERPT6_NEWSCRIPWISE_NEW = 20214
        <Description("ARReportNsefno")> ARReportNsefno = 20215
        <Description("ARReportNsefno4")> ARReportNsefno4 = 20216
        <Description("ARReportNsefno5")> ARReportNsefno5 = 20217
        <Description("AZCAT_REPORT")> AZCAT_REPORT = 20218
        <Description("AZCategory")> AZCategory = 20219
        <Description("BACK_OFFICE_ALLTRADES")> BACK_OFFICE_ALLTRADES = 20220
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT = 20221
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_ALLSEG")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_ALLSEG = 20222
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_COMM")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_COMM = 20223
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_COMM_NSE_BSE")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_COMM_NSE_BSE = 20224
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_CURRENCY")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_CURRENCY = 20225
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_MCX")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_MCX = 20226
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_MCXSX")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_MCXSX = 20227
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_NCDEX")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_NCDEX = 20228
        <Description("BACK_OFFICE_PEAKMARGIN_SNAPSHOT_NSECURR")> BACK_OFFICE_PEAKMARGIN_SNAPSHOT_NSECURR = 20229
        <Description("BAN_COMMODITY")> BAN_COMMODITY = 20230
        <Description("BAN_SCRIPS_SUMMARY")> BAN_SCRIPS_SUMMARY = 20231
        <Description("BAN_SCRIPS_TRADES")> BAN_SCRIPS_TRADES = 20232
        <Description("BAN_SECURITIES")> BAN_SECURITIES = 20233
        <Description("BAN_SECURITIES_NSE")> BAN_SECURITIES_NSE = 20234
        <Description("BANCCOMCASHFNOSUMM")> BANCCOMCASHFNOSUMM = 20235
        <Description("BANCCOMCASHFNOTRD")> BANCCOMCASHFNOTRD = 20236
        <Description("BangCommoditySummary")> BangCommoditySummary = 20237
        <Description("BangCurrencySummary")> BangCurrencySummary = 20238
        <Description("BankDetails")> BankDetails = 20239
        <Description("Banscripprocess")> Banscripprocess = 20240
        <Description("BANSCRIPSUMM")> BANSCRIPSUMM = 20241
        <Description("BANSCRIPTRADS")> BANSCRIPTRADS = 20242
        <Description("BILL_DETAILS_DAILY")> BILL_DETAILS_DAILY = 20243
        <Description("BIZ_IPSTA_ALL_POSN")> BIZ_IPSTA_ALL_POSN = 20244
        <Description("BMESCRIPSTRADES")> BMESCRIPSTRADES = 20245
        <Description("BO_CLIENT_DETAILS")> BO_CLIENT_DETAILS = 20246
        <Description("BO_CLIENT_DETAILS_NBFC")> BO_CLIENT_DETAILS_NBFC = 20247
        <Description("BO_CLIENT_DETAILS_NBFC_NEW")> BO_CLIENT_DETAILS_NBFC_NEW = 20248
        <Description("BO_CLIENT_DETAILS_NEW")> BO_CLIENT_DETAILS_NEW = 20249
        <Description("BO_PEAKMGN_SNAP_ALLSEG_USD")> BO_PEAKMGN_SNAP_ALLSEG_USD = 20250
        <Description("BO_PEAKMGN_SNAP_COMM_USD")> BO_PEAKMGN_SNAP_COMM_USD = 20251
        <Description("BO_PEAKMGN_SNAP_CURR_USD")> BO_PEAKMGN_SNAP_CURR_USD = 20252
        <Description("BOFOACommitRemarks")> BOFOACommitRemarks = 20253
        <Description("BothReqApproveByHo")> BothReqApproveByHo = 20254
        <Description("BPTCDEqOptionMTM")> BPTCDEqOptionMTM = 20255
        <Description("BPTFNOREPORT_NEW")> BPTFNOREPORT_NEW = 20256
        <Description("BPTNBFC")> BPTNBFC = 20257
        <Description("BPTPOSNDETAILS")> BPTPOSNDETAILS = 20258
        <Description("BPTSURVEYREPORT")> BPTSURVEYREPORT = 20259
        <Description("BR_COMMODITY_SUMMARY_MCX")> BR_COMMODITY_SUMMARY_MCX = 20260
        <Description("BR_COMMODITY_SUMMARY_MCXNCDEX")> BR_COMMODITY_SUMMARY_MCXNCDEX = 20261
        <Description("BR_COMMODITY_SUMMARY_NCDEX")> BR_COMMODITY_SUMMARY_NCDEX = 20262
        <Description("BR_LED_BAL")> BR_LED_BAL = 20263
        <Description("BR_LED_BAL_COMM")> BR_LED_BAL_COMM = 20264
        <Description("BR_LED_BAL_COMM_USD")> BR_LED_BAL_COMM_USD = 20265
        <Description("BR_LEDBAL_CURR_NSE")> BR_LEDBAL_CURR_NSE = 20266
        <Description("BR_LEDBAL_MCX_CURR")> BR_LEDBAL_MCX_CURR = 20267
        <Description("BR_LEDBAL_MCX_CURR_NSE_BSE")> BR_LEDBAL_MCX_CURR_NSE_BSE = 20268
        <Description("BR_LEDBAL_MCX_CURR_USD")> BR_LEDBAL_MCX_CURR_USD = 20269
        <Description("BR_LEDBAL_MCXSX_CURR")> BR_LEDBAL_MCXSX_CURR = 20270
        <Description("BR_LEDBAL_MCXSX_CURR_NSE_BSE")> BR_LEDBAL_MCXSX_CURR_NSE_BSE = 20271
        <Description("BR_LEDBAL_MCXSX_CURR_USD")> BR_LEDBAL_MCXSX_CURR_USD = 20272
        <Description("BR_LEDBAL_NCDEX_CURR")> BR_LEDBAL_NCDEX_CURR = 20273
        <Description("BR_LEDBAL_NCDEX_CURR_NSE_BSE")> BR_LEDBAL_NCDEX_CURR_NSE_BSE = 20274
        <Description("BR_LEDBAL_NCDEX_CURR_USD")> BR_LEDBAL_NCDEX_CURR_USD = 20275
        <Description("BR_NETMARGIN")> BR_NETMARGIN = 20276
        <Description("Branch_Stock_Pledge_Details")> Branch_Stock_Pledge_Details = 20277
        <Description("BRANCHINFO_REQUEST")> BRANCHINFO_REQUEST = 20278
        <Description("BranchWiseSummary")> BranchWiseSummary = 20279
        <Description("BranchWiseSummaryNew")> BranchWiseSummaryNew = 20280
        <Description("BRLEDBAL_CURR_NSE_BSE")> BRLEDBAL_CURR_NSE_BSE = 20281
        <Description("BRLEDBAL_CURR_USD")> BRLEDBAL_CURR_USD = 20282
        <Description("BRNCH_SUM_BSENSECOMB")> BRNCH_SUM_BSENSECOMB = 20283
        <Description("BRNCH_SUM_NSENSECOMB")> BRNCH_SUM_NSENSECOMB = 20284
        <Description("BRWISE_OBLIGATION_CM_ALL")> BRWISE_OBLIGATION_CM_ALL = 20285
        <Description("BRWISE_OBLIGATION_CM_BRCODE")> BRWISE_OBLIGATION_CM_BRCODE = 20286
        <Description("BRWISE_SCRIPCONCEN_REPORT")> BRWISE_SCRIPCONCEN_REPORT = 20287
        <Description("BRWISE_SUMMARY_BFNO")> BRWISE_SUMMARY_BFNO = 20288
        <Description("BRWISE_SUMMARY_BFNO_M2M")> BRWISE_SUMMARY_BFNO_M2M = 20289
        <Description("BRWISE_SUMMARY_BFNO_MCX")> BRWISE_SUMMARY_BFNO_MCX = 20290
        <Description("BRWISE_SUMMARY_BSE")> BRWISE_SUMMARY_BSE = 20291
        <Description("BRWISE_SUMMARY_NFNO")> BRWISE_SUMMARY_NFNO = 20292
        <Description("BRWISE_SUMMARY_NFNO_M2M")> BRWISE_SUMMARY_NFNO_M2M = 20293
        <Description("BRWISE_SUMMARY_NFNO_MCX")> BRWISE_SUMMARY_NFNO_MCX = 20294
        <Description("BRWISE_SUMMARY_NSE")> BRWISE_SUMMARY_NSE = 20295
        <Description("BrWisecashSumm")> BrWisecashSumm = 20296
        <Description("BrwiseLedgerBalHistory_BseCash")> BrwiseLedgerBalHistory_BseCash = 20297
        <Description("BrwiseLedgerBalHistory_BseCurr")> BrwiseLedgerBalHistory_BseCurr = 20298
        <Description("BrwiseLedgerBalHistory_CombinedCash")> BrwiseLedgerBalHistory_CombinedCash = 20299
        <Description("BrwiseLedgerBalHistory_CombinedFno")> BrwiseLedgerBalHistory_CombinedFno = 20300
        <Description("BrwiseLedgerBalHistory_McxCurr")> BrwiseLedgerBalHistory_McxCurr = 20301
        <Description("BrwiseLedgerBalHistory_NcdexCash")> BrwiseLedgerBalHistory_NcdexCash = 20302
        <Description("BrwiseLedgerBalHistory_NcdexComm")> BrwiseLedgerBalHistory_NcdexComm = 20303
        <Description("BrwiseLedgerBalHistory_NcdexCurr")> BrwiseLedgerBalHistory_NcdexCurr = 20304
        <Description("BrwiseLedgerBalHistory_NcdexFno")> BrwiseLedgerBalHistory_NcdexFno = 20305
        <Description("BrwiseLedgerBalHistory_NseCash")> BrwiseLedgerBalHistory_NseCash = 20306
        <Description("BrwiseLedgerBalHistory_NseCurr")> BrwiseLedgerBalHistory_NseCurr = 20307
        <Description("BrwiseLedgerBalHistory_NseFno")> BrwiseLedgerBalHistory_NseFno = 20308
        <Description("BRWISEOBLGTIONBYTO")> BRWISEOBLGTIONBYTO = 20309
        <Description("BRWISEOBLGTIONBYTONew")> BRWISEOBLGTIONBYTONew = 20310
        <Description("BrWiseSumm")> BrWiseSumm = 20311
        <Description("BSE_CASH_BRWISE_SUMM")> BSE_CASH_BRWISE_SUMM = 20312
        <Description("BSE_CASH_TERMINALWISE")> BSE_CASH_TERMINALWISE = 20313
        <Description("BSE_CASH_TRADES")> BSE_CASH_TRADES = 20314
        <Description("BSE_CASH_TRADES_NIT")> BSE_CASH_TRADES_NIT = 20315
        <Description("BSE_CURRENCY_LATESTSPAN")> BSE_CURRENCY_LATESTSPAN = 20316
        <Description("BSE_FNO_LATEST_SPAN")> BSE_FNO_LATEST_SPAN = 20317
        <Description("BSE_FNO_SUM")> BSE_FNO_SUM = 20318
        <Description("BSE_FNO_SUMMARY2")> BSE_FNO_SUMMARY2 = 20319
        <Description("BSE_FNO_SUMMARY3")> BSE_FNO_SUMMARY3 = 20320
        <Description("BSE_FNO_SUMMARY5")> BSE_FNO_SUMMARY5 = 20321
        <Description("BSE_FNO_TRADES")> BSE_FNO_TRADES = 20322
        <Description("BSE_GRPWISE_CASH_QTY")> BSE_GRPWISE_CASH_QTY = 20323
        <Description("BSE_GRPWISE_CASH_QTY_II")> BSE_GRPWISE_CASH_QTY_II = 20324
        <Description("BSE_GRPWISE_CASH_QTY_III")> BSE_GRPWISE_CASH_QTY_III = 20325
        <Description("BSE_NBFC_COMM_ALL_CLPOSN_WITH_BOD")> BSE_NBFC_COMM_ALL_CLPOSN_WITH_BOD = 20326
        <Description("BSE_PRDTYPEWISE_COMBINED_COMM")> BSE_PRDTYPEWISE_COMBINED_COMM = 20327
        <Description("BSE_SCRIP_DATA")> BSE_SCRIP_DATA = 20328
        <Description("BSE_SCRIP_DATA_II")> BSE_SCRIP_DATA_II = 20329
        <Description("BSEBRGRPWISECASHQTY")> BSEBRGRPWISECASHQTY = 20330
        <Description("BSEBRWISECASHQTY")> BSEBRWISECASHQTY = 20331
        <Description("BSECASH_SUMMARY")> BSECASH_SUMMARY = 20332
        <Description("BseCashClientTerminal")> BseCashClientTerminal = 20333
        <Description("BSECASHONLYTRADES")> BSECASHONLYTRADES = 20334
        <Description("BseCashSummary")> BseCashSummary = 20335
        <Description("BSECASHTO")> BSECASHTO = 20336
        <Description("BSECOMBSE_SUMMARY")> BSECOMBSE_SUMMARY = 20337
        <Description("BSECOMMAllClientPositionBODWISE")> BSECOMMAllClientPositionBODWISE = 20338
        <Description("BSECOMMLouBroLatestSpan")> BSECOMMLouBroLatestSpan = 20339
        <Description("BSECOMMOnlineMonitor")> BSECOMMOnlineMonitor = 20340
        <Description("BseCurrAllClientPositionwithBOD_BODWISE")> BseCurrAllClientPositionwithBOD_BODWISE = 20341
        <Description("BseCurrAllTrade")> BseCurrAllTrade = 20342
        <Description("BseCurrClientPositionwithBOD")> BseCurrClientPositionwithBOD = 20343
        <Description("BseCurrClientPositionwithBOD_BODWISE")> BseCurrClientPositionwithBOD_BODWISE = 20344
        <Description("BseCurrClWiseTrade")> BseCurrClWiseTrade = 20345
        <Description("BSECurrLatestSPAN")> BSECurrLatestSPAN = 20346
        <Description("BSECURRM2MSUMMARY")> BSECURRM2MSUMMARY = 20347
        <Description("BseCurrTerminalSummary")> BseCurrTerminalSummary = 20348
        <Description("BSEFNOTRADES")> BSEFNOTRADES = 20349
        <Description("BSEGRPWISECASHQTY")> BSEGRPWISECASHQTY = 20350
        <Description("BSEM2MFnoSummaryIII")> BSEM2MFnoSummaryIII = 20351
        <Description("BSEM2MFnoSummaryV")> BSEM2MFnoSummaryV = 20352
        <Description("BSESX_ALL_CLPOSN")> BSESX_ALL_CLPOSN = 20353
        <Description("BSESX_ALL_CLTRADES")> BSESX_ALL_CLTRADES = 20354
        <Description("BSESX_APP_POSN")> BSESX_APP_POSN = 20355
        <Description("BSESX_SCRIPWISE_MARKET")> BSESX_SCRIPWISE_MARKET = 20356
        <Description("BSESX_TERMINAL")> BSESX_TERMINAL = 20357
        <Description("BSESX_TERMINAL_SUMMARY")> BSESX_TERMINAL_SUMMARY = 20358
        <Description("BULK_DEAL")> BULK_DEAL = 20359
        <Description("CALC_COMM_MARGIN_EXP")> CALC_COMM_MARGIN_EXP = 20360
        <Description("CALC_COMM_MARGIN_EXP_II")> CALC_COMM_MARGIN_EXP_II = 20361
        <Description("CALC_COMM_MARGIN_MCXSX_EXP")> CALC_COMM_MARGIN_MCXSX_EXP = 20362
        <Description("CALC_COMM_MARGIN_MCXSX_EXP_II")> CALC_COMM_MARGIN_MCXSX_EXP_II = 20363
        <Description("CALC_CURR_MARGIN_EXP")> CALC_CURR_MARGIN_EXP = 20364
        <Description("CALC_CURR_MARGIN_EXP_II")> CALC_CURR_MARGIN_EXP_II = 20365
        <Description("CALC_CURR_MARGIN_MCXSX_EXP")> CALC_CURR_MARGIN_MCXSX_EXP = 20366
        <Description("CALC_CURR_MARGIN_MCXSX_EXP_II")> CALC_CURR_MARGIN_MCXSX_EXP_II = 20367
        <Description("CALC_FNO_MARGIN")> CALC_FNO_MARGIN = 20368
        <Description("CALC_FNO_MARGIN_EXP")> CALC_FNO_MARGIN_EXP = 20369
        <Description("CALC_FNO_MARGIN_NEW")> CALC_FNO_MARGIN_NEW = 20370
        <Description("CALC_FNO_MARGIN_V2")> CALC_FNO_MARGIN_V2 = 20371
        <Description("CALC_INDEX_MARGIN_EXP")> CALC_INDEX_MARGIN_EXP = 20372
        <Description("CANCEL_TRADES")> CANCEL_TRADES = 20373
        <Description("CancelAddLimitReq")> CancelAddLimitReq = 20374
        <Description("CANCELEDFNOTRADES")> CANCELEDFNOTRADES = 20375
        <Description("CANCELEDTRADES")> CANCELEDTRADES = 20376
        <Description("CANCELF_TRADES")> CANCELF_TRADES = 20377
        <Description("CAPITAL_MANAGEMENT")> CAPITAL_MANAGEMENT = 20378
        <Description("CASH_COLLATERAL_DETAIL")> CASH_COLLATERAL_DETAIL = 20379
        <Description("CASH_COLLATERALREP")> CASH_COLLATERALREP = 20380
        <Description("CASH_COLLATERALREP_NEW")> CASH_COLLATERALREP_NEW = 20381
        <Description("CASH_HOLDING_DETAIL")> CASH_HOLDING_DETAIL = 20382
        <Description("CASH_MARGINREP")> CASH_MARGINREP = 20383
        <Description("CASHONLYTRD")> CASHONLYTRD = 20384
        ''' <summary>
        ''' 19515 is the value of CashPeakMarginReportNew, so it breaks the one-by-one numbering
        ''' from 20100 up between 20384 and 20385.
        ''' </summary>
        <Description("CashPeakMarginReport")> CashPeakMarginReport = 19515
        <Description("CC_ALLSEG_CLPOSN_WITH_BOD")> CC_ALLSEG_CLPOSN_WITH_BOD = 20385
        <Description("CC_EXCH_WISE_TRADES")> CC_EXCH_WISE_TRADES = 20386
        <Description("CC_MCXSX_CURR_M2MSUMM")> CC_MCXSX_CURR_M2MSUMM = 20387
        <Description("CD_EQ_OPTION_MTM_REPORT")> CD_EQ_OPTION_MTM_REPORT = 20388
        <Description("CDEQ_OPTION_MTM_REPORT")> CDEQ_OPTION_MTM_REPORT = 20389
        <Description("CIRCUIT_FILTER")> CIRCUIT_FILTER = 20390
        <Description("CIRCUIT_OBSERVATION")> CIRCUIT_OBSERVATION = 20391
        <Description("CircuitHistory")> CircuitHistory = 20392
        <Description("CircuitHistoryBSE")> CircuitHistoryBSE = 20393
        <Description("CircuitHistoryII")> CircuitHistoryII = 20394
        <Description("CircuitHistoryIIBSE")> CircuitHistoryIIBSE = 20395
        <Description("CL_BSECASH_TERMINALWISE")> CL_BSECASH_TERMINALWISE = 20396
        <Description("CL_COMBINED_CLPOSN")> CL_COMBINED_CLPOSN = 20397
        <Description("CL_EXCHANGE_WISE_TRD")> CL_EXCHANGE_WISE_TRD = 20398
        <Description("CL_LED_BAL_HIS")> CL_LED_BAL_HIS = 20399
        <Description("CL_MCXSXCASH_TERMINALWISE")> CL_MCXSXCASH_TERMINALWISE = 20400
        <Description("CL_MCXSXFNO_TERMINALWISE")> CL_MCXSXFNO_TERMINALWISE = 20401
        <Description("CL_NETPOSN")> CL_NETPOSN = 20402
        <Description("CL_NSECASH_TERMINALWISE")> CL_NSECASH_TERMINALWISE = 20403
        <Description("CL_NSEFNO_TERMINALWISE")> CL_NSEFNO_TERMINALWISE = 20404
        <Description("CL_OUTSTN_HIS")> CL_OUTSTN_HIS = 20405
        <Description("CL_OUTSTN_HIS_BSE")> CL_OUTSTN_HIS_BSE = 20406
        <Description("CL_SCRIPWISE_PORTFOLIO_NEW")> CL_SCRIPWISE_PORTFOLIO_NEW = 20407
        <Description("CLICOMBINE_EXCH")> CLICOMBINE_EXCH = 20408
        <Description("CLIENT_EXE_VERSION_REQUEST")> CLIENT_EXE_VERSION_REQUEST = 20409
        <Description("CLIENT_LOGON_REQUEST")> CLIENT_LOGON_REQUEST = 20410
        <Description("CLIENT_POSITION_NEW")> CLIENT_POSITION_NEW = 20411
        <Description("CLIENT_POSITION_REPORT")> CLIENT_POSITION_REPORT = 20412
        <Description("CLIENT_REPORT_COMB_MARGIN")> CLIENT_REPORT_COMB_MARGIN = 20413
        <Description("CLIENT_REPORT_COMB_POSN")> CLIENT_REPORT_COMB_POSN = 20414
        <Description("CLIENT_RT_MCX_RISKLVL_HIGH")> CLIENT_RT_MCX_RISKLVL_HIGH = 20415
        <Description("CLIENT_RT_MCX_RISKLVL_LOW")> CLIENT_RT_MCX_RISKLVL_LOW = 20416
        <Description("CLIENT_RT_RISKLVL_HIGH")> CLIENT_RT_RISKLVL_HIGH = 20417
        <Description("CLIENT_RT_RISKLVL_LOW")> CLIENT_RT_RISKLVL_LOW = 20418
        <Description("CLIENT_WISE_POSN_LIMIT")> CLIENT_WISE_POSN_LIMIT = 20419
        <Description("ClientAllFnoPosQty")> ClientAllFnoPosQty = 20420
        <Description("ClientAllInrtraFnoPosn")> ClientAllInrtraFnoPosn = 20421
        <Description("ClientAllIntraBsePosn")> ClientAllIntraBsePosn = 20422
        <Description("ClientAllIntracashPosn")> ClientAllIntracashPosn = 20423
        <Description("ClientAllIntraCombPosn")> ClientAllIntraCombPosn = 20424
        <Description("ClientAllIntraFnoPosn_DUALSX")> ClientAllIntraFnoPosn_DUALSX = 20425
        <Description("ClientAllIntraFnoPosn_MCXCommSX")> ClientAllIntraFnoPosn_MCXCommSX = 20426
        <Description("ClientAllIntraNsePosn")> ClientAllIntraNsePosn = 20427
        <Description("ClientAllSegPosn")> ClientAllSegPosn = 20428
        <Description("Clientbackofficedetail")> Clientbackofficedetail = 20429
        <Description("ClientbackofficedetailNBFC")> ClientbackofficedetailNBFC = 20430
        <Description("ClientBseCashPositionReq")> ClientBseCashPositionReq = 20431
        <Description("ClientCashIntraDayPosition")> ClientCashIntraDayPosition = 20432
        <Description("ClientCombinedIntraDayPosition")> ClientCombinedIntraDayPosition = 20433
        <Description("ClientDayWiseAllCashPos")> ClientDayWiseAllCashPos = 20434
        <Description("ClientDayWiseAllCashPos_ClosePrice")> ClientDayWiseAllCashPos_ClosePrice = 20435
        <Description("ClientDayWiseAllFNOPos")> ClientDayWiseAllFNOPos = 20436
        <Description("ClientDayWiseAllFullQtyCashPositi")> ClientDayWiseAllFullQtyCashPositi = 20437
        <Description("ClientDayWiseAllInrtraFnoPosn")> ClientDayWiseAllInrtraFnoPosn = 20438
        <Description("ClientDayWiseAllIntraBsePosn")> ClientDayWiseAllIntraBsePosn = 20439
        <Description("ClientDayWiseAllIntracashPosn")> ClientDayWiseAllIntracashPosn = 20440
        <Description("ClientDayWiseAllIntraCombPosn")> ClientDayWiseAllIntraCombPosn = 20441
        <Description("ClientDayWiseAllIntraNsePosn")> ClientDayWiseAllIntraNsePosn = 20442
        <Description("ClientDayWiseFnoPos")> ClientDayWiseFnoPos = 20443
        <Description("ClientFNOIntraDayPosition")> ClientFNOIntraDayPosition = 20444
        <Description("ClientIntradayposition_Cash_EQTOFNO")> ClientIntradayposition_Cash_EQTOFNO = 20445
        <Description("ClientLedgerBalHistory")> ClientLedgerBalHistory = 20446
        <Description("ClientLedgerBalHistory_McxSxComm")> ClientLedgerBalHistory_McxSxComm = 20447
        <Description("ClientLedgerBalHistory_McxSxCurr")> ClientLedgerBalHistory_McxSxCurr = 20448
        <Description("ClientLedgerBalHistory_Ncdexcomm")> ClientLedgerBalHistory_Ncdexcomm = 20449
        <Description("ClientLedgerBalHistory_NseCurr")> ClientLedgerBalHistory_NseCurr = 20450
        <Description("ClientMarginCalcConf_NSE")> ClientMarginCalcConf_NSE = 20451
        <Description("ClientMarginCalcCurr_NSE")> ClientMarginCalcCurr_NSE = 20452
        <Description("ClientMarginCalcFNO_NSE")> ClientMarginCalcFNO_NSE = 20453
        <Description("ClientMarginCalcFNOWithMaxMargTurn_NSE")> ClientMarginCalcFNOWithMaxMargTurn_NSE = 20454
        <Description("CLIENTMTM")> CLIENTMTM = 20455
        <Description("CLIENTMTMCMLINK")> CLIENTMTMCMLINK = 20456
        <Description("Clientposition_SLBM_Cash")> Clientposition_SLBM_Cash = 20457
        <Description("CLIENTPOSITIONLIMIT")> CLIENTPOSITIONLIMIT = 20458
        <Description("ClientPositionMTMWithBOD")> ClientPositionMTMWithBOD = 20459
        <Description("ClientPosnHistory_McxSxComm")> ClientPosnHistory_McxSxComm = 20460
        <Description("ClientPosnHistory_McxSxCurr")> ClientPosnHistory_McxSxCurr = 20461
        <Description("ClientPosnHistory_Ncdexcomm")> ClientPosnHistory_Ncdexcomm = 20462
        <Description("ClientPosnHistory_NseCurr")> ClientPosnHistory_NseCurr = 20463
        <Description("ClientPosnHistoryEOD")> ClientPosnHistoryEOD = 20464
        <Description("ClientPwdChgRequest")> ClientPwdChgRequest = 20465
        <Description("ClientRequest_ScripWiseNseFno")> ClientRequest_ScripWiseNseFno = 20466
        <Description("ClientTradeReportAllSeg")> ClientTradeReportAllSeg = 20467
        <Description("ClientTurnoverReportAllSegmentTerminal")> ClientTurnoverReportAllSegmentTerminal = 20468
        <Description("ClientTurnoverReportAllSegmentTerminal_NewCombinedCash")> ClientTurnoverReportAllSegmentTerminal_NewCombinedCash = 20469
        <Description("ClientTurnoverReportCashTerminalBse")> ClientTurnoverReportCashTerminalBse = 20470
        <Description("ClientTurnoverReportCashTerminalNCDEXCOMM")> ClientTurnoverReportCashTerminalNCDEXCOMM = 20471
        <Description("ClientTurnoverReportCashTerminalNew")> ClientTurnoverReportCashTerminalNew = 20472
        <Description("ClientTurnoverReportFnoTerminalMCXSX")> ClientTurnoverReportFnoTerminalMCXSX = 20473
        <Description("ClientTurnoverReportFnoTerminalNSE")> ClientTurnoverReportFnoTerminalNSE = 20474
        <Description("ClientTurnoverReportTerminalMCXComm")> ClientTurnoverReportTerminalMCXComm = 20475
        <Description("ClientTurnoverReportTerminalMCXCurr")> ClientTurnoverReportTerminalMCXCurr = 20476
        <Description("ClientTurnoverReportTerminalNew")> ClientTurnoverReportTerminalNew = 20477
        <Description("ClienTurnoverReportCashTerminalNewNseCurr")> ClienTurnoverReportCashTerminalNewNseCurr = 20478
        <Description("ClientwandPANnoDetails")> ClientwandPANnoDetails = 20479
        <Description("CLIENTWISE_EXCHWISE_SUMM")> CLIENTWISE_EXCHWISE_SUMM = 20480
        <Description("ClientWiseAllCashPosition")> ClientWiseAllCashPosition = 20481
        <Description("ClientWiseAllCashPositionII")> ClientWiseAllCashPositionII = 20482
        <Description("ClientWiseAllCashPositionQty")> ClientWiseAllCashPositionQty = 20483
        <Description("ClientWiseAllFNOPosition_ExcIntraday")> ClientWiseAllFNOPosition_ExcIntraday = 20484
        <Description("ClientWiseAllFNOPosition_MCXSXComm")> ClientWiseAllFNOPosition_MCXSXComm = 20485
        <Description("ClientWiseAllFullQtyCashPosition")> ClientWiseAllFullQtyCashPosition = 20486
        <Description("ClientWiseAllIntradayFullFnoQtyPosition")> ClientWiseAllIntradayFullFnoQtyPosition = 20487
        <Description("ClientWiseAllPosition")> ClientWiseAllPosition = 20488
        <Description("ClientWiseAllPositionJalbevik")> ClientWiseAllPositionJalbevik = 20489
        <Description("ClientWiseAllPositionNew")> ClientWiseAllPositionNew = 20490
        <Description("ClientWiseAllPositionNew_MCXSXCurr")> ClientWiseAllPositionNew_MCXSXCurr = 20491
        <Description("ClientWiseAllPositionNew_MCXSXCurrNew")> ClientWiseAllPositionNew_MCXSXCurrNew = 20492
        <Description("ClientWiseAllPositionNew_NCDEX")> ClientWiseAllPositionNew_NCDEX = 20493
        <Description("ClientWiseAllPositionNew_OnliySlb")> ClientWiseAllPositionNew_OnliySlb = 20494
        <Description("ClientWiseAllPositionNewOpenInterest")> ClientWiseAllPositionNewOpenInterest = 20495
        <Description("ClientWiseCashPosition")> ClientWiseCashPosition = 20496
        <Description("ClientWiseCashPositionNew")> ClientWiseCashPositionNew = 20497
        <Description("ClientWiseFNOPosition")> ClientWiseFNOPosition = 20498
        <Description("ClientWiseFNOPositionNew")> ClientWiseFNOPositionNew = 20499
        <Description("ClientWiseIntradayCashPosition")> ClientWiseIntradayCashPosition = 20500
        <Description("ClientWiseIntradayCashPositionNew")> ClientWiseIntradayCashPositionNew = 20501
        <Description("ClientWiseIntradayCashSegWisePosition")> ClientWiseIntradayCashSegWisePosition = 20502
        <Description("ClientWiseIntradayCashSegWisePositionNew")> ClientWiseIntradayCashSegWisePositionNew = 20503
        <Description("ClientWiseIntradayCombinedPosition")> ClientWiseIntradayCombinedPosition = 20504
        <Description("ClientWiseIntradayCombinedPositionNew")> ClientWiseIntradayCombinedPositionNew = 20505
        <Description("ClientWiseIntradayFNOPosition")> ClientWiseIntradayFNOPosition = 20506
        <Description("ClientWiseIntradayFNOPositionMCXSXCOMM")> ClientWiseIntradayFNOPositionMCXSXCOMM = 20507
        <Description("ClientWiseIntradayFNOPositionNew")> ClientWiseIntradayFNOPositionNew = 20508
        <Description("ClientWiseNetPosition")> ClientWiseNetPosition = 20509
        <Description("ClientWiseNetPositionNew")> ClientWiseNetPositionNew = 20510
        <Description("ClientWiseNetPositionNewBodWise")> ClientWiseNetPositionNewBodWise = 20511
        <Description("ClientWiseNetPositionNewBodWise_UCX")> ClientWiseNetPositionNewBodWise_UCX = 20512
        <Description("ClientWiseNetPositionNewBodWiseMcxSxCurr")> ClientWiseNetPositionNewBodWiseMcxSxCurr = 20513
        <Description("ClientWiseNetPositionNewBodWiseNcdex")> ClientWiseNetPositionNewBodWiseNcdex = 20514
        <Description("ClientWiseNetPositionNewBodWiseNSECurr")> ClientWiseNetPositionNewBodWiseNSECurr = 20515
        <Description("ClientWiseNetPositionNewMCXSXCurr")> ClientWiseNetPositionNewMCXSXCurr = 20516
        <Description("ClientWiseNetPositionTM")> ClientWiseNetPositionTM = 20517
        <Description("ClientWiseNetPositionTMwithAllSegments")> ClientWiseNetPositionTMwithAllSegments = 20518
        <Description("ClientwiseScripwiseMargin")> ClientwiseScripwiseMargin = 20519
        <Description("ClientWiseTO")> ClientWiseTO = 20520
        <Description("ClientWiseTO_BSECash")> ClientWiseTO_BSECash = 20521
        <Description("ClientWiseTO_Cash")> ClientWiseTO_Cash = 20522
        <Description("ClientWiseTO_NSECash")> ClientWiseTO_NSECash = 20523
        <Description("ClientwisetradeDetils")> ClientwisetradeDetils = 20524
        <Description("ClientWiseUncovereReport")> ClientWiseUncovereReport = 20525
        <Description("CLNTINTRA_WOPROD")> CLNTINTRA_WOPROD = 20526
        <Description("CLNTINTRACASH_WOPROD")> CLNTINTRACASH_WOPROD = 20527
        <Description("CLNTINTRAFNO_WOPROD")> CLNTINTRAFNO_WOPROD = 20528
        <Description("ClPosnBODTM_COMM")> ClPosnBODTM_COMM = 20529
        <Description("ClPosnBODTM_CURR")> ClPosnBODTM_CURR = 20530
        <Description("CLW_BSE_CASH_TO")> CLW_BSE_CASH_TO = 20531
        <Description("CLW_CASH_PL")> CLW_CASH_PL = 20532
        <Description("CLW_CASH_TO")> CLW_CASH_TO = 20533
        <Description("CLW_COMBI_PL")> CLW_COMBI_PL = 20534
        <Description("CLW_COMBINED_COMM_TO")> CLW_COMBINED_COMM_TO = 20535
        <Description("CLW_COMBINED_CURR_TO")> CLW_COMBINED_CURR_TO = 20536
        <Description("CLW_COMBINED_TO")> CLW_COMBINED_TO = 20537
        <Description("CLW_FNO_PL")> CLW_FNO_PL = 20538
        <Description("CLW_FNO_TO")> CLW_FNO_TO = 20539
        <Description("CLW_MCX_COMM_TO")> CLW_MCX_COMM_TO = 20540
        <Description("CLW_MCX_CURR_TO")> CLW_MCX_CURR_TO = 20541
        <Description("CLW_MCXSX_CASH_TO")> CLW_MCXSX_CASH_TO = 20542
        <Description("CLW_MCXSX_FNO_TO")> CLW_MCXSX_FNO_TO = 20543
        <Description("CLW_NCDEX_COMM_TO")> CLW_NCDEX_COMM_TO = 20544
        <Description("CLW_NSE_CASH_TO")> CLW_NSE_CASH_TO = 20545
        <Description("CLW_NSE_CURR_TO")> CLW_NSE_CURR_TO = 20546
        <Description("CLW_SPOT_TO")> CLW_SPOT_TO = 20547
        <Description("CLWISE_EXPOSURE_REPORT")> CLWISE_EXPOSURE_REPORT = 20548
        <Description("CLWISE_SCRIPWISE_OPEN_INTR")> CLWISE_SCRIPWISE_OPEN_INTR = 20549
        <Description("CLWISE_SCRIPWISE_VARMARGIN_REPORT")> CLWISE_SCRIPWISE_VARMARGIN_REPORT = 20550
        <Description("CLWISECASHFNOPL")> CLWISECASHFNOPL = 20551
        <Description("ClWiseScripWisePF_NEW")> ClWiseScripWisePF_NEW = 20552
        <Description("CMB_COMM_SHORT")> CMB_COMM_SHORT = 20553
        <Description("CMB_CURR_SHORT")> CMB_CURR_SHORT = 20554
        <Description("CMTM_CLIENT_MRG_DATA_REQ")> CMTM_CLIENT_MRG_DATA_REQ = 20555
        <Description("CMTM_CLIENT_POSN_DATA_REQ")> CMTM_CLIENT_POSN_DATA_REQ = 20556
        <Description("COM_INTR_COMBINED")> COM_INTR_COMBINED = 20557
        <Description("COMB_BSENSE_TERMINALWISE")> COMB_BSENSE_TERMINALWISE = 20558
        <Description("COMB_MARGIN_MONITOR")> COMB_MARGIN_MONITOR = 20559
        ''' <summary>
        ''' 20560 is shared with CombinedSummaryCashFO below.
        ''' </summary>
        <Description("COMBINED_CASH_FO_SUMMARY")> COMBINED_CASH_FO_SUMMARY = 20560
        <Description("CombinedSummaryCashFO")> CombinedSummaryCashFO = 20560
        <Description("COMBINED_CASH_MCX_QTY")> COMBINED_CASH_MCX_QTY = 20561
        <Description("COMBINED_CASH_MCXSX_QTY")> COMBINED_CASH_MCXSX_QTY = 20562
        <Description("COMBINED_CASH_QTY")> COMBINED_CASH_QTY = 20563
        <Description("COMBINED_COMMODITY_SUMMARY")> COMBINED_COMMODITY_SUMMARY = 20564
        <Description("COMBINED_CONSOLIDATED_POSN")> COMBINED_CONSOLIDATED_POSN = 20565
        <Description("COMBINED_CONSOLIDATED_POSN_NEW")> COMBINED_CONSOLIDATED_POSN_NEW = 20566
        <Description("COMBINED_CURRENCY_REPORT")> COMBINED_CURRENCY_REPORT = 20567
        <Description("COMBINED_FNO_QTY")> COMBINED_FNO_QTY = 20568
        <Description("COMBINED_FNO_QTY_NSECU")> COMBINED_FNO_QTY_NSECU = 20569
        <Description("COMBINED_QTY")> COMBINED_QTY = 20570
        <Description("COMBINED_REPORT_CL_RES")> COMBINED_REPORT_CL_RES = 20571
        <Description("COMBINED_SUMMARY")> COMBINED_SUMMARY = 20572
        <Description("COMBINED_TERMINALWISE")> COMBINED_TERMINALWISE = 20573
        <Description("COMBINEDALMCONSOLI")> COMBINEDALMCONSOLI = 20574
        <Description("CombinedBrwiseSumm_NewCombinedCash")> CombinedBrwiseSumm_NewCombinedCash = 20575
        <Description("CombinedCashFutureQty")> CombinedCashFutureQty = 20576
        <Description("CombinedCashQty_MCXSXCOMM")> CombinedCashQty_MCXSXCOMM = 20577
        <Description("CombinedCashQty_MCXSXCOMM_DUAL")> CombinedCashQty_MCXSXCOMM_DUAL = 20578
        <Description("CombinedClPosn")> CombinedClPosn = 20579
        <Description("CombinedCommoditySummary")> CombinedCommoditySummary = 20580
        <Description("CombinedCommoditySummaryII")> CombinedCommoditySummaryII = 20581
        <Description("CombinedCurrCLWISETO")> CombinedCurrCLWISETO = 20582
        <Description("CombinedCurrenywiseShort")> CombinedCurrenywiseShort = 20583
        <Description("CombinedM2MReportFinal")> CombinedM2MReportFinal = 20584
        <Description("CombinedM2MReportNew")> CombinedM2MReportNew = 20585
        <Description("CombinedM2MReportNewNew")> CombinedM2MReportNewNew = 20586
        <Description("CombinedMarginMonitor")> CombinedMarginMonitor = 20587
        <Description("CombinedMarginMonitorNew")> CombinedMarginMonitorNew = 20588
        <Description("CombinedMCXCLWISESPOTTO")> CombinedMCXCLWISESPOTTO = 20589
        <Description("CombinedQty")> CombinedQty = 20590
        <Description("CombinedQtyMCXSXComm_dual")> CombinedQtyMCXSXComm_dual = 20591
        <Description("CombinedQtyNew")> CombinedQtyNew = 20592
        <Description("CombinedQtyNew_MCXSXComm")> CombinedQtyNew_MCXSXComm = 20593
        <Description("COMBITM_OTM")> COMBITM_OTM = 20594
        <Description("COMM_ARBITRAGE_REPORT3_I")> COMM_ARBITRAGE_REPORT3_I = 20595
        <Description("COMM_ARBITRAGE_REPORT3_II")> COMM_ARBITRAGE_REPORT3_II = 20596
        <Description("COMM_ARBITRAGE_REPORTI_I")> COMM_ARBITRAGE_REPORTI_I = 20597
        <Description("COMM_ARBITRAGE_REPORTI_II")> COMM_ARBITRAGE_REPORTI_II = 20598
        <Description("COMM_BRWISE_SUMMARY_CASH")> COMM_BRWISE_SUMMARY_CASH = 20599
        <Description("COMM_BRWISE_SUMMARY_FNO")> COMM_BRWISE_SUMMARY_FNO = 20600
        <Description("COMM_BSE_LATEST_SPAN_NEW")> COMM_BSE_LATEST_SPAN_NEW = 20601
        <Description("COMM_CL_POSN_WITH_BOD_TM")> COMM_CL_POSN_WITH_BOD_TM = 20602
        <Description("COMM_CLIENTWISE_EXCHWISE_SUMM")> COMM_CLIENTWISE_EXCHWISE_SUMM = 20603
        <Description("COMM_CLWISE_POSNLIMIT")> COMM_CLWISE_POSNLIMIT = 20604
        <Description("COMM_COMBINED_M2M")> COMM_COMBINED_M2M = 20605
        <Description("COMM_CONTRACT_WISE_POSNLIMIT")> COMM_CONTRACT_WISE_POSNLIMIT = 20606
        <Description("COMM_DEALERWISE_COMBINED")> COMM_DEALERWISE_COMBINED = 20607
        <Description("COMM_DELIVERY_INTENTION_LIST")> COMM_DELIVERY_INTENTION_LIST = 20608
        <Description("COMM_GET_BAN_COMM_SUMM")> COMM_GET_BAN_COMM_SUMM = 20609
        <Description("COMM_GET_BAN_COMM_TRADES")> COMM_GET_BAN_COMM_TRADES = 20610
        <Description("COMM_LIVE_MARGIN_MCXSX")> COMM_LIVE_MARGIN_MCXSX = 20611
        <Description("COMM_MARGIN_MONITOR_CLIENT")> COMM_MARGIN_MONITOR_CLIENT = 20612
        <Description("COMM_MCX_LATEST_SPAN_FILES")> COMM_MCX_LATEST_SPAN_FILES = 20613
        <Description("COMM_MCXSX_CURR_LATEST_SPAN")> COMM_MCXSX_CURR_LATEST_SPAN = 20614
        <Description("COMM_MEMBER_WISE_POSNLIMIT")> COMM_MEMBER_WISE_POSNLIMIT = 20615
        <Description("COMM_MOD_MCX_TRADES")> COMM_MOD_MCX_TRADES = 20616
        <Description("COMM_MOD_NCDEX_TRADES")> COMM_MOD_NCDEX_TRADES = 20617
        <Description("COMM_NSE_BSE_CASH_SUMMARY")> COMM_NSE_BSE_CASH_SUMMARY = 20618
        <Description("COMM_NSE_BSE_FNO_SUMMARY")> COMM_NSE_BSE_FNO_SUMMARY = 20619
        <Description("COMM_NSE_LATEST_SPAN_NEW")> COMM_NSE_LATEST_SPAN_NEW = 20620
        <Description("COMM_POSN_REPORT_DETAIL")> COMM_POSN_REPORT_DETAIL = 20621
        <Description("COMM_RISK_REPORT")> COMM_RISK_REPORT = 20622
        <Description("COMM_RISK_REPORT_ALL")> COMM_RISK_REPORT_ALL = 20623
        <Description("COMM_RMS_SNAPSHOT")> COMM_RMS_SNAPSHOT = 20624
        <Description("COMM_SMS_DATA")> COMM_SMS_DATA = 20625
        <Description("COMM_TOT_TURNOVER")> COMM_TOT_TURNOVER = 20626
        <Description("CommArbitrageReport3Buy")> CommArbitrageReport3Buy = 20627
        <Description("CommArbitrageReport3Sell")> CommArbitrageReport3Sell = 20628
        <Description("CommArbitrageReportIBUY")> CommArbitrageReportIBUY = 20629
        <Description("CommArbitrageReportISELL")> CommArbitrageReportISELL = 20630
        <Description("COMMARGINSHORTFALL")> COMMARGINSHORTFALL = 20631
        <Description("CommBrwiseSummarycashBuy")> CommBrwiseSummarycashBuy = 20632
        <Description("CommBrwiseSummarycashSell")> CommBrwiseSummarycashSell = 20633
        <Description("CommClientwiseSummaryBuy")> CommClientwiseSummaryBuy = 20634
        <Description("CommClientwiseSummarySell")> CommClientwiseSummarySell = 20635
        <Description("CommCLIntraCombined")> CommCLIntraCombined = 20636
        <Description("CommCrossTradesBSE")> CommCrossTradesBSE = 20637
        <Description("CommLatestSPAN")> CommLatestSPAN = 20638
        <Description("CommLatestSPANNEW")> CommLatestSPANNEW = 20639
        <Description("CommModWisePosnLimit")> CommModWisePosnLimit = 20640
        <Description("COMMODITY_ALLSUMMARY")> COMMODITY_ALLSUMMARY = 20641
        <Description("COMMODITY_ALLSUMMARYII")> COMMODITY_ALLSUMMARYII = 20642
        <Description("COMMODITY_CLIENT_BACKOFFICE")> COMMODITY_CLIENT_BACKOFFICE = 20643
        <Description("COMMODITY_CLIENT_BACKOFFICE_DETAILS")> COMMODITY_CLIENT_BACKOFFICE_DETAILS = 20644
        <Description("COMMODITY_SUMMARY")> COMMODITY_SUMMARY = 20645
        <Description("COMMODITY_TM_REPORT")> COMMODITY_TM_REPORT = 20646
        <Description("COMMODITY_TM_REPORTII")> COMMODITY_TM_REPORTII = 20647
        <Description("CommodityClientMarginReport")> CommodityClientMarginReport = 20648
        <Description("CommodityClientSquareOffReport")> CommodityClientSquareOffReport = 20649
        <Description("COMMODITYM2MNEW")> COMMODITYM2MNEW = 20650
        <Description("CommodityMargin")> CommodityMargin = 20651
        <Description("CommodityPosn")> CommodityPosn = 20652
        <Description("CommodityPosnDetails")> CommodityPosnDetails = 20653
        <Description("CommodityRisk")> CommodityRisk = 20654
        <Description("CommodityRiskNew")> CommodityRiskNew = 20655
        <Description("CommSelfTradesBSE")> CommSelfTradesBSE = 20656
        <Description("CON_COMMODITY_MARGIN_SUMMARY")> CON_COMMODITY_MARGIN_SUMMARY = 20657
        <Description("CON_CONSOLI")> CON_CONSOLI = 20658
        <Description("CON_CONSOLI_NEW")> CON_CONSOLI_NEW = 20659
        <Description("CON_CONSOLIDATED_POSN")> CON_CONSOLIDATED_POSN = 20660
        <Description("CON_CONSOLIDATED_POSN_NEW")> CON_CONSOLIDATED_POSN_NEW = 20661
        <Description("CON_CURRENCY_MARGIN_SUMMARY")> CON_CURRENCY_MARGIN_SUMMARY = 20662
        <Description("CONFNOM2MSUMM")> CONFNOM2MSUMM = 20663
        <Description("CONFnoM2MSummary")> CONFnoM2MSummary = 20664
        <Description("CONSORTIUM_DETAIL_REPORT")> CONSORTIUM_DETAIL_REPORT = 20665
        <Description("CONSORTIUM_MARGIN_REPORT")> CONSORTIUM_MARGIN_REPORT = 20666
        <Description("CONSORTIUM_OVERALL_CASH_SUMMARY")> CONSORTIUM_OVERALL_CASH_SUMMARY = 20667
        <Description("CONSORTIUMOVERALLCASHDETAIL")> CONSORTIUMOVERALLCASHDETAIL = 20668
        <Description("ContractWisePosnLimit")> ContractWisePosnLimit = 20669
        <Description("COSTMARGIN")> COSTMARGIN = 20670
        <Description("CPApproval")> CPApproval = 20671
        <Description("CRCRT_OBSV")> CRCRT_OBSV = 20672
        <Description("CRCRT_OBSV_NEW")> CRCRT_OBSV_NEW = 20673
        <Description("CRCRT_OBSV_NewT7")> CRCRT_OBSV_NewT7 = 20674
        <Description("CROSS_TRADES")> CROSS_TRADES = 20675
        <Description("CROSS_TRADES_COMM_EXCH_WISE_BR_NSE_BSE")> CROSS_TRADES_COMM_EXCH_WISE_BR_NSE_BSE = 20676
        <Description("CROSS_TRADES_COMM_EXCH_WISE_CL_NSE_BSE")> CROSS_TRADES_COMM_EXCH_WISE_CL_NSE_BSE = 20677
        <Description("CROSS_TRADES_CURR_EXCH_WISE_BR_NSE_BSE")> CROSS_TRADES_CURR_EXCH_WISE_BR_NSE_BSE = 20678
        <Description("CROSS_TRADES_CURR_EXCH_WISE_CL_NSE_BSE")> CROSS_TRADES_CURR_EXCH_WISE_CL_NSE_BSE = 20679
        <Description("CROSS_TRADES_NSECU")> CROSS_TRADES_NSECU = 20680
        <Description("CrossTrades_mcxsxcomm")> CrossTrades_mcxsxcomm = 20681
        <Description("CU_CL_TER_SUM")> CU_CL_TER_SUM = 20682
        <Description("CU_CL_WISE_TRD")> CU_CL_WISE_TRD = 20683
        <Description("CU_GALVETRO")> CU_GALVETRO = 20684
        <Description("CU_MCXCURR_M2MSUMM")> CU_MCXCURR_M2MSUMM = 20685
        <Description("CU_NSE_CURR_ALLTRADES")> CU_NSE_CURR_ALLTRADES = 20686
        <Description("CU_NSECURR_M2MSUMM")> CU_NSECURR_M2MSUMM = 20687
        <Description("CU_SID_ALL_BODPOSN")> CU_SID_ALL_BODPOSN = 20688
        <Description("CU_SID_ALL_CLPOSN_MCXSX")> CU_SID_ALL_CLPOSN_MCXSX = 20689
        <Description("CU_SID_ALL_CLPOSN_NCDEX")> CU_SID_ALL_CLPOSN_NCDEX = 20690
        <Description("CU_SID_ALL_CLPOSN_NSESX")> CU_SID_ALL_CLPOSN_NSESX = 20691
        <Description("CU_SID_ALL_CLPOSN_WITH_BOD")> CU_SID_ALL_CLPOSN_WITH_BOD = 20692
        <Description("CU_SID_ALL_CLPOSN_WITH_BODTM")> CU_SID_ALL_CLPOSN_WITH_BODTM = 20693
        <Description("CU_SID_CLPOSN_CASH")> CU_SID_CLPOSN_CASH = 20694
        <Description("CU_SID_CLPOSN_CASH_NEW")> CU_SID_CLPOSN_CASH_NEW = 20695
        <Description("CU_SID_CLPOSN_FNO")> CU_SID_CLPOSN_FNO = 20696
        <Description("CU_SID_CLPOSN_FNO_NEW")> CU_SID_CLPOSN_FNO_NEW = 20697
        <Description("CU_SID_INTRA_CO")> CU_SID_INTRA_CO = 20698
        <Description("CU_SID_INTRA_CO_NEW")> CU_SID_INTRA_CO_NEW = 20699
        <Description("CU_SID_INTRA_MCXSX_FNO")> CU_SID_INTRA_MCXSX_FNO = 20700
        <Description("CU_SID_INTRACASH")> CU_SID_INTRACASH = 20701
        <Description("CU_SID_INTRACASH_NEW")> CU_SID_INTRACASH_NEW = 20702
        <Description("CU_SID_INTRACASH_SW")> CU_SID_INTRACASH_SW = 20703
        <Description("CU_SID_INTRACASH_SW_NEW")> CU_SID_INTRACASH_SW_NEW = 20704
        <Description("CU_SID_INTRAFNO")> CU_SID_INTRAFNO = 20705
        <Description("CU_SID_INTRAFNO_NEW")> CU_SID_INTRAFNO_NEW = 20706
        <Description("CU_SIDWITH_BODPOSN")> CU_SIDWITH_BODPOSN = 20707
        <Description("CU_STOCK_ALL_INCOMM_MARGIN_UPDATION")> CU_STOCK_ALL_INCOMM_MARGIN_UPDATION = 20708
        <Description("CU_STOCK_ALL_INCOMM_MARGIN_UPDATION_USD")> CU_STOCK_ALL_INCOMM_MARGIN_UPDATION_USD = 20709
        <Description("CU_STOCK_ALL_INCURR_MARGIN_UPDATION")> CU_STOCK_ALL_INCURR_MARGIN_UPDATION = 20710
        <Description("CU_STOCK_ALL_INCURR_MARGIN_UPDATION_USD")> CU_STOCK_ALL_INCURR_MARGIN_UPDATION_USD = 20711
        <Description("CU_SUMMARY")> CU_SUMMARY = 20712
        <Description("CU_TERMINALSUM")> CU_TERMINALSUM = 20713
        <Description("CURR_ARBITRAGE_REPORTI_I")> CURR_ARBITRAGE_REPORTI_I = 20714
        <Description("CURR_ARBITRAGE_REPORTI_II")> CURR_ARBITRAGE_REPORTI_II = 20715
        <Description("CURR_BRWISE_SUMMARY_CASH")> CURR_BRWISE_SUMMARY_CASH = 20716
        <Description("CURR_BRWISE_SUMMARY_FNO")> CURR_BRWISE_SUMMARY_FNO = 20717
        <Description("CURR_CL_POSN_WITH_BOD")> CURR_CL_POSN_WITH_BOD = 20718
        <Description("CURR_CL_POSN_WITH_BOD_TM")> CURR_CL_POSN_WITH_BOD_TM = 20719
        <Description("CURR_CL_WISE_POSNLIMIT")> CURR_CL_WISE_POSNLIMIT = 20720
        <Description("CURR_CONTRACT_WISE_POSNLIMIT")> CURR_CONTRACT_WISE_POSNLIMIT = 20721
        <Description("CURR_EXCHANGE_WISE_TRADES")> CURR_EXCHANGE_WISE_TRADES = 20722
        <Description("CURR_LATEST_SPAN_FILES")> CURR_LATEST_SPAN_FILES = 20723
        <Description("CURR_MARKET_WIDE_POSLIMIT")> CURR_MARKET_WIDE_POSLIMIT = 20724
        <Description("CURR_MCX_PARTYWISE")> CURR_MCX_PARTYWISE = 20725
        <Description("CURR_MEMBER_WISE_POSNLIMIT")> CURR_MEMBER_WISE_POSNLIMIT = 20726
        <Description("CURR_MODIFIED_MCXSX_TRADES")> CURR_MODIFIED_MCXSX_TRADES = 20727
        <Description("CURR_MODIFIED_NSESX_TRADES")> CURR_MODIFIED_NSESX_TRADES = 20728
        <Description("CURR_MODIFIED_NSESX_USD")> CURR_MODIFIED_NSESX_USD = 20729
        <Description("CURR_NSE_PARTIRWISE")> CURR_NSE_PARTIRWISE = 20730
        <Description("CurrArbitrageReportIBUY")> CurrArbitrageReportIBUY = 20731
        <Description("CurrArbitrageReportISELL")> CurrArbitrageReportISELL = 20732
        <Description("CurrBrWiseCashSumm")> CurrBrWiseCashSumm = 20733
        <Description("CurrBrWiseSumm")> CurrBrWiseSumm = 20734
        <Description("CurrCrossTradesNew_BSE")> CurrCrossTradesNew_BSE = 20735
        <Description("CurrCrossTradesNew_NSE")> CurrCrossTradesNew_NSE = 20736
        <Description("CURRENCY_CLWISE_EXCH_WISE_TRADES")> CURRENCY_CLWISE_EXCH_WISE_TRADES = 20737
        <Description("CURRENCY_LATESTSPAN")> CURRENCY_LATESTSPAN = 20738
        <Description("CURRENCY_TOT_TURNOVER")> CURRENCY_TOT_TURNOVER = 20739
        <Description("CURRENCYM2MNEW")> CURRENCYM2MNEW = 20740
        <Description("CurrencyMktWidePosn")> CurrencyMktWidePosn = 20741
        <Description("CurrencyTurnOver")> CurrencyTurnOver = 20742
        <Description("CurrLatestSPAN")> CurrLatestSPAN = 20743
        <Description("CurrModWisePosnLimit")> CurrModWisePosnLimit = 20744
        <Description("CurrSelfTradesNew_BSE")> CurrSelfTradesNew_BSE = 20745
        <Description("CurrSelfTradesNew_NSE")> CurrSelfTradesNew_NSE = 20746
        <Description("CUST_BC_TRADES")> CUST_BC_TRADES = 20747
        <Description("CUST_MCXSX_CASH_TRADES")> CUST_MCXSX_CASH_TRADES = 20748
        <Description("CUST_NC_TRADES")> CUST_NC_TRADES = 20749
        <Description("CUST_ND_TRADES")> CUST_ND_TRADES = 20750
        <Description("CustWiseBCTrade")> CustWiseBCTrade = 20751
        <Description("CustWiseBDTrade")> CustWiseBDTrade = 20752
        <Description("CustWiseFNOTRADES")> CustWiseFNOTRADES = 20753
        <Description("CUSTWISEMCXSXCASHTRADES")> CUSTWISEMCXSXCASHTRADES = 20754
        <Description("CustWiseNCTrade")> CustWiseNCTrade = 20755
        <Description("CustWiseNDTrade")> CustWiseNDTrade = 20756
        <Description("DAYEND_MGN_REP")> DAYEND_MGN_REP = 20757
        <Description("DayLimitReq")> DayLimitReq = 20758
        <Description("DEALER_TRADE_DETAILS")> DEALER_TRADE_DETAILS = 20759
        <Description("DEALER_WISE_TERNOVER_REPORT")> DEALER_WISE_TERNOVER_REPORT = 20760
        <Description("DealerOTSTradeDetailsCommodity")> DealerOTSTradeDetailsCommodity = 20761
        <Description("DealerwiseClientCombined")> DealerwiseClientCombined = 20762
        <Description("DEALMonitoring")> DEALMonitoring = 20763
        <Description("DebitDetailsOfNB")> DebitDetailsOfNB = 20764
        <Description("DebitDetailsOfNBScrip")> DebitDetailsOfNBScrip = 20765
        <Description("DELIVERY_INTRADAY_TURNOVER")> DELIVERY_INTRADAY_TURNOVER = 20766
        <Description("DeliveryIntentionList")> DeliveryIntentionList = 20767
        <Description("DeliveryTurnoverReport")> DeliveryTurnoverReport = 20768
        <Description("DERIVATIVE_TRENDS")> DERIVATIVE_TRENDS = 20769
        ''' <summary>
        ''' 20770 is shared with DGCXAllClientPosnBOD below.
        ''' </summary>
        <Description("DGCX_ALL_CLIENTPOSN_BOD")> DGCX_ALL_CLIENTPOSN_BOD = 20770
        <Description("DGCXAllClientPosnBOD")> DGCXAllClientPosnBOD = 20770
        <Description("DGCX_SID_ALL_CLPOSN_WITH_BOD")> DGCX_SID_ALL_CLPOSN_WITH_BOD = 20771
        <Description("DGCXClientAllposition")> DGCXClientAllposition = 20772
        <Description("DGCXCLIENTBYCLIENTREPORT")> DGCXCLIENTBYCLIENTREPORT = 20773
        <Description("dgcxClientposition")> dgcxClientposition = 20774
        <Description("DGCXLATESTSPAN")> DGCXLATESTSPAN = 20775
        <Description("DORLALIX_COMB_M2MSUMMARY_NEW")> DORLALIX_COMB_M2MSUMMARY_NEW = 20776
        <Description("DORLALIX_COMMODITY_COMB_M2M")> DORLALIX_COMMODITY_COMB_M2M = 20777
        <Description("DORLALIX_FNO_M2M_SUMMARY")> DORLALIX_FNO_M2M_SUMMARY = 20778
        <Description("DORLALIX_FNO_M2M_SUMMARY_NEW")> DORLALIX_FNO_M2M_SUMMARY_NEW = 20779
        <Description("DORLALIX_SUMARY_REPORT")> DORLALIX_SUMARY_REPORT = 20780
        <Description("DORLALIX_SUMARY_REPORT_NEW")> DORLALIX_SUMARY_REPORT_NEW = 20781
        <Description("DORLALIXCOMBMTM")> DORLALIXCOMBMTM = 20782
        <Description("DORLALIXCOMBMTMII")> DORLALIXCOMBMTMII = 20783
        <Description("DORLALIXFNOM2MSUMM_NEW")> DORLALIXFNOM2MSUMM_NEW = 20784
        <Description("DTResponse_NEW2")> DTResponse_NEW2 = 20785
        <Description("DYNAMIC_FORM")> DYNAMIC_FORM = 20786
        <Description("DynamicDayEndFiles")> DynamicDayEndFiles = 20787
        <Description("ELMEVEX_MAAL_PHODO1")> ELMEVEX_MAAL_PHODO1 = 20788
        <Description("ELMEVEX_MAAL_PHODO2")> ELMEVEX_MAAL_PHODO2 = 20789
        <Description("ELMEVEX_MAAL_PHODO3")> ELMEVEX_MAAL_PHODO3 = 20790
        <Description("ELMEVEX_MAAL_PHODO4")> ELMEVEX_MAAL_PHODO4 = 20791
        <Description("ElmeVexCurrencySummary")> ElmeVexCurrencySummary = 20792
        <Description("EMKEYMTMREPORT")> EMKEYMTMREPORT = 20793
        <Description("EndRiskReport")> EndRiskReport = 20794
        <Description("ENRICHM2M")> ENRICHM2M = 20795
        <Description("ENRICHM2M_DAYEND")> ENRICHM2M_DAYEND = 20796
        <Description("ENRICHM2M_DAYEND_NEW")> ENRICHM2M_DAYEND_NEW = 20797
        <Description("ENRICHM2M_LIQUORM2M")> ENRICHM2M_LIQUORM2M = 20798
        <Description("ENRICHM2M_NEW")> ENRICHM2M_NEW = 20799
        <Description("EQUITY_RMS_REPORT")> EQUITY_RMS_REPORT = 20800
        ''' <summary>
        ''' 20801. ErrorMsgResponse (&amp;H2329 = 9001) is a different value.
        ''' </summary>
        <Description("ErrorMsg")> ErrorMsg = 20801
        <Description("eUIReq_MasterDataMaintRequest_MC_ExchMemMaster")> eUIReq_MasterDataMaintRequest_MC_ExchMemMaster = 20802
        <Description("EVNOBEX_CASH_REPORT")> EVNOBEX_CASH_REPORT = 20803
        <Description("EVNOBEX_COMBINED_CASHFNO_MCX_REPORT")> EVNOBEX_COMBINED_CASHFNO_MCX_REPORT = 20804
        <Description("EVNOBEX_COMBINED_REPORT")> EVNOBEX_COMBINED_REPORT = 20805
        <Description("EVNOBEX_COMBINED_SEGWISE_PNL_REPORT")> EVNOBEX_COMBINED_SEGWISE_PNL_REPORT = 20806
        <Description("EVNOBEX_FNO_REPORT")> EVNOBEX_FNO_REPORT = 20807
        <Description("EVNOBEX_NCDEX")> EVNOBEX_NCDEX = 20808
        <Description("EVNOBEX_POSN_REPORT_DETAIL_II")> EVNOBEX_POSN_REPORT_DETAIL_II = 20809
        <Description("EVNOBEX_RMS_REPORT")> EVNOBEX_RMS_REPORT = 20810
        <Description("EVNOBEX_TRADED_CLNT_DTLS")> EVNOBEX_TRADED_CLNT_DTLS = 20811
        <Description("EVNOBEX_TRADED_CLNT_DTLS_Currency")> EVNOBEX_TRADED_CLNT_DTLS_Currency = 20812
        <Description("EVNOBEXAgriNonAgri")> EVNOBEXAgriNonAgri = 20813
        <Description("EVNOBEXAllSegBROTO")> EVNOBEXAllSegBROTO = 20814
        <Description("EVNOBEXCashREPORT_NEW")> EVNOBEXCashREPORT_NEW = 20815
        <Description("EVNOBEXCombinedReportNew")> EVNOBEXCombinedReportNew = 20816
        <Description("EVNOBEXFinObl")> EVNOBEXFinObl = 20817
        <Description("EVNOBEXGalvetro")> EVNOBEXGalvetro = 20818
        <Description("EVNOBEXGreekOption")> EVNOBEXGreekOption = 20819
        <Description("EVNOBEXGreekOptionNEW")> EVNOBEXGreekOptionNEW = 20820
        <Description("EVNOBEXIciici")> EVNOBEXIciici = 20821
        <Description("EVNOBEXMgnMonClient")> EVNOBEXMgnMonClient = 20822
        <Description("EVNOBEXSecuObl")> EVNOBEXSecuObl = 20823
        <Description("EVNOBEXTradedBanSCripComm")> EVNOBEXTradedBanSCripComm = 20824
        <Description("EVNOBEXTradedClientVENDETAILS")> EVNOBEXTradedClientVENDETAILS = 20825
        <Description("EVNOBEXVenBill")> EVNOBEXVenBill = 20826
        <Description("ExchangeMemberMaster")> ExchangeMemberMaster = 20827
        <Description("ExchangeWisePayInOutCashSegment")> ExchangeWisePayInOutCashSegment = 20828
        <Description("ExchWisePayInPayout")> ExchWisePayInPayout = 20829
        <Description("exRefreshOnlineMarginMonitor")> exRefreshOnlineMarginMonitor = 20830
        <Description("FATHERNAME")> FATHERNAME = 20831
        <Description("FINANCIAL_OBLI_COMM")> FINANCIAL_OBLI_COMM = 20832
        <Description("FIRST_TRADE")> FIRST_TRADE = 20833
        <Description("FNO_CLIENT_POSITION_REQ")> FNO_CLIENT_POSITION_REQ = 20834
        <Description("FNO_COLLATERALREP")> FNO_COLLATERALREP = 20835
        <Description("FNO_COLLATERALREP_NEW")> FNO_COLLATERALREP_NEW = 20836
        <Description("FNO_M2M_SUMMARY_REPORTII")> FNO_M2M_SUMMARY_REPORTII = 20837
        <Description("FNO_SCRIPWISE_MKT_POSN")> FNO_SCRIPWISE_MKT_POSN = 20838
        <Description("FNO_SCRIPWISE_MKT_POSN_II")> FNO_SCRIPWISE_MKT_POSN_II = 20839
        <Description("FnoSriptWiseDataMov")> FnoSriptWiseDataMov = 20840
        <Description("FnoSriptWiseDataMovExp")> FnoSriptWiseDataMovExp = 20841
        <Description("FnoSriptWiseMktPosn")> FnoSriptWiseMktPosn = 20842
        <Description("FnoSriptWiseMktPosn_SliceScrip")> FnoSriptWiseMktPosn_SliceScrip = 20843
        <Description("FO_SUMMARY")> FO_SUMMARY = 20844
        <Description("FO_SUMMARY_MESSAGECODE")> FO_SUMMARY_MESSAGECODE = 20845
        <Description("FOAllSegCommitRemarks")> FOAllSegCommitRemarks = 20846
        <Description("FR_CL_POSN_WITH_BOD")> FR_CL_POSN_WITH_BOD = 20847
        <Description("FR_CL_POSN_WITH_BOD1")> FR_CL_POSN_WITH_BOD1 = 20848
        <Description("FR_INTRAPARTYWISE")> FR_INTRAPARTYWISE = 20849
        <Description("FR_MCX_PARTYWISE")> FR_MCX_PARTYWISE = 20850
        <Description("FRClPosnCash")> FRClPosnCash = 20851
        <Description("FRClPosnFNO")> FRClPosnFNO = 20852
        <Description("FRClPosnWithBOD")> FRClPosnWithBOD = 20853
        <Description("FRIntraClPosnCash")> FRIntraClPosnCash = 20854
        <Description("FRIntraClPosnCombined")> FRIntraClPosnCombined = 20855
        <Description("FRIntraClPosnFNO")> FRIntraClPosnFNO = 20856
        <Description("FRMCXCURRCLPOSNWITHBOD")> FRMCXCURRCLPOSNWITHBOD = 20857
        <Description("FRMCXCURRENCYCLPOSNWITHBOD")> FRMCXCURRENCYCLPOSNWITHBOD = 20858
        <Description("FRNSECURRCLPOSNWITHBOD")> FRNSECURRCLPOSNWITHBOD = 20859
        <Description("FUND_UTILIZATION_PLG")> FUND_UTILIZATION_PLG = 20860
        <Description("FUND_UTILIZATION_RMS")> FUND_UTILIZATION_RMS = 20861
        <Description("GAINERS_LOSERS")> GAINERS_LOSERS = 20862
        <Description("GALVETRO_REPORT")> GALVETRO_REPORT = 20863
        <Description("Gb_UIdWise_TOver_Rpt")> Gb_UIdWise_TOver_Rpt = 20864
        <Description("GET_OBSERVATION_POINT")> GET_OBSERVATION_POINT = 20865
        <Description("GetData_ParkedOrders")> GetData_ParkedOrders = 20866
        <Description("GIVEUP_APPLIED")> GIVEUP_APPLIED = 20867
        <Description("GIVEUP_REJECTED")> GIVEUP_REJECTED = 20868
        <Description("GIVEUP_REJECTED_ALL")> GIVEUP_REJECTED_ALL = 20869
        <Description("GiveupApproval")> GiveupApproval = 20870
        <Description("GIVEUPAPPROVED")> GIVEUPAPPROVED = 20871
        <Description("GiveupCopy")> GiveupCopy = 20872
        <Description("GIVEUPREJECTED")> GIVEUPREJECTED = 20873
        <Description("GLOBAL_COMM_M2M_REPORT")> GLOBAL_COMM_M2M_REPORT = 20874
        <Description("GLOBAL_M2M_NEW")> GLOBAL_M2M_NEW = 20875
        <Description("GLOBALCURR_M2M_NEW")> GLOBALCURR_M2M_NEW = 20876
        <Description("GLOBE_CL_LEDGER_SUMMARY")> GLOBE_CL_LEDGER_SUMMARY = 20877
        <Description("GLOBE_CL_LEDGER_SUMMARY_NEW")> GLOBE_CL_LEDGER_SUMMARY_NEW = 20878
        <Description("GLOBE_CL_WISE_OBL_DETAILS")> GLOBE_CL_WISE_OBL_DETAILS = 20879
        <Description("GLOBE_CL_WISE_OBL_DETAILS_NEW")> GLOBE_CL_WISE_OBL_DETAILS_NEW = 20880
        <Description("GLOBE_CL_WISE_OBLG_DETAILS")> GLOBE_CL_WISE_OBLG_DETAILS = 20881
        <Description("GLOBE_CL_WISE_OBLG_DETAILS_NEW")> GLOBE_CL_WISE_OBLG_DETAILS_NEW = 20882
        <Description("GLOBE_CLWISE_SCRIPWISE_PORTFOLIO")> GLOBE_CLWISE_SCRIPWISE_PORTFOLIO = 20883
        <Description("GLOBE_COM_EXCH_COMB_SUMM")> GLOBE_COM_EXCH_COMB_SUMM = 20884
        <Description("GLOBE_COM_EXCH_COMB_SUMM_NEW")> GLOBE_COM_EXCH_COMB_SUMM_NEW = 20885
        <Description("GLOBE_COMM_FNO_M2M_REPORT")> GLOBE_COMM_FNO_M2M_REPORT = 20886
        <Description("GLOBE_COMM_FNO_M2M_REPORT_NEW")> GLOBE_COMM_FNO_M2M_REPORT_NEW = 20887
        <Description("GLOBE_CURR_M2M_SUMM")> GLOBE_CURR_M2M_SUMM = 20888
        <Description("GLOBE_CURR_M2M_SUMM_NEW")> GLOBE_CURR_M2M_SUMM_NEW = 20889
        <Description("GLOBE_EXCH_DEBIT_CHECK")> GLOBE_EXCH_DEBIT_CHECK = 20890
        <Description("GLOBE_EXCH_DEBIT_CHECK_NEW")> GLOBE_EXCH_DEBIT_CHECK_NEW = 20891
        <Description("GLOBE_EXCH_DEBIT_CHKREPORT")> GLOBE_EXCH_DEBIT_CHKREPORT = 20892
        <Description("GLOBE_EXCH_DEBIT_CHKREPORT_NEW")> GLOBE_EXCH_DEBIT_CHKREPORT_NEW = 20893
        <Description("GLOBE_EXCH_LEDGER_REPORT")> GLOBE_EXCH_LEDGER_REPORT = 20894
        <Description("GLOBE_M2M_REPORT")> GLOBE_M2M_REPORT = 20895
        <Description("Globe_Max_MgnUtilization")> Globe_Max_MgnUtilization = 20896
        <Description("GLOBE_POSN_REQUEST")> GLOBE_POSN_REQUEST = 20897
        <Description("GLOBE_SMS_REPORT")> GLOBE_SMS_REPORT = 20898
        <Description("GLOBE_STK_PAYOUT_REPORT")> GLOBE_STK_PAYOUT_REPORT = 20899
        <Description("Globe_UserID_WiseTO")> Globe_UserID_WiseTO = 20900
        <Description("GLOBECLLEDGERSUMMARY_NEW")> GLOBECLLEDGERSUMMARY_NEW = 20901
        <Description("GLOBECOMM_M2M_NEW")> GLOBECOMM_M2M_NEW = 20902
        <Description("GLOBECURRM2MSUMMARY")> GLOBECURRM2MSUMMARY = 20903
        <Description("GLOBECURRM2MSUMMARY_NEW")> GLOBECURRM2MSUMMARY_NEW = 20904
        <Description("GlobeExchangeWiseMarginReport")> GlobeExchangeWiseMarginReport = 20905
        <Description("GlobeM2MReportNew")> GlobeM2MReportNew = 20906
        <Description("GLOBESTOCKPAYOUT")> GLOBESTOCKPAYOUT = 20907
        <Description("GREEKCALREQ")> GREEKCALREQ = 20908
        <Description("GroupWisetoverBsecash")> GroupWisetoverBsecash = 20909
        <Description("GroupWisetoverCombined")> GroupWisetoverCombined = 20910
        <Description("GroupWisetoverNsecash")> GroupWisetoverNsecash = 20911
        <Description("GroupWisetoverOCash")> GroupWisetoverOCash = 20912
        <Description("GROUPWISETURNOVERFNOMCXSX")> GROUPWISETURNOVERFNOMCXSX = 20913
        <Description("GroupWiseTurnoverMCXSXCash")> GroupWiseTurnoverMCXSXCash = 20914
        <Description("GRPWISE_ARBITRAGERPT3")> GRPWISE_ARBITRAGERPT3 = 20915
        <Description("GRPWISE_ARBITRAGERPT3_NEW")> GRPWISE_ARBITRAGERPT3_NEW = 20916
        <Description("GRPWISE_TOVER_BSE_CASH")> GRPWISE_TOVER_BSE_CASH = 20917
        <Description("GRPWISE_TOVER_COMBI")> GRPWISE_TOVER_COMBI = 20918
        <Description("GRPWISE_TOVER_MCXSX_CASH")> GRPWISE_TOVER_MCXSX_CASH = 20919
        <Description("GRPWISE_TOVER_MCXSX_FNO")> GRPWISE_TOVER_MCXSX_FNO = 20920
        <Description("GRPWISE_TOVER_NFNO")> GRPWISE_TOVER_NFNO = 20921
        <Description("GRPWISE_TOVER_NSE_CASH")> GRPWISE_TOVER_NSE_CASH = 20922
        <Description("GRPWISE_TOVER_OCASH")> GRPWISE_TOVER_OCASH = 20923
        <Description("hedge")> hedge = 20924
        <Description("hedgecur")> hedgecur = 20925
        <Description("HIGHLIQUIDITYTEMPBAN")> HIGHLIQUIDITYTEMPBAN = 20926
        <Description("hist")> hist = 20927
        <Description("histfno")> histfno = 20928
        <Description("HISTORY_INDEX_DATA")> HISTORY_INDEX_DATA = 20929
        <Description("HISTORY_SCRIP_DATA")> HISTORY_SCRIP_DATA = 20930
        <Description("ICEX_ALL_CL_POSN_WITH_BOD")> ICEX_ALL_CL_POSN_WITH_BOD = 20931
        <Description("ICEX_ALL_TRADES")> ICEX_ALL_TRADES = 20932
        <Description("ICEX_CL_POSN_WITH_BOD")> ICEX_CL_POSN_WITH_BOD = 20933
        <Description("ICEX_CL_WISE_TERMINAL_TRD")> ICEX_CL_WISE_TERMINAL_TRD = 20934
        <Description("ICEX_CL_WISE_TRADES")> ICEX_CL_WISE_TRADES = 20935
        <Description("ICEX_LATEST_SPAN")> ICEX_LATEST_SPAN = 20936
        <Description("ICEX_SUMMARY")> ICEX_SUMMARY = 20937
        <Description("ICEX_TERMINAL_TRD")> ICEX_TERMINAL_TRD = 20938
        <Description("ICEXALLCLBODPOSN")> ICEXALLCLBODPOSN = 20939
        <Description("ICEXCLPOSNWITHBOD")> ICEXCLPOSNWITHBOD = 20940
        <Description("ILLIQSCRIPS")> ILLIQSCRIPS = 20941
        <Description("ILLIQSCRIPSBSE")> ILLIQSCRIPSBSE = 20942
        <Description("ILLIQSCRIPSUMM")> ILLIQSCRIPSUMM = 20943
        <Description("ILLIQSCRIPSUMMBSE")> ILLIQSCRIPSUMMBSE = 20944
        <Description("ILLIQSCRIPTRADES")> ILLIQSCRIPTRADES = 20945
        <Description("ILLIQSCRIPTRADESBSE")> ILLIQSCRIPTRADESBSE = 20946
        <Description("ILLIQUID_SCRIPS")> ILLIQUID_SCRIPS = 20947
        <Description("ILLIQUID_SCRIPS_NSE_CM")> ILLIQUID_SCRIPS_NSE_CM = 20948
        <Description("ILLIQUID_SCRIPS_SUMMARY1")> ILLIQUID_SCRIPS_SUMMARY1 = 20949
        <Description("ILLIQUID_SCRIPS_SUMMARY2")> ILLIQUID_SCRIPS_SUMMARY2 = 20950
        <Description("ILLIQUID_SCRIPS_TRADES")> ILLIQUID_SCRIPS_TRADES = 20951
        <Description("ILLIQUIDSCRIP")> ILLIQUIDSCRIP = 20952
        <Description("ILLIQUIDSCRIPII")> ILLIQUIDSCRIPII = 20953
        <Description("ImageView")> ImageView = 20954
        <Description("InitLimit")> InitLimit = 20955
        <Description("INTHEMONEY_I")> INTHEMONEY_I = 20956
        <Description("INTHEMONEY_II")> INTHEMONEY_II = 20957
        <Description("Inthemoneyoutthemoney_bsefno")> Inthemoneyoutthemoney_bsefno = 20958
        <Description("Inthemoneyoutthemoney_nsefno")> Inthemoneyoutthemoney_nsefno = 20959
        <Description("INVESTOR_CATEGORY")> INVESTOR_CATEGORY = 20960
        <Description("IPSTA_ALL_TRADES")> IPSTA_ALL_TRADES = 20961
        <Description("JM_CASH_REPORT")> JM_CASH_REPORT = 20962
        <Description("JM_CASH_REPORT_NEW_NEW")> JM_CASH_REPORT_NEW_NEW = 20963
        <Description("JM_FNOMAR_REPORT_NEW")> JM_FNOMAR_REPORT_NEW = 20964
        <Description("JMAllSegmentTurnOver")> JMAllSegmentTurnOver = 20965
        <Description("JMCashNewCode")> JMCashNewCode = 20966
        <Description("JMCL_SCRIPWISE_EQT_CREDIT_REPORT")> JMCL_SCRIPWISE_EQT_CREDIT_REPORT = 20967
        <Description("JMCL_SCRIPWISE_EQT_REPORT")> JMCL_SCRIPWISE_EQT_REPORT = 20968
        <Description("KNACOMB_CONSOLI_NEW")> KNACOMB_CONSOLI_NEW = 20969
        <Description("KOTAKARREPORT")> KOTAKARREPORT = 20970
        <Description("KOTAKARREPORTNEW")> KOTAKARREPORTNEW = 20971
        <Description("KYNFNOM2MSUMM")> KYNFNOM2MSUMM = 20972
        <Description("LATEST_SPAN_FILES")> LATEST_SPAN_FILES = 20973
        <Description("LATESTSPANPeakRiskMargins")> LATESTSPANPeakRiskMargins = 20974
        <Description("LatestSPANRiskMargin")> LatestSPANRiskMargin = 20975
        <Description("LatestSPANRiskMargins")> LatestSPANRiskMargins = 20976
        <Description("LEDGERBACKPOPUP")> LEDGERBACKPOPUP = 20977
        <Description("LinkSegmentMarginMonitoring")> LinkSegmentMarginMonitoring = 20978
        <Description("LIVE_LIMIT_ALL_BODMGN")> LIVE_LIMIT_ALL_BODMGN = 20979
        <Description("LIVE_MARKET_BULK_DEALS")> LIVE_MARKET_BULK_DEALS = 20980
        <Description("Login")> Login = 20981
        <Description("LOGIN_FAILED")> LOGIN_FAILED = 20982
        <Description("LoginIDWiseLimitAmt")> LoginIDWiseLimitAmt = 20983
        <Description("LogOff")> LogOff = 20984
        ''' <summary>
        ''' 401 is shared with LongShortReport (&amp;H191). LongShortMCXSXFNO, next, resumes the run
        ''' at 20985.
        ''' </summary>
        <Description("LongShort")> LongShort = 401
        <Description("LongShortMCXSXFNO")> LongShortMCXSXFNO = 20985
        <Description("LongShortReportUtilWithErrorMessage")> LongShortReportUtilWithErrorMessage = 20986
        <Description("LongShortRollOverReportCurrency")> LongShortRollOverReportCurrency = 20987
        <Description("LongShortScripMCXSXFNO")> LongShortScripMCXSXFNO = 20988
        <Description("LOWLIQUIDITYTEMPBAN")> LOWLIQUIDITYTEMPBAN = 20989
        <Description("M2M_ALL_SEGMENT_REPORTMSG")> M2M_ALL_SEGMENT_REPORTMSG = 20990
        <Description("M2M_BRZONEWISE_UNCOVERED_REPORT")> M2M_BRZONEWISE_UNCOVERED_REPORT = 20991
        <Description("M2M_CLWISE_UNCOVERED_REPORT")> M2M_CLWISE_UNCOVERED_REPORT = 20992
        <Description("M2M_FNO_BSESUMMARY")> M2M_FNO_BSESUMMARY = 20993
        <Description("M2M_FNO_SUMMARY")> M2M_FNO_SUMMARY = 20994
        <Description("M2M_FNO_SUMMARY2")> M2M_FNO_SUMMARY2 = 20995
        <Description("M2M_FNO_SUMMARY3")> M2M_FNO_SUMMARY3 = 20996
        <Description("M2M_FNO_SUMMARY4")> M2M_FNO_SUMMARY4 = 20997
        <Description("M2M_FNO_SUMMARY5")> M2M_FNO_SUMMARY5 = 20998
        <Description("M2M_FNO_SUMMARY5_1")> M2M_FNO_SUMMARY5_1 = 20999
        <Description("M2M_FNO_SUMMARY6")> M2M_FNO_SUMMARY6 = 21000
        <Description("M2M_FNO_SUMMARY7")> M2M_FNO_SUMMARY7 = 21001
        <Description("M2M_FNO_SUMMARY8")> M2M_FNO_SUMMARY8 = 21002
        <Description("M2M_FNO_SUMMARY9")> M2M_FNO_SUMMARY9 = 21003
        <Description("M2M_SUMMARY_DGCX_SUMM")> M2M_SUMMARY_DGCX_SUMM = 21004
        <Description("M2M_SUMMARY_MCXCOMM")> M2M_SUMMARY_MCXCOMM = 21005
        <Description("M2M_SUMMARY_NCDEXCOMM")> M2M_SUMMARY_NCDEXCOMM = 21006
        <Description("M2M_SUMMARY_SCRIP_CLWISE")> M2M_SUMMARY_SCRIP_CLWISE = 21007
        <Description("M2M_T7_Result_Details")> M2M_T7_Result_Details = 21008
        <Description("M2M_XRM")> M2M_XRM = 21009
        <Description("M2M_XRM_NEW")> M2M_XRM_NEW = 21010
        <Description("M2MFnoSummaryAntiMny")> M2MFnoSummaryAntiMny = 21011
        <Description("M2MFnoSummaryBrwisercl")> M2MFnoSummaryBrwisercl = 21012
        <Description("M2MFnoSummaryBrwiserclAntiMny")> M2MFnoSummaryBrwiserclAntiMny = 21013
        <Description("M2MFnoSummaryBrwiserclII")> M2MFnoSummaryBrwiserclII = 21014
        ''' <summary>
        ''' 197 is shared with FNOM2MSummaryV (&amp;HC5) and FNOM2MSumVsDetails. The run resumes at
        ''' 21015.
        ''' </summary>
        <Description("M2MFnoSummaryV")> M2MFnoSummaryV = 197
        <Description("M2MFnoSummaryVBrWise")> M2MFnoSummaryVBrWise = 21015
        <Description("M2MFnoSummaryVBrWiseNewSegment")> M2MFnoSummaryVBrWiseNewSegment = 21016
        <Description("M2MFnoSummaryVExp")> M2MFnoSummaryVExp = 21017
        <Description("MapClients")> MapClients = 21018
        <Description("MAPPED_CLIENT_LIST")> MAPPED_CLIENT_LIST = 21019
        <Description("MappedData_new")> MappedData_new = 21020
        <Description("MappedDataNew")> MappedDataNew = 21021
        <Description("MARGIN__SHORTFALL_CURRFO")> MARGIN__SHORTFALL_CURRFO = 21022
        <Description("MARGIN_CL_WISE")> MARGIN_CL_WISE = 21023
        <Description("MARGIN_SHORTFALL_BULK")> MARGIN_SHORTFALL_BULK = 21024
        <Description("MARGIN_SHORTFALL_REPORT_NEW")> MARGIN_SHORTFALL_REPORT_NEW = 21025
        <Description("MARGIN_SPANRATE")> MARGIN_SPANRATE = 21026
        <Description("MARGIN_SPECRATE")> MARGIN_SPECRATE = 21027
        <Description("MARGIN_VARSPANRATE")> MARGIN_VARSPANRATE = 21028
        <Description("MarginLimitNotification")> MarginLimitNotification = 21029
        <Description("MarginShortfall_COMBINED_REPORT")> MarginShortfall_COMBINED_REPORT = 21030
        <Description("MARGINSHORTFALLNEWII")> MARGINSHORTFALLNEWII = 21031
        <Description("MARKET_BLOCK_DEALS")> MARKET_BLOCK_DEALS = 21032
        <Description("MARKET_BULK_DEALS")> MARKET_BULK_DEALS = 21033
        <Description("MARKET_POSN_MCXSX_CASH")> MARKET_POSN_MCXSX_CASH = 21034
        <Description("MARKET_POSN_MCXSX_FNO")> MARKET_POSN_MCXSX_FNO = 21035
        <Description("MARKET_TURNOVER")> MARKET_TURNOVER = 21036
        <Description("MARKET_WIDE_POSN_LIMIT")> MARKET_WIDE_POSN_LIMIT = 21037
        <Description("MARTET_WIDE_POSN_LIMIT_NEW")> MARTET_WIDE_POSN_LIMIT_NEW = 21038
        <Description("Max_Mgn_Utilization")> Max_Mgn_Utilization = 21039
        <Description("MC_DRV")> MC_DRV = 21040
        ''' <summary>
        ''' 759 is shared with FNOCollateralReportNew (&amp;H2F7). The run passes over 21041 and
        ''' resumes at 21042.
        ''' </summary>
        <Description("MC_FNOCollateralReportNEW")> MC_FNOCollateralReportNEW = 759
        <Description("MC_PMLANEW")> MC_PMLANEW = 21042
        <Description("MC_PMLANEW_LOWER")> MC_PMLANEW_LOWER = 21043
        <Description("MC_PMLANEW_UPPER")> MC_PMLANEW_UPPER = 21044
        <Description("MC_PMLANEW_UPPER_FND")> MC_PMLANEW_UPPER_FND = 21045
        <Description("MC_RaldavelNBFCReportNew")> MC_RaldavelNBFCReportNew = 21046
        <Description("MC_RaldavelNBFCReportNew1")> MC_RaldavelNBFCReportNew1 = 21047
        <Description("MCX_CL_LD_HIS")> MCX_CL_LD_HIS = 21048
        <Description("MCX_CL_POSN_HIS")> MCX_CL_POSN_HIS = 21049
        <Description("MCX_CL_POSN_HIS_DATA")> MCX_CL_POSN_HIS_DATA = 21050
        <Description("MCX_CL_WISE_TER_SUM")> MCX_CL_WISE_TER_SUM = 21051
        <Description("MCX_CL_WISE_TRD")> MCX_CL_WISE_TRD = 21052
        <Description("MCX_CURR_ALL_CL_POSN_WITH_BOD")> MCX_CURR_ALL_CL_POSN_WITH_BOD = 21053
        <Description("MCX_CURR_ALL_TRADES")> MCX_CURR_ALL_TRADES = 21054
        <Description("MCX_CURR_CL_WISE_TERMINAL_SUMM")> MCX_CURR_CL_WISE_TERMINAL_SUMM = 21055
        <Description("MCX_CURR_CL_WISE_TRADES")> MCX_CURR_CL_WISE_TRADES = 21056
        <Description("MCX_CURR_CLPOSN_WITH_BOD")> MCX_CURR_CLPOSN_WITH_BOD = 21057
        <Description("MCX_CURR_SUMMARY")> MCX_CURR_SUMMARY = 21058
        <Description("MCX_CURR_TERMINAL_SUMMARY")> MCX_CURR_TERMINAL_SUMMARY = 21059
        <Description("MCX_LIVE_MARGIN")> MCX_LIVE_MARGIN = 21060
        <Description("MCX_MARGIN_SHORTFALL")> MCX_MARGIN_SHORTFALL = 21061
        <Description("MCX_NCDEX_SUMMARY")> MCX_NCDEX_SUMMARY = 21062
        <Description("MCX_SID_ALL_BODPOSN")> MCX_SID_ALL_BODPOSN = 21063
        <Description("MCX_SID_ALL_CLPOSN_BRWISE")> MCX_SID_ALL_CLPOSN_BRWISE = 21064
        <Description("MCX_SID_ALL_TRADE")> MCX_SID_ALL_TRADE = 21065
        <Description("MCX_SIDWITH_BODPOSN")> MCX_SIDWITH_BODPOSN = 21066
        <Description("MCX_SUMMARY")> MCX_SUMMARY = 21067
        <Description("MCX_TERMINAL_SUM")> MCX_TERMINAL_SUM = 21068
        <Description("MCXALLTRADES")> MCXALLTRADES = 21069
        <Description("MCXCLWISESPOTTO")> MCXCLWISESPOTTO = 21070
        <Description("MCXCLWISETERMINALSUMMARY")> MCXCLWISETERMINALSUMMARY = 21071
        <Description("MCXCLWISETO")> MCXCLWISETO = 21072
        <Description("MCXCSXFNOTRADES")> MCXCSXFNOTRADES = 21073
        <Description("MCXCURR_CL_OUTSTN_HIS")> MCXCURR_CL_OUTSTN_HIS = 21074
        <Description("MCXCurrCLWISETO")> MCXCurrCLWISETO = 21075
        <Description("MCXCURRM2MSummary")> MCXCURRM2MSummary = 21076
        <Description("MCXCURRSUMMARYNEW_BODWISE")> MCXCURRSUMMARYNEW_BODWISE = 21077
        <Description("MCXM2MSUMMARY")> MCXM2MSUMMARY = 21078
        <Description("MCXOnlineMonitor")> MCXOnlineMonitor = 21079
        <Description("MCXSX_ALLTRADES")> MCXSX_ALLTRADES = 21080
        <Description("MCXSX_BAN_SCRIPS_SUMMARY")> MCXSX_BAN_SCRIPS_SUMMARY = 21081
        <Description("MCXSX_BAN_SCRIPS_TRADES")> MCXSX_BAN_SCRIPS_TRADES = 21082
        <Description("MCXSX_BAN_SECURITIES")> MCXSX_BAN_SECURITIES = 21083
        <Description("MCXSX_BAN_SECURITIES_NSE")> MCXSX_BAN_SECURITIES_NSE = 21084
        <Description("MCXSX_CASH_BRWISE_SUMM")> MCXSX_CASH_BRWISE_SUMM = 21085
        <Description("MCXSX_CASH_TERMINALWISE")> MCXSX_CASH_TERMINALWISE = 21086
        <Description("MCXSX_CASH_TRADES")> MCXSX_CASH_TRADES = 21087
        <Description("MCXSX_COM_SUMMARY")> MCXSX_COM_SUMMARY = 21088
        <Description("MCXSX_FNO_SPANFILES")> MCXSX_FNO_SPANFILES = 21089
        <Description("MCXSX_FNO_SUM")> MCXSX_FNO_SUM = 21090
        <Description("MCXSX_FNO_SUMMARY2")> MCXSX_FNO_SUMMARY2 = 21091
        <Description("MCXSX_FNO_SUMMARY5")> MCXSX_FNO_SUMMARY5 = 21092
        <Description("MCXSX_FNO_SUMMARY5_1")> MCXSX_FNO_SUMMARY5_1 = 21093
        <Description("MCXSX_FNO_TRADES")> MCXSX_FNO_TRADES = 21094
        <Description("MCXSX_ILLIQUIDSCRIP")> MCXSX_ILLIQUIDSCRIP = 21095
        <Description("MCXSX_ILLIQUIDSCRIPII")> MCXSX_ILLIQUIDSCRIPII = 21096
        <Description("MCXSX_SCRIPSID_LONGSHORT")> MCXSX_SCRIPSID_LONGSHORT = 21097
        <Description("MCXSX_SCRIPWISE_LONGSHORT")> MCXSX_SCRIPWISE_LONGSHORT = 21098
        <Description("MCXSX_SUMMARY")> MCXSX_SUMMARY = 21099
        <Description("MCXSXBANSCRIPSUMM")> MCXSXBANSCRIPSUMM = 21100
        <Description("MCXSXBANSCRIPTRADS")> MCXSXBANSCRIPTRADS = 21101
        <Description("MCXSXCashClientTerminal")> MCXSXCashClientTerminal = 21102
        <Description("MCXSXCASHTO")> MCXSXCASHTO = 21103
        <Description("MCXSXCLWISETO")> MCXSXCLWISETO = 21104
        <Description("MCXSXCOMMSXCLWISETO")> MCXSXCOMMSXCLWISETO = 21105
        <Description("MCXSXCurrLatestSPAN")> MCXSXCurrLatestSPAN = 21106
        <Description("MCXSXCurrMCX2NSECurr")> MCXSXCurrMCX2NSECurr = 21107
        <Description("MCXSXDUALFNOBRSUMM")> MCXSXDUALFNOBRSUMM = 21108
        <Description("MCXSXFNO_SCRIP_CL_MARG")> MCXSXFNO_SCRIP_CL_MARG = 21109
        <Description("MCXSXFNO_SUMMARY6")> MCXSXFNO_SUMMARY6 = 21110
        <Description("MCXSXFNOBRSUMM")> MCXSXFNOBRSUMM = 21111
        <Description("MCXSXFNOTO")> MCXSXFNOTO = 21112
        <Description("MCXSXILLIQSCRIPS")> MCXSXILLIQSCRIPS = 21113
        <Description("MCXSXILLIQSCRIPSBSE")> MCXSXILLIQSCRIPSBSE = 21114
        <Description("MCXSXLatestSPANRiskMargins")> MCXSXLatestSPANRiskMargins = 21115
        <Description("MCXSXM2MFnoSummaryIII")> MCXSXM2MFnoSummaryIII = 21116
        <Description("MCXSXSCRIPBAN")> MCXSXSCRIPBAN = 21117
        <Description("MCXSXSCRIPBANBSE")> MCXSXSCRIPBANBSE = 21118
        <Description("MCXSXScripClMrgn")> MCXSXScripClMrgn = 21119
        <Description("MCXSXScripWiseMrgn")> MCXSXScripWiseMrgn = 21120
        <Description("MCXTERMINALSUMMARY")> MCXTERMINALSUMMARY = 21121
        <Description("MESS_CLIENTAC_MTOM")> MESS_CLIENTAC_MTOM = 21122
        <Description("MESS_CLIENTAC_STATUS")> MESS_CLIENTAC_STATUS = 21123
        <Description("MESS_DYNMAIC_DATA")> MESS_DYNMAIC_DATA = 21124
        <Description("MESS_PERFORMACTION_REP_BUTTONS")> MESS_PERFORMACTION_REP_BUTTONS = 21125
        <Description("MESS_PERFORMACTION_REP_GRID")> MESS_PERFORMACTION_REP_GRID = 21126
        <Description("MINEZO_COMM_MARGINREPORT")> MINEZO_COMM_MARGINREPORT = 21127
        <Description("MINEZO_M2M_SUMMARY")> MINEZO_M2M_SUMMARY = 21128
        <Description("MINEZO_M2M_SUMMARY_II")> MINEZO_M2M_SUMMARY_II = 21129
        <Description("MINEZO_M2M_SUMMARY_NEW")> MINEZO_M2M_SUMMARY_NEW = 21130
        <Description("MINEZO_MCX_SUMMARY")> MINEZO_MCX_SUMMARY = 21131
        <Description("MINEZOCommModel")> MINEZOCommModel = 21132
        <Description("MODIFICATION_TRADES")> MODIFICATION_TRADES = 21133
        <Description("MODIFICATIONF_TRADES")> MODIFICATIONF_TRADES = 21134
        <Description("MODIFIEDFNOTRADES")> MODIFIEDFNOTRADES = 21135
        <Description("MODIFIEDTRADES")> MODIFIEDTRADES = 21136
        <Description("MONITERMARGIN")> MONITERMARGIN = 21137
        <Description("MSG_NEW_DT")> MSG_NEW_DT = 21138
        ''' <summary>
        ''' 21139 to 21142 are distinct from LoginResponse (&amp;H2), LogoutResponse (&amp;H6),
        ''' PwdChangeResponse (&amp;H8) and PerformShutdown (&amp;HD).
        ''' </summary>
        <Description("MSGCODE_CLIENT_LOGIN_RESPONSE")> MSGCODE_CLIENT_LOGIN_RESPONSE = 21139
        <Description("MSGCODE_CLIENT_LOGOUT_RESPONSE")> MSGCODE_CLIENT_LOGOUT_RESPONSE = 21140
        <Description("MSGCODE_CLIENT_PASSWORDCHANGE_RESPONSE")> MSGCODE_CLIENT_PASSWORDCHANGE_RESPONSE = 21141
        <Description("MSGCODE_SRVR_PERFORMSHUTDOWN")> MSGCODE_SRVR_PERFORMSHUTDOWN = 21142
        <Description("mtCMDelv8")> mtCMDelv8 = 21143
        <Description("NAKED_SHORT_SELL_CASH")> NAKED_SHORT_SELL_CASH = 21144
        <Description("NAKED_SHORT_SELL_FNO")> NAKED_SHORT_SELL_FNO = 21145
        <Description("NAKED_SHORT_SELL_FNO_NEW")> NAKED_SHORT_SELL_FNO_NEW = 21146
        <Description("NAKEDSHORTCOMMODITY")> NAKEDSHORTCOMMODITY = 21147
        <Description("NB_MAR_DET")> NB_MAR_DET = 21148
        <Description("NB_OUTSTANDINGS")> NB_OUTSTANDINGS = 21149
        <Description("NB_OUTSTANDINGS_DAT")> NB_OUTSTANDINGS_DAT = 21150
        <Description("NB_SBX_CALC_FNO_MARGIN_V1")> NB_SBX_CALC_FNO_MARGIN_V1 = 21151
        <Description("NBFC_ALL_POSN")> NBFC_ALL_POSN = 21152
        <Description("NBFC_RISK_REPORT")> NBFC_RISK_REPORT = 21153
        <Description("NBMARGIN")> NBMARGIN = 21154
        <Description("NCDEX_CL_LD_BAL_HIS")> NCDEX_CL_LD_BAL_HIS = 21155
        <Description("NCDEX_CL_POSN_HIS")> NCDEX_CL_POSN_HIS = 21156
        <Description("NCDEX_CL_POSN_HIS_DATA")> NCDEX_CL_POSN_HIS_DATA = 21157
        <Description("NCDEX_CL_POSN_HIS_DATA_COMM")> NCDEX_CL_POSN_HIS_DATA_COMM = 21158
        <Description("NCDEX_CL_WISE_TER_SUM")> NCDEX_CL_WISE_TER_SUM = 21159
        <Description("NCDEX_CL_WISE_TRD")> NCDEX_CL_WISE_TRD = 21160
        <Description("NCDEX_LATEST_SPAN_FILES")> NCDEX_LATEST_SPAN_FILES = 21161
        <Description("NCDEX_LATEST_SPAN_NEW")> NCDEX_LATEST_SPAN_NEW = 21162
        <Description("NCDEX_LIVE_MARGIN")> NCDEX_LIVE_MARGIN = 21163
        <Description("NCDEX_MARGIN_SHORTFALL")> NCDEX_MARGIN_SHORTFALL = 21164
        <Description("NCDEX_SID_ALL_BODPOSN")> NCDEX_SID_ALL_BODPOSN = 21165
        <Description("NCDEX_SID_ALL_TRADE")> NCDEX_SID_ALL_TRADE = 21166
        <Description("NCDEX_SIDWITH_BODPOSN")> NCDEX_SIDWITH_BODPOSN = 21167
        <Description("NCDEX_SUMMARY")> NCDEX_SUMMARY = 21168
        <Description("NCDEX_TERMINAL_SUM")> NCDEX_TERMINAL_SUM = 21169
        <Description("NCDEXALLCLBODPOSN")> NCDEXALLCLBODPOSN = 21170
        <Description("NCDEXALLTRADES")> NCDEXALLTRADES = 21171
        <Description("NCDEXCLPOSNWITHBOD")> NCDEXCLPOSNWITHBOD = 21172
        <Description("NCDEXCLWISEPL")> NCDEXCLWISEPL = 21173
        <Description("NCDEXCLWISETERMINALSUMMARY")> NCDEXCLWISETERMINALSUMMARY = 21174
        <Description("NCDEXCLWISETO")> NCDEXCLWISETO = 21175
        <Description("NCDEXLatestSPANUSINGTIER")> NCDEXLatestSPANUSINGTIER = 21176
        <Description("NCDEXM2MSUMMARY")> NCDEXM2MSUMMARY = 21177
        <Description("NcdexOnlineMonitor")> NcdexOnlineMonitor = 21178
        <Description("NCDEXTERMINALSUMMARY")> NCDEXTERMINALSUMMARY = 21179
        <Description("NCMB_CL_POS_BODNEW")> NCMB_CL_POS_BODNEW = 21180
        <Description("NCMBAllCLPosnWithBOD")> NCMBAllCLPosnWithBOD = 21181
        <Description("NCMBCLPosnWithBOD")> NCMBCLPosnWithBOD = 21182
        <Description("NEW_CLIENT")> NEW_CLIENT = 21183
        <Description("NEW_JM_CASH_REPORT_NEW")> NEW_JM_CASH_REPORT_NEW = 21184
        <Description("NEW_REQ_CU_SID_ALL_CLPOSN_WITH_BOD")> NEW_REQ_CU_SID_ALL_CLPOSN_WITH_BOD = 21185
        <Description("NEW_REQ_RESULT_ERRMSG")> NEW_REQ_RESULT_ERRMSG = 21186
        <Description("NewLimit")> NewLimit = 21187
        <Description("NewLimitByHOMCast")> NewLimitByHOMCast = 21188
        <Description("NewLimitMCast")> NewLimitMCast = 21189
        <Description("NewMarginAlerts")> NewMarginAlerts = 21190
        <Description("NFNOTERMINAL")> NFNOTERMINAL = 21191
        <Description("NFO_BRWISE_SUMM")> NFO_BRWISE_SUMM = 21192
        <Description("NORMAL_POSIITON_REQUEST")> NORMAL_POSIITON_REQUEST = 21193
        <Description("NORMAL_POSIITON_REQUEST_F_SCRIPWISE")> NORMAL_POSIITON_REQUEST_F_SCRIPWISE = 21194
        <Description("NSCLientPosnHistory")> NSCLientPosnHistory = 21195
        <Description("NSE_CASH_BRWISE_SUMM")> NSE_CASH_BRWISE_SUMM = 21196
        <Description("NSE_CASH_TERMINALWISE")> NSE_CASH_TERMINALWISE = 21197
        <Description("NSE_CASH_TRADES")> NSE_CASH_TRADES = 21198
        <Description("NSE_FNO_TRADES")> NSE_FNO_TRADES = 21199
        <Description("NSE_Mtf_Blocking_file")> NSE_Mtf_Blocking_file = 21200
        <Description("NSE_NBFC_COMM_ALL_CLPOSN_WITH_BOD")> NSE_NBFC_COMM_ALL_CLPOSN_WITH_BOD = 21201
        <Description("NseBseCashBrSumm")> NseBseCashBrSumm = 21202
        <Description("NseBseCashFnoBrSumm")> NseBseCashFnoBrSumm = 21203
        <Description("NseBseCashTerminal")> NseBseCashTerminal = 21204
        <Description("NSECASH_SUMMARY")> NSECASH_SUMMARY = 21205
        <Description("NseCashClientTerminal")> NseCashClientTerminal = 21206
        <Description("NseCashFnoSLBMCurrTrades")> NseCashFnoSLBMCurrTrades = 21207
        <Description("NSECASHFNOTRADES")> NSECASHFNOTRADES = 21208
        <Description("NSECASHONLYTRADES")> NSECASHONLYTRADES = 21209
        <Description("NseCashSummary")> NseCashSummary = 21210
        <Description("NSECASHTO")> NSECASHTO = 21211
        <Description("NSECOMMLouBroLatestSpan")> NSECOMMLouBroLatestSpan = 21212
        <Description("NSECOMMOnlineMonitor")> NSECOMMOnlineMonitor = 21213
        <Description("NSECURR_CL_LD_HIS")> NSECURR_CL_LD_HIS = 21214
        <Description("NSECURR_CL_OUTSTN_HIS")> NSECURR_CL_OUTSTN_HIS = 21215
        <Description("NSECURR_TERMINAL_SUMMARY")> NSECURR_TERMINAL_SUMMARY = 21216
        <Description("NseCurrAllClientPositionwithBOD_BODWISE")> NseCurrAllClientPositionwithBOD_BODWISE = 21217
        <Description("NSECURRALLTRADES")> NSECURRALLTRADES = 21218
        <Description("NseCurrClientPositionwithBOD")> NseCurrClientPositionwithBOD = 21219
        <Description("NSECURRCLWISETERMINALSUMMARY")> NSECURRCLWISETERMINALSUMMARY = 21220
        <Description("NSECURRCLWISETO")> NSECURRCLWISETO = 21221
        <Description("NSECURRCLWISETRADES")> NSECURRCLWISETRADES = 21222
        <Description("NSECURRM2MSUMMARY")> NSECURRM2MSUMMARY = 21223
        <Description("NSECURRSUMMARY")> NSECURRSUMMARY = 21224
        <Description("NSECURRSUMMARYNEW")> NSECURRSUMMARYNEW = 21225
        <Description("NSECURRSUMMARYNEW_BODWISE")> NSECURRSUMMARYNEW_BODWISE = 21226
        <Description("NSECURRTERMINALSUMMARY")> NSECURRTERMINALSUMMARY = 21227
        <Description("NSEFNO_SUMMARY")> NSEFNO_SUMMARY = 21228
        <Description("NseFnoBrwiseSummaryBuy")> NseFnoBrwiseSummaryBuy = 21229
        <Description("NseFnoBrwiseSummarySell")> NseFnoBrwiseSummarySell = 21230
        <Description("NseFnoClientTerminal")> NseFnoClientTerminal = 21231
        <Description("NseFnoM2MBrwiseSummaryBuy")> NseFnoM2MBrwiseSummaryBuy = 21232
        <Description("NseFnoM2MBrwiseSummarySell")> NseFnoM2MBrwiseSummarySell = 21233
        <Description("NseFnoSummary")> NseFnoSummary = 21234
        <Description("NSEFNOTO")> NSEFNOTO = 21235
        <Description("NSEFNOTRADES")> NSEFNOTRADES = 21236
        <Description("NSEMCXCD_SUMMARY")> NSEMCXCD_SUMMARY = 21237
        <Description("NSEMCXEQ_SUMMARY")> NSEMCXEQ_SUMMARY = 21238
        <Description("NSEMCXSX_CL_HIS_NEW")> NSEMCXSX_CL_HIS_NEW = 21239
        <Description("OnlineM2M_FNO_SUMMARY")> OnlineM2M_FNO_SUMMARY = 21240
        <Description("ONLINEMARGINMONITORING_CLIENT")> ONLINEMARGINMONITORING_CLIENT = 21241
        <Description("OnlineMonitorCommodity")> OnlineMonitorCommodity = 21242
        <Description("OPENING_BELL_SUMMARY")> OPENING_BELL_SUMMARY = 21243
        <Description("OPENING_BELL_SUMMARY_NEW")> OPENING_BELL_SUMMARY_NEW = 21244
        <Description("OPENINGBELLSUMMARY")> OPENINGBELLSUMMARY = 21245
        <Description("OpeningBellSummary_new")> OpeningBellSummary_new = 21246
        <Description("OPENINTEREST_COMM")> OPENINTEREST_COMM = 21247
        <Description("OPTION_GREEKS")> OPTION_GREEKS = 21248
        <Description("OPTION_GREEKS_NEW")> OPTION_GREEKS_NEW = 21249
        <Description("OPTION_PREMIUM")> OPTION_PREMIUM = 21250
        <Description("OPTION_PREMIUM_NEW")> OPTION_PREMIUM_NEW = 21251
        ''' <summary>
        ''' 30 is shared with OptionPrmium (&amp;H1E). The run resumes at 21252.
        ''' </summary>
        <Description("OptionPremium")> OptionPremium = 30
        <Description("OTSTradeDetails_Commodity")> OTSTradeDetails_Commodity = 21252
        <Description("OTSTradeDetails_Commodity_II")> OTSTradeDetails_Commodity_II = 21253
        <Description("OTSTradeDetails_Currency")> OTSTradeDetails_Currency = 21254
        <Description("OUR_MARKET_POSN_CASH")> OUR_MARKET_POSN_CASH = 21255
        <Description("OUR_MARKET_POSN_FNO")> OUR_MARKET_POSN_FNO = 21256
        <Description("OUR_MARKET_POSN_MCX")> OUR_MARKET_POSN_MCX = 21257
        <Description("OUR_MARKET_POSN_NCDEX")> OUR_MARKET_POSN_NCDEX = 21258
        <Description("OUR_MARKET_POSN_UCX")> OUR_MARKET_POSN_UCX = 21259
        <Description("OurMarketPostionCash")> OurMarketPostionCash = 21260
        <Description("OurMarketPostionFNO")> OurMarketPostionFNO = 21261
        <Description("OurMarketPostionMCX")> OurMarketPostionMCX = 21262
        <Description("OurMarketPostionMCXSXCash")> OurMarketPostionMCXSXCash = 21263
        <Description("OurMarketPostionMCXSXFNO")> OurMarketPostionMCXSXFNO = 21264
        <Description("OurMarketPostionNCDEX")> OurMarketPostionNCDEX = 21265
        <Description("OurMarketPostionUCX")> OurMarketPostionUCX = 21266
        <Description("OUT_OF_DUE_REPORT_AMICOMMODITY")> OUT_OF_DUE_REPORT_AMICOMMODITY = 21267
        <Description("OUT_OF_DUE_REPORT_AMICOMMODITY_NEW")> OUT_OF_DUE_REPORT_AMICOMMODITY_NEW = 21268
        <Description("OUTSTANDING_DETAILS_COMMCASHFO")> OUTSTANDING_DETAILS_COMMCASHFO = 21269
        <Description("OVERALL_CASH_TO")> OVERALL_CASH_TO = 21270
        <Description("OverallCombinedTO")> OverallCombinedTO = 21271
        <Description("PARTIRWISE_CASH")> PARTIRWISE_CASH = 21272
        <Description("PARTIRWISE_FNO")> PARTIRWISE_FNO = 21273
        <Description("PARTIRWISE_NSE")> PARTIRWISE_NSE = 21274
        <Description("PasswordChngErrMsg")> PasswordChngErrMsg = 21275
        <Description("PAY_IN_PAYOUT")> PAY_IN_PAYOUT = 21276
        <Description("PAYTM_ONLINE_RISK_REPORT_FREE")> PAYTM_ONLINE_RISK_REPORT_FREE = 21277
        <Description("PC_DTMessage_RelianceAnalysis")> PC_DTMessage_RelianceAnalysis = 21278
        ''' <summary>
        ''' 19500 is also PeakMarginReportNew and FNOPeakMarginReport. The run resumes at 21279.
        ''' </summary>
        <Description("PeakMarginReport")> PeakMarginReport = 19500
        <Description("PLEDGE_COMPANY")> PLEDGE_COMPANY = 21279
        <Description("PLEDGE_COMPANY_BRCODE")> PLEDGE_COMPANY_BRCODE = 21280
        <Description("PLEDGE_CONTROLSTATEMENT")> PLEDGE_CONTROLSTATEMENT = 21281
        <Description("PLEDGE_CONTROLSTATEMENT_COMM")> PLEDGE_CONTROLSTATEMENT_COMM = 21282
        <Description("PLEDGE_PAYPAYOUT")> PLEDGE_PAYPAYOUT = 21283
        <Description("PLEDGE_SCRIP_BOD")> PLEDGE_SCRIP_BOD = 21284
        <Description("PLEDGE_VENBR_COMPANY")> PLEDGE_VENBR_COMPANY = 21285
        <Description("Pledgereport")> Pledgereport = 21286
        <Description("PLM_REQUEST")> PLM_REQUEST = 21287
        <Description("POSNDIST_LATESPAN")> POSNDIST_LATESPAN = 21288
        <Description("RALDAVEL_OPTION_FNO_MTM_II")> RALDAVEL_OPTION_FNO_MTM_II = 21289
        <Description("RALDAVEL_OPTION_FNO_MTM_II_NEW")> RALDAVEL_OPTION_FNO_MTM_II_NEW = 21290
        <Description("REJECTEDFNOTRADES")> REJECTEDFNOTRADES = 21291
        <Description("REJECTEDTRADES")> REJECTEDTRADES = 21292
        <Description("REJECTION_TRADES")> REJECTION_TRADES = 21293
        <Description("REJECTIONF_TRADES")> REJECTIONF_TRADES = 21294
        <Description("REP_COMBINED_CLPOSN")> REP_COMBINED_CLPOSN = 21295
        <Description("req_CU_RELEASE_REPORT")> req_CU_RELEASE_REPORT = 21296
        <Description("req_CU_RELEASE_REPORT_NEW")> req_CU_RELEASE_REPORT_NEW = 21297
        <Description("REQ_REMARKS_EXCEPTION")> REQ_REMARKS_EXCEPTION = 21298
        <Description("REQ_REMARKS_EXCEPTION_NEW")> REQ_REMARKS_EXCEPTION_NEW = 21299
        <Description("REQ_RISK_MONITORING_COMMODITY")> REQ_RISK_MONITORING_COMMODITY = 21300
        <Description("REQ_RISK_MONITORING_COMPARISION")> REQ_RISK_MONITORING_COMPARISION = 21301
        <Description("REQ_RISK_REPORT")> REQ_RISK_REPORT = 21302
        <Description("REQ_TM_REPORT_ALL_SEGMENT_DATA")> REQ_TM_REPORT_ALL_SEGMENT_DATA = 21303
        <Description("REQ_TM_REPORT_CURRENCY_DATA")> REQ_TM_REPORT_CURRENCY_DATA = 21304
        <Description("REQCHGPWD")> REQCHGPWD = 21305
        <Description("ReqTrdBookDetails")> ReqTrdBookDetails = 21306
        <Description("RequestCashPosition")> RequestCashPosition = 21307
        <Description("ResClientMaster")> ResClientMaster = 21308
        <Description("RISK_MONITOR_SUMMARY")> RISK_MONITOR_SUMMARY = 21309
        <Description("RiskManagementNew10")> RiskManagementNew10 = 21310
        <Description("RiskManagementNew6")> RiskManagementNew6 = 21311
        <Description("RiskManagementNew7")> RiskManagementNew7 = 21312
        <Description("RISKMONITORING_COMMODITY")> RISKMONITORING_COMMODITY = 21313
        <Description("RISKMONITORING_NEW")> RISKMONITORING_NEW = 21314
        <Description("RMS_DAH_MSG_CD_AlLSEGALMMISREPREQ")> RMS_DAH_MSG_CD_AlLSEGALMMISREPREQ = 21315
        <Description("RMS_DAH_MSG_CD_ALLSEGCASHXSPANMISREPREQ")> RMS_DAH_MSG_CD_ALLSEGCASHXSPANMISREPREQ = 21316
        <Description("RMS_DAH_MSG_CD_ALLSEGMEGAMISREPREQ")> RMS_DAH_MSG_CD_ALLSEGMEGAMISREPREQ = 21317
        <Description("RMS_DAH_MSG_CD_ALLSEGOPTIONMISREPREQ")> RMS_DAH_MSG_CD_ALLSEGOPTIONMISREPREQ = 21318
        <Description("RMS_DAH_MSG_CD_ALLSEGSTTMISREPREQ")> RMS_DAH_MSG_CD_ALLSEGSTTMISREPREQ = 21319
        <Description("RMS_DAH_MSG_CD_ALLSEGXSPANMISREPREQ")> RMS_DAH_MSG_CD_ALLSEGXSPANMISREPREQ = 21320
        <Description("RMS_DAH_MSG_CD_BRWISEMGNMISREPREQ")> RMS_DAH_MSG_CD_BRWISEMGNMISREPREQ = 21321
        <Description("RMS_DAH_MSG_CD_CLWISEMGNMISREPREQ")> RMS_DAH_MSG_CD_CLWISEMGNMISREPREQ = 21322
        <Description("RMS_DAH_MSG_CD_COMMBRWISEMARGINMISREPREQ")> RMS_DAH_MSG_CD_COMMBRWISEMARGINMISREPREQ = 21323
        <Description("RMS_DAH_MSG_CD_COMMCLWISEMARGINMISREPREQ")> RMS_DAH_MSG_CD_COMMCLWISEMARGINMISREPREQ = 21324
        <Description("RMS_DAH_MSG_CD_COMMMARGINREQ")> RMS_DAH_MSG_CD_COMMMARGINREQ = 21325
        <Description("RMS_DAH_MSG_CD_COMMO_ENRICHEDM2MMISREPREQ")> RMS_DAH_MSG_CD_COMMO_ENRICHEDM2MMISREPREQ = 21326
        <Description("RMS_DAH_MSG_CD_COMMTRADEOVERREQ")> RMS_DAH_MSG_CD_COMMTRADEOVERREQ = 21327
        <Description("RMS_DAH_MSG_CD_CURRALLPOSNREQ")> RMS_DAH_MSG_CD_CURRALLPOSNREQ = 21328
        <Description("RMS_DAH_MSG_CD_CURRJOBBERREQ")> RMS_DAH_MSG_CD_CURRJOBBERREQ = 21329
        <Description("RMS_DAH_MSG_CD_ENRICHEDM2MMISREPREQ")> RMS_DAH_MSG_CD_ENRICHEDM2MMISREPREQ = 21330
        <Description("RMS_DAH_MSG_CD_JOBBERREQ")> RMS_DAH_MSG_CD_JOBBERREQ = 21331
        <Description("RMS_DAH_MSG_CD_LIQUORM2MREQ")> RMS_DAH_MSG_CD_LIQUORM2MREQ = 21332
        <Description("RMS_DAH_MSG_CD_M2MCURRENCYREPREQ")> RMS_DAH_MSG_CD_M2MCURRENCYREPREQ = 21333
        <Description("RMS_DAH_MSG_CD_M2MSUMMARYCLWISEREQ")> RMS_DAH_MSG_CD_M2MSUMMARYCLWISEREQ = 21334
        <Description("RMS_DAH_MSG_CD_M2MSUMMARYSCRIPWISEREQ")> RMS_DAH_MSG_CD_M2MSUMMARYSCRIPWISEREQ = 21335
        <Description("RMS_DAH_MSG_CD_MGNMISREPREQ")> RMS_DAH_MSG_CD_MGNMISREPREQ = 21336
        <Description("RMS_TYPE_REPORT_COMM")> RMS_TYPE_REPORT_COMM = 21337
        <Description("RMS_TYPE_REPORT_COMM_BSE")> RMS_TYPE_REPORT_COMM_BSE = 21338
        <Description("RMS_TYPE_REPORT_COMM_NSE")> RMS_TYPE_REPORT_COMM_NSE = 21339
        <Description("RMSAllSegRealtimeDayEndMTM")> RMSAllSegRealtimeDayEndMTM = 21340
        <Description("RMSAllSegRealtimeDayEndMTMNew")> RMSAllSegRealtimeDayEndMTMNew = 21341
        <Description("RMSRaldavelOptionFNOM2M")> RMSRaldavelOptionFNOM2M = 21342
        <Description("RMSRiskManagementNew11")> RMSRiskManagementNew11 = 21343
        <Description("SBX_NSE_FNO_COMB")> SBX_NSE_FNO_COMB = 21344
        <Description("SBX_SCRIPWISE_CASH_SUMMARY")> SBX_SCRIPWISE_CASH_SUMMARY = 21345
        <Description("SCRIP_SID_LONGSHORT")> SCRIP_SID_LONGSHORT = 21346
        <Description("SCRIP_SIDWISE_LONGSHORT")> SCRIP_SIDWISE_LONGSHORT = 21347
        <Description("SCRIPBAN")> SCRIPBAN = 21348
        <Description("SCRIPBANBSE")> SCRIPBANBSE = 21349
        <Description("SCRIPMISMATCH")> SCRIPMISMATCH = 21350
        <Description("Scripwise_clientPosition")> Scripwise_clientPosition = 21351
        <Description("SCRIPWISE_OPEN_INTR")> SCRIPWISE_OPEN_INTR = 21352
        <Description("ScripwiseCashTO")> ScripwiseCashTO = 21353
        <Description("ScripWiseMrgn")> ScripWiseMrgn = 21354
        <Description("ScripwiseSquareoff")> ScripwiseSquareoff = 21355
        <Description("ScripwiseSquareoffNBFC")> ScripwiseSquareoffNBFC = 21356
        <Description("SCRIPWSPOS")> SCRIPWSPOS = 21357
        <Description("SCRIWISE_COMBI_TO")> SCRIWISE_COMBI_TO = 21358
        <Description("SECURITY_OBLI_COMM")> SECURITY_OBLI_COMM = 21359
        <Description("SELF_TRADES")> SELF_TRADES = 21360
        <Description("SELF_TRADES_COMM_EXCH_WISE_BR_NSE_BSE")> SELF_TRADES_COMM_EXCH_WISE_BR_NSE_BSE = 21361
        <Description("SELF_TRADES_COMM_EXCH_WISE_CL_NSE_BSE")> SELF_TRADES_COMM_EXCH_WISE_CL_NSE_BSE = 21362
        <Description("SELF_TRADES_CURR_EXCH_WISE_BR_NSE_BSE")> SELF_TRADES_CURR_EXCH_WISE_BR_NSE_BSE = 21363
        <Description("SELF_TRADES_CURR_EXCH_WISE_CL_NSE_BSE")> SELF_TRADES_CURR_EXCH_WISE_CL_NSE_BSE = 21364
        <Description("SHI_SUMMARY_REPORT")> SHI_SUMMARY_REPORT = 21365
        <Description("SHI_TURNOVER_REPORT")> SHI_TURNOVER_REPORT = 21366
        <Description("SHORT_MARGIN")> SHORT_MARGIN = 21367
        <Description("SHORT_SCRIP_WISE")> SHORT_SCRIP_WISE = 21368
        <Description("SHORTMARGINREPORT")> SHORTMARGINREPORT = 21369
        <Description("ShowActivity")> ShowActivity = 21370
        <Description("ShowComCashCollectedData")> ShowComCashCollectedData = 21371
        <Description("ShowTurnOverReport")> ShowTurnOverReport = 21372
        <Description("ShowTurnOverReportNew")> ShowTurnOverReportNew = 21373
        <Description("ShowTurnOverReportNew_CURR")> ShowTurnOverReportNew_CURR = 21374
        <Description("ShowTurnOverReportNew_EQ")> ShowTurnOverReportNew_EQ = 21375
        <Description("SLB_MARIGN_CLPOSN")> SLB_MARIGN_CLPOSN = 21376
        <Description("SP_CHGPWD_RES")> SP_CHGPWD_RES = 21377
        <Description("SP_LOGIN_RES")> SP_LOGIN_RES = 21378
        <Description("SPOT_ALL_CLPOSN_WITH_BOD")> SPOT_ALL_CLPOSN_WITH_BOD = 21379
        <Description("SPOT_ALL_TRADES")> SPOT_ALL_TRADES = 21380
        <Description("SPOT_CL_WISE_TERMINAL_TRD")> SPOT_CL_WISE_TERMINAL_TRD = 21381
        <Description("SPOT_CL_WISE_TRADES")> SPOT_CL_WISE_TRADES = 21382
        <Description("SPOT_CLPOSN_WITH_BOD")> SPOT_CLPOSN_WITH_BOD = 21383
        <Description("SPOT_LATEST_SPAN")> SPOT_LATEST_SPAN = 21384
        <Description("SPOT_SUMMARY")> SPOT_SUMMARY = 21385
        <Description("SPOT_TERMINAL_TRD")> SPOT_TERMINAL_TRD = 21386
        <Description("SPOTALLCLBODPOSN")> SPOTALLCLBODPOSN = 21387
        <Description("SPOTCLPOSNWITHBOD")> SPOTCLPOSNWITHBOD = 21388
        <Description("SquareOfReports")> SquareOfReports = 21389
        <Description("St_Holiday_Master_MC_BSE_TRADING_UIReq")> St_Holiday_Master_MC_BSE_TRADING_UIReq = 21390
        <Description("St_Tender_Master_MC_BSE_TRADING_UIReq")> St_Tender_Master_MC_BSE_TRADING_UIReq = 21391
        <Description("STAKE_REPORT")> STAKE_REPORT = 21392
        <Description("STOCK_HIGH_LOW")> STOCK_HIGH_LOW = 21393
        <Description("Stock_Pledge_Details")> Stock_Pledge_Details = 21394
        <Description("STOCK_TRENDS")> STOCK_TRENDS = 21395
        <Description("STOCK_UPDATE_MSG")> STOCK_UPDATE_MSG = 21396
        <Description("STRESS_POINT")> STRESS_POINT = 21397
        <Description("StressTestClientsBranchWise")> StressTestClientsBranchWise = 21398
        <Description("SUMMARY_REPORT_I")> SUMMARY_REPORT_I = 21399
        <Description("SUMMARY_REPORT_II")> SUMMARY_REPORT_II = 21400
        <Description("SummaryReportFnoGrp")> SummaryReportFnoGrp = 21401
        <Description("SummaryReportFnoGrpII")> SummaryReportFnoGrpII = 21402
        <Description("TEMPBANHIGHLIQUIDITY_COM")> TEMPBANHIGHLIQUIDITY_COM = 21403
        <Description("TEMPBANLOWLIQUIDITY_COM")> TEMPBANLOWLIQUIDITY_COM = 21404
        <Description("TERMINALWISE_CASHSUMM")> TERMINALWISE_CASHSUMM = 21405
        <Description("TERMINALWISE_COMBINEDSUMM")> TERMINALWISE_COMBINEDSUMM = 21406
        <Description("TERMINALWISE_FNOSUMM")> TERMINALWISE_FNOSUMM = 21407
        <Description("TIMEOFBARGAIN")> TIMEOFBARGAIN = 21408
        <Description("TM_BSE_CASH_TO")> TM_BSE_CASH_TO = 21409
        <Description("TM_COMBINED_TO")> TM_COMBINED_TO = 21410
        <Description("TM_MCX_CASH_TO")> TM_MCX_CASH_TO = 21411
        <Description("TM_MCX_COMM_TO")> TM_MCX_COMM_TO = 21412
        <Description("TM_MCX_CURR_CASH_TO")> TM_MCX_CURR_CASH_TO = 21413
        <Description("TM_MCX_FNO_TO")> TM_MCX_FNO_TO = 21414
        <Description("TM_NCDEX_COMM_TO")> TM_NCDEX_COMM_TO = 21415
        <Description("TM_NSE_CASH_TO")> TM_NSE_CASH_TO = 21416
        <Description("TM_NSE_CURR_CASH_TO")> TM_NSE_CURR_CASH_TO = 21417
        <Description("TM_NSE_FNO_TO")> TM_NSE_FNO_TO = 21418
        <Description("TM_OVERALL_CASH_TO")> TM_OVERALL_CASH_TO = 21419
        <Description("TOT_BSE_CASH_TURNOVER")> TOT_BSE_CASH_TURNOVER = 21420
        <Description("TOT_MCXSX_CASH_TURNOVER")> TOT_MCXSX_CASH_TURNOVER = 21421
        <Description("TOT_MCXSX_FNO_TURNOVER")> TOT_MCXSX_FNO_TURNOVER = 21422
        <Description("TOT_NSE_CASH_TURNOVER")> TOT_NSE_CASH_TURNOVER = 21423
        <Description("TOT_NSE_FNO_TURNOVER")> TOT_NSE_FNO_TURNOVER = 21424
        <Description("TOT_TURNOVER")> TOT_TURNOVER = 21425
        <Description("TotalSecurities_Globe")> TotalSecurities_Globe = 21426
        <Description("TOTALSECURITY")> TOTALSECURITY = 21427
        <Description("TOTALTRADES_THRESHOLD_EXCEED")> TOTALTRADES_THRESHOLD_EXCEED = 21428
        <Description("TRADE_FILE")> TRADE_FILE = 21429
        <Description("TRADEDCOMMODITYSHORTFALL")> TRADEDCOMMODITYSHORTFALL = 21430
        <Description("TradeReconcileNew")> TradeReconcileNew = 21431
        <Description("TRADES_DIFF")> TRADES_DIFF = 21432
        <Description("TRADING_HIGHLIGHT")> TRADING_HIGHLIGHT = 21433
        <Description("TRADING_MEMBER_POSN_LIMIT")> TRADING_MEMBER_POSN_LIMIT = 21434
        <Description("TRADING_MEMBERI")> TRADING_MEMBERI = 21435
        <Description("TRADING_MEMBERII")> TRADING_MEMBERII = 21436
        <Description("TRADING_MEMBERIII")> TRADING_MEMBERIII = 21437
        <Description("TRD_W_PAN")> TRD_W_PAN = 21438
        <Description("TurnoverData_NewReport")> TurnoverData_NewReport = 21439
        <Description("TurnOverReportBseNew")> TurnOverReportBseNew = 21440
        <Description("TurnOverReportCashNcdexTerminalWisecommodity")> TurnOverReportCashNcdexTerminalWisecommodity = 21441
        <Description("TurnOverReportCashNseBseNcdexTerminalWisecommodity")> TurnOverReportCashNseBseNcdexTerminalWisecommodity = 21442
        <Description("TurnOverReportCashNseTerminalWisecommodity")> TurnOverReportCashNseTerminalWisecommodity = 21443
        <Description("TurnOverReportFnoNseBse")> TurnOverReportFnoNseBse = 21444
        <Description("UCX_ALL_CLIENTPOSN_BOD")> UCX_ALL_CLIENTPOSN_BOD = 21445
        <Description("UCX_CL_WISE_TER_SUM")> UCX_CL_WISE_TER_SUM = 21446
        <Description("UCX_CL_WISE_TO")> UCX_CL_WISE_TO = 21447
        <Description("UCX_CL_WISE_TRD")> UCX_CL_WISE_TRD = 21448
        <Description("UCX_LATEST_SPAN")> UCX_LATEST_SPAN = 21449
        <Description("UCX_SID_ALL_CLPOSN_BR")> UCX_SID_ALL_CLPOSN_BR = 21450
        <Description("UCX_SID_ALL_CLPOSN_WITH_BOD")> UCX_SID_ALL_CLPOSN_WITH_BOD = 21451
        <Description("UCX_SID_ALL_TRADE")> UCX_SID_ALL_TRADE = 21452
        <Description("UCX_SUMMARY")> UCX_SUMMARY = 21453
        <Description("UCX_TERMINAL_SUM")> UCX_TERMINAL_SUM = 21454
        <Description("UCXAllClientposition")> UCXAllClientposition = 21455
        <Description("UNSELECT_ALL_CLIENT")> UNSELECT_ALL_CLIENT = 21456
        <Description("UNSUAL_VOLUME")> UNSUAL_VOLUME = 21457
        <Description("UNUSUALVOLSTOCKS")> UNUSUALVOLSTOCKS = 21458
        <Description("Update_ClCode_Pledge_DB")> Update_ClCode_Pledge_DB = 21459
        <Description("UpdateStatusByHo")> UpdateStatusByHo = 21460
        ''' <summary>
        ''' 21461. UsrRightsRes (&amp;HB) is a separate code.
        ''' </summary>
        <Description("UserRights")> UserRights = 21461
        <Description("VEN_BILL_DETAILS")> VEN_BILL_DETAILS = 21462
        <Description("VEN_COMBINED_POSN")> VEN_COMBINED_POSN = 21463
        <Description("VEN_COMBINED_POSN_NEW")> VEN_COMBINED_POSN_NEW = 21464
        <Description("VEN_COMBINED_POSN_NEW2")> VEN_COMBINED_POSN_NEW2 = 21465
        <Description("VEN_COMBINED_POSN_NEW3")> VEN_COMBINED_POSN_NEW3 = 21466
        <Description("VEN_MARGIN_SHORT_REPORT")> VEN_MARGIN_SHORT_REPORT = 21467
        <Description("VEN_REAL_TIME_RISK_REPORT")> VEN_REAL_TIME_RISK_REPORT = 21468
        <Description("Vendor_Marginshortfall")> Vendor_Marginshortfall = 21469
        <Description("VenMarginShortfallNewReport")> VenMarginShortfallNewReport = 21470
        <Description("VENNAKEDSHORT")> VENNAKEDSHORT = 21471
        <Description("VENNAKEDSHORTAMI")> VENNAKEDSHORTAMI = 21472
        <Description("XTS_SV_DATA")> XTS_SV_DATA = 21473
        <Description("ZoneRemarksForClick")> ZoneRemarksForClick = 21474
        <Description("ZoneWiseUncovereReport")> ZoneWiseUncovereReport = 21475
        ''' <summary>
        ''' 21476 to 21524 continue after ZoneWiseUncovereReport (21475).
        ''' LoadTradedMcxSxIlliquidScrip (21524) is the last member listed.
        ''' </summary>
        <Description("DAYENDMARGINREPORT")> DAYENDMARGINREPORT = 21476
        <Description("INTRADAYMTMREQ")> INTRADAYMTMREQ = 21477
        <Description("LoadAllClientPositionBODRequest")> LoadAllClientPositionBODRequest = 21478
        <Description("LoadArbitrageAllSegmentPosition")> LoadArbitrageAllSegmentPosition = 21479
        <Description("LoadArbitrageRptRequest")> LoadArbitrageRptRequest = 21480
        <Description("LoadASECRequest")> LoadASECRequest = 21481
        <Description("LoadBanScripReq")> LoadBanScripReq = 21482
        <Description("LoadBODRequest")> LoadBODRequest = 21483
        <Description("LoadBranchMCXCashTurnOver")> LoadBranchMCXCashTurnOver = 21484
        <Description("LoadBranchMXNCCashTurnOver")> LoadBranchMXNCCashTurnOver = 21485
        <Description("LoadBranchNCDEXCashTurnOver")> LoadBranchNCDEXCashTurnOver = 21486
        <Description("LoadBranchObligation")> LoadBranchObligation = 21487
        <Description("LoadBSERequest")> LoadBSERequest = 21488
        <Description("LoadBseSxAllClientPositionBODRequest")> LoadBseSxAllClientPositionBODRequest = 21489
        <Description("LoadBseSxSummary")> LoadBseSxSummary = 21490
        <Description("LoadBseSxTerminalWise")> LoadBseSxTerminalWise = 21491
        <Description("LoadCashProfitLoss")> LoadCashProfitLoss = 21492
        <Description("LoadCombinedCash")> LoadCombinedCash = 21493
        <Description("LoadCommodityExchangeWise")> LoadCommodityExchangeWise = 21494
        <Description("LoadCSERequest")> LoadCSERequest = 21495
        <Description("LoadCSPosn")> LoadCSPosn = 21496
        <Description("LoadDSERequest")> LoadDSERequest = 21497
        <Description("LoadFnoProfitLoss")> LoadFnoProfitLoss = 21498
        <Description("LoadGroupMcxAndNcdReq")> LoadGroupMcxAndNcdReq = 21499
        <Description("LoadGroupReq")> LoadGroupReq = 21500
        <Description("LoadMarketPositionMCDXRequest")> LoadMarketPositionMCDXRequest = 21501
        <Description("LoadMarketPositionNCDXRequest")> LoadMarketPositionNCDXRequest = 21502
        <Description("LoadMcxAllClientPositionBODRequest")> LoadMcxAllClientPositionBODRequest = 21503
        <Description("LoadMcxSummaryReq")> LoadMcxSummaryReq = 21504
        <Description("LoadMcxSxBanScripRequest")> LoadMcxSxBanScripRequest = 21505
        <Description("LoadMcxTerminalWiseSummaryReq")> LoadMcxTerminalWiseSummaryReq = 21506
        <Description("LoadMcxTurnOver")> LoadMcxTurnOver = 21507
        <Description("LoadNcdexTurnOver")> LoadNcdexTurnOver = 21508
        <Description("LoadNcdxAllClientPositionBODRequest")> LoadNcdxAllClientPositionBODRequest = 21509
        <Description("LoadNcdxSxSummaryReq")> LoadNcdxSxSummaryReq = 21510
        <Description("LoadNcdxTerminalWiseSummaryReq")> LoadNcdxTerminalWiseSummaryReq = 21511
        <Description("LoadNseSx")> LoadNseSx = 21512
        <Description("LoadRequestIlliquidScrip")> LoadRequestIlliquidScrip = 21513
        <Description("LoadRequestMCXSXIlliquidScrip")> LoadRequestMCXSXIlliquidScrip = 21514
        <Description("LoadRMSMessageReq")> LoadRMSMessageReq = 21515
        <Description("LoadSPOTTurnOver")> LoadSPOTTurnOver = 21516
        <Description("LoadTerminalWise")> LoadTerminalWise = 21517
        <Description("LoadTMData")> LoadTMData = 21518
        <Description("LoadTmMcxTurnOver")> LoadTmMcxTurnOver = 21519
        <Description("LoadTmNcdexTurnOver")> LoadTmNcdexTurnOver = 21520
        <Description("LoadTotalCtclArbitrageRptRequest")> LoadTotalCtclArbitrageRptRequest = 21521
        <Description("LoadTradeBanScripReq")> LoadTradeBanScripReq = 21522
        <Description("LoadTradedMcxSxBanScrip")> LoadTradedMcxSxBanScrip = 21523
        <Description("LoadTradedMcxSxIlliquidScrip")> LoadTradedMcxSxIlliquidScrip = 21524
    End Enum

End Module
#Enable Warning SPELL ' Spell Check
