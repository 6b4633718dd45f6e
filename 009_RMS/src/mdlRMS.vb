' Declares the shared data shapes for trading limits, positions, margins and limit-check error
' details, along with module-level state built when the module is first used. Several structures
' override ToString to produce one comma-separated line. Nested structures such as QtyPrice and
' BuySellMgn expand in place inside that line, so a single field can contribute two tokens.
' Because this is a Module, every field here is a single shared copy for the whole application.
' The structures are value types, so assigning one copies it.
Option Strict On

Imports xHawkEyeStructures
Imports ClassLibrary


Public Module mdlRMS

#Region "enums"
    ''' <summary>
    ''' type of Settings level for client 
    ''' </summary>
    Public Enum ePOLType As System.Int16
        ''' <summary>
        ''' Broker is fixed at 1, and the rest follow in sequence: Scrip 2, Client 3, Dealer 4,
        ''' Branch 5, each stored as Int16. No member has the value 0, so a default-initialized
        ''' ePOLType field matches none of the named levels.
        ''' </summary>
        Broker = 1
        Scrip
        Client
        Dealer
        Branch
    End Enum


#End Region

#Region "Structures"

    ''' <summary>
    ''' Groups margin components for one holder, with all amounts held as Double.
    ''' </summary>
    Public Structure CashMargin
        Public AHV As Double
        Public PSV As Double
        Public HldgCr As Double
        Public BkdPL As Double

        ''' <summary>
        ''' Adds only AHV, PSV and HldgCr and leaves BkdPL out. For example, AHV 1000, PSV 500,
        ''' HldgCr 250 and BkdPL -300 give 1750.
        ''' </summary>
        Public ReadOnly Property TotMgn() As Double
            Get
                Return AHV + PSV + HldgCr
            End Get
        End Property
    End Structure

    Public Structure BrokerLimits
        Public NIFTYCirFilt As Single
        Public CMBuyLimit As Double
        Public CMSellLimit As Double
        Public CMExpLimit As Double
        Public FOBuyLimit As Double
        Public FOSellLimit As Double
        Public FOExpLimit As Double
        Public BasketOrdLimit As Double
        Public PendOrdLimit As Double

        ''' <summary>
        ''' Emits all nine limits in declaration order, comma-separated with no trailing comma. The
        ''' numbers are formatted by StringBuilder.Append, so their text follows the current
        ''' culture.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sbRet As New System.Text.StringBuilder()
            sbRet.Append(NIFTYCirFilt).Append(",").Append(CMBuyLimit).Append(",").Append(CMSellLimit).Append(",")
            sbRet.Append(CMExpLimit).Append(",").Append(FOBuyLimit).Append(",").Append(FOSellLimit).Append(",")
            sbRet.Append(FOExpLimit).Append(",").Append(BasketOrdLimit).Append(",").Append(PendOrdLimit)
            Return sbRet.ToString()
        End Function
    End Structure

    Public Structure ScripInfo
        Public Name As String
        Public NSEBSECode As UInteger
        Public ISIN As String
        Public LastRate As Double
        Public AllowedToTrade As String
        Public AllowIntraday As Boolean
        Public AllowDelivery As Boolean
        Public SqOffOnly As String
        Public TradeToTrade As String
        Public Allowed4NRI As String
        Public ValueLimit As Double
        Public BuyValueLimit As Double
        Public SellValueLimit As Double
        Public NetValueLimit As Double
        Public QtyLimit As Long
        Public BuyQtyLimit As Long
        Public SellQtyLimit As Long
        Public NetQtyLimit As Long
        Public IDMgn As BuySellMgn
        Public DelvMgn As BuySellMgn
        Public StrikeRate As Double
        Public CPType As String
        Public MgnPerShare As Double
        Public AllowedinPreOpen As String
        Public MktLot As Integer
        Public UpperPriceRange As Double
        Public LowerPriceRange As Double
        Public ExpMult As Double
        Public ExpMultID As Double
        Public PendOrdLimit As Double
        Public ScripConc As Double
        Public MWPLHit As Boolean

        ''' <summary>
        ''' Builds one comma-separated line from the scrip fields in the order appended below. IDMgn
        ''' and DelvMgn each insert "BuyMgn,SellMgn", so each takes two positions in the output. A
        ''' reader that splits the line must count positions from this append order, not from the
        ''' field declaration order.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sbRet As New System.Text.StringBuilder()
            sbRet.Append(Name).Append(",").Append(NSEBSECode).Append(",").Append(ISIN).Append(",").Append(LastRate).Append(",")
            sbRet.Append(AllowedToTrade).Append(",").Append(SqOffOnly).Append(",").Append(TradeToTrade).Append(",")
            sbRet.Append(Allowed4NRI).Append(",").Append(ValueLimit).Append(",").Append(BuyValueLimit).Append(",")
            sbRet.Append(SellValueLimit).Append(",").Append(NetValueLimit).Append(",").Append(QtyLimit).Append(",")
            sbRet.Append(BuyQtyLimit).Append(",").Append(SellQtyLimit).Append(",").Append(NetQtyLimit).Append(",")
            sbRet.Append(IDMgn.ToString()).Append(",").Append(DelvMgn.ToString()).Append(",").Append(StrikeRate).Append(",")
            sbRet.Append(CPType).Append(",").Append(MgnPerShare).Append(",").Append(AllowedinPreOpen).Append(",")
            sbRet.Append(MktLot).Append(",").Append(UpperPriceRange).Append(",").Append(LowerPriceRange).Append(",")
            sbRet.Append(ExpMult).Append(",").Append(PendOrdLimit).Append(",").Append(ScripConc)
            Return sbRet.ToString()
        End Function
    End Structure

    ''' <summary>
    ''' Holds quantity/price pairs for a position. bHasData stays False in a default instance, so it
    ''' can tell a filled record from an empty one.
    ''' </summary>
    Public Structure ClientPosn
        Public BoD As QtyPrice
        Public Buy As QtyPrice
        Public Sell As QtyPrice
        Public PendBuy As QtyPrice
        Public PendSell As QtyPrice
        Public NetSellQty As Long
        Public bHasData As Boolean

        Public Overrides Function ToString() As String
            Dim sbRet As New System.Text.StringBuilder()
            ' Each QtyPrice renders as "Qty,Price". For example, Sell of 100 at 25.5 writes
            ' "100,25.5", so this line yields six tokens before NetSellQty.
            sbRet.Append(Sell.ToString()).Append(",").Append(PendBuy.ToString()).Append(",").Append(PendSell.ToString()).Append(",")
            ' IIf returns Object, so the flag comes out as the text "T" or "F" rather than True or
            ' False.
            sbRet.Append(NetSellQty.ToString()).Append(",").Append(IIf(bHasData, "T", "F").ToString())
            Return sbRet.ToString()
        End Function
    End Structure

    Public Structure QtyPrice
        Public Qty As Long
        Public Price As Double

        ''' <summary>
        ''' Renders as "Qty,Price", for example Qty 50 and Price 12.75 give "50,12.75". Callers that
        ''' join several pairs rely on this two-token shape.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sbRet As New System.Text.StringBuilder()
            sbRet.Append(Qty).Append(",").Append(Price)
            Return sbRet.ToString()
        End Function
    End Structure

    Public Structure BuySellMgn
        Public BuyMgn As Single
        Public SellMgn As Single

        ''' <summary>
        ''' Renders the two Single margins as "BuyMgn,SellMgn". ScripInfo.ToString embeds this
        ''' output twice.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sbRet As New System.Text.StringBuilder()
            sbRet.Append(BuyMgn).Append(",").Append(SellMgn)
            Return sbRet.ToString()
        End Function
    End Structure

    Public Structure AvlbMgn
        Public Client As Double
        Public Manager As Double
        Public InitMgn As Double
    End Structure

    Public Structure BrokerConf
        Public BrokerOrderID As Integer
        Public BrokerOrderTime As Integer
        Public Status As Integer
    End Structure

    Public Structure ClientInfo
        Public ClientType As Short
        Public ClientCat As String
        Public OrdReqType As Short
        Public Suspended As String
        Public Active As String
        Public Seg4Trading As UInteger
        Public MgnMult As Single
        Public SqOffOnly As String
        Public BlockNSell As String
        Public CMTransLimit As Double
        Public CMBuyLimit As Double
        Public CMSellLimit As Double
        Public CMExpLimit As Double
        Public CMTOverLimit As Double
        Public FOTransLimit As Double
        Public FOBuyLimit As Double
        Public FOSellLimit As Double
        Public FOExpLimit As Double
        Public FOTOverLimit As Double
        Public OptTransLimit As Double
        Public OptBuyLimit As Double
        Public OptSellLimit As Double
        Public OptExpLimit As Double
        Public OptTOverLimit As Double
        Public MTransLimit As Double
        Public MTOverLimit As Double
        Public BankName As String
        Public BankDPID As String
        Public OverRideAllw2Trd As String
        Public ErrParamTransLimit As Double
        Public ErrParamTOverLimit As Double
        Public ExpMult As Double
        Public PendOrdLimit As Double
        Public OnlySPAN As Boolean
        Public ClientBasketID As Integer
    End Structure

    Public Structure InstInfo
        Public ScripCode As UInteger
        Public ScripName As String
    End Structure

    ''' <summary>
    ''' Collects the values a limit check can report together: segment, margin required versus
    ''' available, limit amounts, scrip-level values and which level applied. One shared instance
    ''' lives in g_stRMSErrParams.
    ''' </summary>
    Public Structure RMSErrParams
        Public Seg As xCommonStruct.Custom.ExchSegment
        Public MgnReqd As Double
        Public MgnAvlb As Double
        Public BuyVal As Double
        Public SellVal As Double
        Public TOLimit As Double
        Public TransLimit As Double
        Public BuyLimit As Double
        Public SellLimit As Double
        Public ExpLimit As Double
        Public ValueLimit As Double
        Public QtyLimit As Long
        Public BrkBuyLimit As Double
        Public BrkSellLimit As Double
        Public BrkExpLimit As Double
        Public ScripName As String
        Public SellQty As Long
        Public BoDQty As Long
        Public UpperCircuit As Single
        Public LowerCircuit As Single
        Public OrderPrice As Boolean
        Public TrigPrice As Boolean
        Public ScripBuyLimit As Double
        Public ScripSellLimit As Double
        Public ScripNetLimit As Double
        Public ScripBuyValue As Double
        Public ScripSellValue As Double
        Public ScripNetValue As Double
        Public ClientMWPL As Integer
        Public MemberMWPL As Integer
        ''' <summary>
        ''' Both this field and POLType default to 0 when the structure is created empty. That value
        ''' is not a named ePOLType member, so code reading them should expect it until they are
        ''' set.
        ''' </summary>
        Public OrdResType As ePOLType
        Public POLType As ePOLType
        Public CheckID As String
        Public PendOrdLimit As Double
    End Structure

    ''' <summary>
    ''' Carries the fields common to both legs of a spread order or trade. Leg1BuySell and
    ''' Leg2BuySell hold a buy/sell code for each leg as Short.
    ''' </summary>
    Public Structure SpdOrdTrdCommon
        Public MsgCd As xCommonStruct.mdlStructures1.MessageCodes
        Public ExchType As String
        Public Leg1BuySell As Short
        Public Leg2BuySell As Short
        Public Qty As Long
        Public Rate As Single
        Public ExchOrderID As Long
        Public IMExchOrdID As String
        Public OldOrdQty As Long
        Public ExchTradeID As Long
    End Structure

#End Region

#Region "Variables"

    ''' <summary>
    ''' Starts as Nothing and is not created in this module. Any lookup against it needs a
    ''' SortedList assigned first.
    ''' </summary>
    Public g_slErrCodes As SortedList = Nothing

    Private objFileIO As New clsFileIO

    'RMS Usage variable
    Public g_stRMSErrParams As RMSErrParams
    ''' <summary>
    ''' Being a structure, g_stRMSErrParams is copied when read into a local. Changes to that copy
    ''' do not reach the shared value unless the copy is assigned back. This form reference starts
    ''' as Nothing.
    ''' </summary>
    Public g_ofrmDBQueue As frmDBQueue


    ''' <summary>
    ''' These three SortedLists are created once when the module initializes and shared by all
    ''' callers. SortedList is not synchronized, so concurrent writers need external locking.
    ''' </summary>
    Private slClientInfo As New SortedList
    Private slScripInfo As New SortedList
    Private slBoDHolding As New SortedList

    ''' <summary>
    ''' Created on first use of the module, and a single instance serves the whole application.
    ''' </summary>
    Private m_objRMS As New clsRMS

#End Region

#Region "Methods"

#Region "Data Setup"

#End Region

#End Region
    ''' <summary>
    ''' Declared WithEvents so that module procedures can handle its events through Handles clauses.
    ''' Replacing the reference moves those handlers to the new object.
    ''' </summary>
    Private WithEvents m_oConf2DB As New clsConf2DB
End Module
