' Holds the per-instance state of the report form and builds it for a given report view. Field
' initializers run first and create the two timers, the grid and option helpers, three in-place
' editors, empty data tables and a long set of path strings under the application's "Output Files"
' folder. The typed constructor then builds the designer controls and registers the form with a
' clsFormSettings object named after the report view and the logged-in user. It stores the view in
' m_ReportView and stamps the same name on the grid's Tag. SetAutoComplete points the two
' client-code text boxes at one shared collection of client codes.
Imports System.Threading
Imports DevExpress.XtraEditors.Repository
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.RMS_Structure
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Print
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Layout
Imports C1.Win.C1FlexGrid
Imports Microsoft.VisualBasic.CallType
Imports ClassLibrary
Imports GridSettings
Imports FormSettings

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Class Level Variables"
    ''' <summary>
    ''' Set to True when the instance is created, before either constructor body runs; VB runs field
    ''' initializers ahead of InitializeComponent.
    ''' </summary>
    Dim bIsFormLoad As Boolean = True
    ''' <summary>
    ''' A separate clsGreeks instance is created for each form, so nothing held in it is shared with
    ''' other open report windows.
    ''' </summary>
    Dim objClsGreek As New clsGreeks
    ''' <summary>
    ''' Grid settings helper owned by this form instance; it is created during field initialization,
    ''' so it already exists by the time InitializeComponent runs.
    ''' </summary>
    Dim m_objGridSetting As New clsGridSettings
    ''' <summary>
    ''' The selection strings from here down start as empty strings rather than Nothing. Comparisons
    ''' and concatenations on them therefore work before any value has been assigned.
    ''' </summary>
    Dim sClientCode As String = ""
    Dim sScripName As String = ""
    Dim sDealerId As String = ""
    Dim sOrderNo As String = ""
    Dim sTradeNo As String = ""
    Dim sOrdTrdNo As String = ""
    Dim sSegment As String = ""
    Dim sSalesPersonName As String = ""
    ''' <summary>
    ''' Despite the "s" and "b" prefixes, these six fields are numeric. Quantities are Integer,
    ''' limited to about 2.1 billion, while price and averages are Double. All of them start at
    ''' zero.
    ''' </summary>
    Dim sTrdQty As Integer = 0
    Dim sTrdPrice As Double = 0
    Dim sTotTrdQty As Integer = 0
    Dim bTotTrdQty As Integer = 0
    Dim sAverage As Double = 0
    Dim bAverage As Double = 0
    ''' <summary>
    ''' Starts empty, so code that tests it for a particular side finds no match until a value is
    ''' assigned.
    ''' </summary>
    Dim BuySell As String = ""
    ''' <summary>
    ''' Both DateTime fields capture the moment the form object is built, not the moment it is
    ''' shown. A difference taken against them right after creation is therefore close to zero.
    ''' </summary>
    Dim m_TimeInterval As DateTime = Now
    Dim m_TimeInterval1 As DateTime = Now
    Dim sBranch As String = ""
    ''' <summary>
    ''' These are System.Timers.Timer instances, not WinForms timers. They start disabled with the
    ''' default 100 ms interval, and unless a SynchronizingObject is set, Elapsed is raised on a
    ''' thread-pool thread. Any handler that touches controls must marshal back to the UI thread
    ''' with Invoke or BeginInvoke.
    ''' </summary>
    Dim g_Timer As New System.Timers.Timer
    Dim g_TimerAutoSave As New System.Timers.Timer
    ''' <summary>
    ''' Starts False, so anything gated on this flag stays off until the form sets it.
    ''' </summary>
    Dim g_bCanReq4Data As Boolean = False
    ''' <summary>
    ''' One running balance for each segment, plus a combined figure. All start at 0.0, so a sum
    ''' taken before any data arrives yields zero rather than failing.
    ''' </summary>
    Dim g_CombinedledBal As Double = 0.0
    Dim g_MCXledBal As Double = 0.0
    Dim g_NCDEXledBal As Double = 0.0
    Dim g_CashledBal As Double = 0.0
    Dim g_FNOledBal As Double = 0.0
    Dim g_CurrledBal As Double = 0.0
    Dim g_MCXCurrledBal As Double = 0.0
    ''' <summary>
    ''' Starts at zero, the first column position.
    ''' </summary>
    Dim g_iColPos As Integer = 0
    ''' <summary>
    ''' Starts False. The name suggests it switches decimal display, but no shown code reads it.
    ''' </summary>
    Dim g_bWithoutDecimal As Boolean = False
    'For Sorting data for NSE
    Private g_alHistorydt() As String = {}
    Dim m_sSeg As String = ""
    ''' <summary>
    ''' Starts False and is separate from the timer objects themselves.
    ''' </summary>
    Dim bTimerRefresh As Boolean = False

    ''' <summary>
    ''' DevExpress repository items are in-place editor templates that grid columns reference
    ''' through ColumnEdit. One item can serve several columns. The two combo box items are separate
    ''' instances so each can carry its own item list.
    ''' </summary>
    Private riCheckEdit As New RepositoryItemCheckEdit
    Private riComboBox As New RepositoryItemComboBox
    Private riComboBox1 As New RepositoryItemComboBox

    ''' <summary>
    ''' Constructed once per form during field initialization, with the configuration file name
    ''' passed as a bare relative name rather than a full path.
    ''' </summary>
    Dim objPVScripPerc As New clsPersistValues("ServerConfLimit.cfg")

#Region "Registry Variables"
    ''' <summary>
    ''' Each string in this region is Application.StartupPath followed by "\Output Files\" and a
    ''' report-specific name. The leading backslash is needed because StartupPath has no trailing
    ''' separator. No extension is added here; for example, a startup folder C:\App gives
    ''' C:\App\Output Files\ClientPositionWithBODNew.
    ''' </summary>
    Dim regKeyClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientPositionWithBODNew"
    Dim regKeyMCXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MCXClientPositionWithBODNew"
    Dim regKeyNCDEXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NCDEXClientPositionWithBODNew"
    Dim regKeyNSESXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NSESXClientPositionWithBODNew"
    Dim regKeyMCXSXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MCXSXClientPositionWithBODNew"
    Dim regKeyDGCXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DGCXClientPositionWithBODNew"
    Dim regKeyUCXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXClientPositionWithBOD"
    Dim regKeyUCXClwiseTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXClwiseTrades"
    Dim regKeyUCXAllTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXAllTrades"
    Dim regKeyUCXClwiseTerminalSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXClwiseTerminalSummary"
    Dim regKeyUCXTerminalSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXTerminalSummary"
    Dim regKeyUCXSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXSummary"
    Dim regKeyUCXLatestSpan As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXLatestSpan"
    Dim regKeyUCXClwiseTO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXClwiseTO"
    Dim regKeyMrktPosnUCX As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MrktPosnUCX"
    Dim regKeyMCXBRwiseCLPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MCXBRwiseCLPosn"
    Dim regKeyBSESXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BSESXClientPositionWithBODNew"
    Dim regKeyBSESXAllBSESXClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BSESXAllBSESXClPosn"
    Dim regKeyBSESXClTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BSESXClTrades"
    Dim regKeyBSESXAllTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BSESXAllTrades"
    Dim regKeyBSESXTerminalWiseSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BSESXTerminalWiseSummary"
    Dim regKeyBSESXClWiseTerminalSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BSESXClWiseTerminalSummary"
    Dim regKeyClPosnCash As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientPositionCashNew"
    Dim regKeyClPosnFNO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientpositionFNONew"
    Dim regKeyClPosnIntraCombNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClPositionIntraCombinedNew"
    Dim regKeyClPosnIntraCash As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientPositionIntraCash"
    Dim regKeyClPosnIntraFNO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientPositionIntraFNO"
    Dim regKeyCPICashSegWiseNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClPositionIntraCashSegWiseNew"
    Dim regKeyCPICashSegWiseNewforHO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClPositionIntraCashSegWiseNewforHO"
    Dim regKeyAllPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllClientPosnitionBOD"
    Dim regKeyAllPosn1 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllClientPosnitionBODall"

    ''' <summary>
    ''' Built the same way as the fields above, from the startup path plus the Output Files folder.
    ''' </summary>
    Dim regKeyNBFCAllPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NBFCAllClientPosnitionBOD"

    Dim regKeyMCXCAllPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MCXCAllClientPosnitionBOD"
    Dim regKeyNseCommAllClientPosnWithBodNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NseCommAllClientPosnWithBodNew"
    Dim regKeyBseCommAllClientPosnWithBodNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BseCommAllClientPosnWithBodNew"
    Dim regKeyNCDEXCAllPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NCDEXCAllClientPosnitionBOD"
    Dim regKeyAllSegCombinedReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllSegCombinedReport"
    Dim regKeyOptPrem As String = System.Windows.Forms.Application.StartupPath + "\Output Files\OptionPremiumNew"
    Dim regKeyCashColl As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CashCollateralReportNew"
    Dim regKeyFNOColl As String = System.Windows.Forms.Application.StartupPath + "\Output Files\FNOCollateralReportNew"
    Dim regKeyEvnobexCash As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BPTNSECashReportNew"
    Dim regKeySurveillanceData As String = System.Windows.Forms.Application.StartupPath + "\Output Files\SurveillanceData"
    Dim regKeyFinancialObligation As String = System.Windows.Forms.Application.StartupPath + "\Output Files\FinancialObligation"
    Dim regKeySecurityObligation As String = System.Windows.Forms.Application.StartupPath + "\Output Files\SecurityObligation"
    Dim regKeyNBFCRiskReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NBFCRiskReport"
    Dim regKeyDealerTradeDetails As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DealerTradeDetails"
    Dim regKeyBillDetails As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BillDetails"
    Dim regKeyCommRMSReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommRMSReport"
    Dim regKeyDGCXAllClientPosnBOD As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DGCXAllClientPosnBOD"
    Dim regKeyUCXAllClientPosnBOD As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UCXAllClientPosnBOD"
    Dim regKeyEVNOBEXPosnDetails As String = System.Windows.Forms.Application.StartupPath + "\Output Files\EVNOBEXPosnDetails"
    Dim regKeyAgriNonAgriRiskReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AgriNonAgriRiskReport"
    Dim regKeyMgnMonitorClient As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MgnMonitorClient"
    Dim regKeyGalvetroReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\GalvetroReport"
    Dim regKeyTradedBanComm As String = System.Windows.Forms.Application.StartupPath + "\Output Files\TradedBanCommodities"
    Dim regKeyBanCommTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BanCommTrades"
    Dim regKeyBanCommSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BanCommSummary"
    Dim regKeyGalvetroDealerwiseReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\GalvetroDealerwiseReport"
    Dim regKeyOptionMTMReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\OptionMTMReport"
    Dim regKeyEVNOBEXTradedClientDetails As String = System.Windows.Forms.Application.StartupPath + "\Output Files\TradedClientDetails"
    Dim regKeyAllSegBranchWiseTO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllSegBranchWiseTO"
    Dim regKeyBPTRMSReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BPTRMSReport"
    Dim regKeyEvnobexFNO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BPTNSEFNOReportNew"
    Dim regKeyEvnobexCombined As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BPTNSECombinedReportNew"
    Dim regKeyEvnobexMCX As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BPTMCXNew"
    Dim regKeyEvnobexNCDEX As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BPTNCDEX"
    Dim regKeyJMMarginReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\JMMarginReportNew"
    Dim regKeyStressPoint As String = System.Windows.Forms.Application.StartupPath + "\Output Files\StressPointReport"
    Dim regKeyGlobeUserIdwiseTO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\UserIdwiseTO"
    Dim regKeyGlobeMaxMgnUtilization As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MaximumMgnUtilization"
    Dim regKeyCommPosnDetails As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommPosnDetails"
    Dim regKeyJMCashReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\JMCashReportNew"
    Dim regKeyMappedData As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MappedData"
    Dim regKeyJMClScripWiseEqtNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\JMClScripWiseEqtReportNew"
    Dim regKeyJMAllSegSummNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\JMAllSegSummNew"
    Dim regKeyCombCashClSummaryNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CombCashClSummaryNew"
    Dim regKeyCombinedSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CombinedSummary"
    Dim regKeyMINEZOShortmargin As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MINEZOShortMargin"
    Dim regKeyMINEZOSnapShort As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MINEZOSnapShort"
    Dim regKeyCommRMSSnapShot As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommoditySnapShort"
    Dim regKeyAllSegmentSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllSegmentSummary"
    Dim regKeyDorlalixCommodityCombined As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DorlalixCommodityCombined"
    Dim regKeyArbitrageReportVI As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ArbitrageReportVI"

    ''' <summary>
    ''' Same construction: startup path, Output Files folder, then the report name.
    ''' </summary>
    Dim regKeyEVNOBEXCombinedCommodity As String = System.Windows.Forms.Application.StartupPath + "\Output Files\EVNOBEXCombinedCommodity"

    Dim regKeyCurrClientWisePosnLimit As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CurrClientWisePosnLimit"
    Dim regKeyCurrContactWisePosnLimit As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CurrContactWisePosnLimit"
    Dim regKeyDorlalixCombinedNewReportII As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DorlalixCombinedNewReportII"
    Dim regKeyCurrMemberWisePosnLimit As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CurrMemberWisePosnLimit"
    Dim regKeyMarginShortFall As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MarginShortFall"
    Dim regKeyVenMarginShortFall As String = System.Windows.Forms.Application.StartupPath + "\Output Files\VenMarginShortFall"
    Dim regKeyRiskMonitoring As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RiskMonitoring"
    Dim regKeyMCXComM2MSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MCXComM2MSummary"
    Dim regKeyDGCXComM2MSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DGCXComM2MSummary"
    Dim regKeyNCDEXComM2MSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NCDEXComM2MSummary"
    Dim regKeyArbitrageReportVII As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ArbitrageReportVII"
    Dim regKeyArbitrageReportVIII As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ArbitrageReportVIII"
    Dim regKeyArbitrageReportIX As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ArbitrageReportIX"
    Dim regKeyExchangeWiseCashSegment As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ExchangeWisePayCashSegment"
    Dim regKeyExchangeWiseDerivativeSegment As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ExchangeWisePayDerivativeSegment"
    Dim regKeyAllSegmentM2MReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllSegmentM2MReport"
    Dim regKeyFOSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\FOSummary"
    Dim regKeyCurrencyCombinedReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CurrencyCombinedReport"
    Dim regKeyClientWiseUncoveredReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientWiseUncoveredReport"
    Dim regKeyBranchOrZoneWiseUncoveredReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BranchOrZoneWiseUncoveredReport"
    Dim regKeyClientWiseScripWiseVarMgn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientWiseScripWiseVarMgn"
    Dim regKeyNewDorlalixCombinedReportII As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NewDorlalixCombinedReportII"
    Dim regKeyClientExposureReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientExposureReport"
    Dim regKeyBranchWiseScripConcentrationReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BranchWiseScripConcentrationReport"
    Dim regKeyCashCollateralDetail As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CashCollateralDetail"
    Dim regKeyCashHoldingDetail As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CashHoldingDetail"
    Dim regKeyCapitalManagement As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CapitalManagement"

    ''' <summary>
    ''' The block from here on follows the same pattern as above. Each field is computed
    ''' independently at construction, so changing one string affects only its own field.
    ''' </summary>
    Dim regKeyClPosnAllSeg As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientPositionWithBODAllSegments"
    Dim regKeyNSESXTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NSESXTradesDetails"
    Dim regKeyMCXSXTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MCXSXTradesDetails"
    Dim regKeyMCXTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MCXTradesDetails"
    Dim regKeyNCDEXTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NCDEXTradesDetails"
    Dim regKeyXM2MReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\M2MReportNew"
    Dim regKeyLiveMktBulkDeals As String = System.Windows.Forms.Application.StartupPath + "\Output Files\LiveMktBulkDeals"
    Dim regKeyClWiseScripWisePortfolio As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClWiseScripWisePortfolioNew"
    Dim regKeyRiskMonitoringComparison As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RiskMonitoringComparison"
    Dim regKeyRiskReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RiskReport"
    Dim regKeyFNOM2MSummaryNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\FNOM2MSummaryNew"
    Dim regKeyRiskMonitoringCommodity As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RiskMonitoringCommodity"
    Dim regKeyCommodityRiskReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommodityRiskReport"
    Dim regKeyAllCommodityRiskReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllCommodityRiskReport"
    Dim regkeyPaytmOnlineRiskReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\PaytmOnlineRiskReportNew"
    Dim regKeyM2MReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\M2MReportNew"
    Dim regKeyCombinedreport_Escorts As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CombinedReportNew"
    Dim regKeyCurrencyM2MReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CurrencyM2MReportNew"
    Dim regKeyCommodityM2MReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommodityM2MReportNew"
    Dim regKeySPOTSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\SPOTSummary"
    Dim regKeyCombinedCommodityShort As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CombinedCommodityShort"
    Dim regKeyCombCurrShort As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CombCurrShort"
    Dim regKeyRiskMonitoringSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RiskMonitoringSummary"
    Dim regKeyEquityRMSReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\EquityRMSReport"
    Dim regKeyRaldavelOptionFNOM2MNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RaldavelOptionFNOM2MNew"
    Dim regKeyOptionGreeks As String = System.Windows.Forms.Application.StartupPath + "\Output Files\OptionGreeks"
    Dim regKeyCommMgnShortFall As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommMgnShortFall"
    Dim regKeyRaldavelOptionFNOM2MNew1 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RaldavelOptionFNOM2MNew1"
    Dim regKeyIpstaClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\IPSTAClientPositionWithBOD"
    Dim regKeyIpstaAllClPosn As String = System.Windows.Forms.Application.StartupPath + "\Output Files\IPSTAllClientPositionWithBOD"
    Dim regKeyIpstaSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\IPSTASummary"
    Dim regKeyIpstaAllTrades As String = System.Windows.Forms.Application.StartupPath + "\Output Files\IpstaAllTrades"
    Dim regKeyApprovedUnapproved As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ApprovedUnapproved"
    Dim regKeySLBM As String = System.Windows.Forms.Application.StartupPath + "\Output Files\SLBM"
    Dim regKeyTradesDataNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\TradesDataNew"
    Dim regKeyPledgeReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\PledgeReport"
    Dim regKeyPledgeReportIV As String = System.Windows.Forms.Application.StartupPath + "\Output Files\PledgeReportIV"
    ''' <summary>
    ''' In these four the stored file name itself begins with "regKey", so the name on disk repeats
    ''' the field's prefix rather than just the report name.
    ''' </summary>
    Dim regKeyRelHoldingReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyRelHoldingReport"
    Dim regKeyRelCOReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyRelCOReport"
    Dim regKeyRelBOReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyRelBOReport"
    Dim regKeyRelPositionConversionReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyRelPositionConversionReport"
    Dim regKeyMtmReportSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MTMReportSummary"
    Dim regKeyNseFnoSummaryNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NSEFnoSummaryNew"
    Dim regKeyOverallCashSummaryNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\OverallCashSummaryNew"
    Dim regKeyScripConcentration As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ScripConcentration"
    Dim regKeyFNOM2MSummaryVI As String = System.Windows.Forms.Application.StartupPath + "\Output Files\FNOM2MSummaryVI"
    Dim regKeyMTFLiveReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MTFLiveReport"
    Dim regKeyTradingWithoutMoney As String = System.Windows.Forms.Application.StartupPath + "\Output Files\TradingWithoutMoney"
    Dim regKeyTwoThreeLeg As String = System.Windows.Forms.Application.StartupPath + "\Output Files\TwoThreeLeg"
    Dim regKeyCombineMarginReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CombineMarginReport"
    Dim regKeyAllCashQty As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllCashQty"
    Dim regKeyAllFnoQty As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllFnoQty"
    Dim regKeyPledgeReportV As String = System.Windows.Forms.Application.StartupPath + "\Output Files\PledgeReportV"
    Dim regKeyAllClientMargin As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllClientMargin"
    Dim regKeyRelianceAnalysis As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RelianceAnalysis"
    Dim regKeyOpenInterestComm As String = System.Windows.Forms.Application.StartupPath + "\Output Files\OpenInterestComm"
    Dim regKeyJMRiskReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\JMRiskReport"
    Dim regKeyCommCombinedTurnOver As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommCombinedTurnOver"
    Dim regKeyCommMTFReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommMTFReport"
    Dim regKeyCombineMargin2 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CombineMargin2"
    Dim regKeyRiskManagement As String = System.Windows.Forms.Application.StartupPath + "\Output Files\RiskManagement"
    Dim regKeyVenScripConc As String = System.Windows.Forms.Application.StartupPath + "\Output Files\VenScripConc"
    Dim regKeyCommTMReportNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommTMReportNew"
    Dim regKeyCombinedTMOIV As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyCombinedTMOIV"
    Dim regKeyCombinedClientOIV As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyCombinedClientOIV"
    Dim regKeyCombinedTMLimit As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyCombinedTMLimit"
    Dim regKeyCombinedClientLimit As String = System.Windows.Forms.Application.StartupPath + "\Output Files\regKeyCombinedClientLimit"
    Dim regKeyClientPosition As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientPosition"
    Dim regKeyDGCXEXCHSummary As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DGCXALLEXCHSummaryReport"
    Dim regKeyOnlineRiskMonitor As String = System.Windows.Forms.Application.StartupPath + "\Output Files\OnlineRiskMonitor"
    Dim regKeyOnlineRiskMonitorfamily As String = System.Windows.Forms.Application.StartupPath + "\Output Files\OnlineRiskMonitorfamily"
    Dim regKeyCommITMOTM As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CommodityITMOTM"
    Dim regKeyDealMoneyreport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\DealMoneyReport"
    Dim regKeyScripwiseClientPosition As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ScripwiseClientPosition"
    Dim regKeyNseCommClientPosition As String = System.Windows.Forms.Application.StartupPath + "\Output Files\NseCommClientPosition"
    ''' <summary>
    ''' These names carry an "mnu" prefix in the file name itself, unlike most of the others.
    ''' </summary>
    Dim regKeyOMM_OI_TradingMember_NseComm As String = System.Windows.Forms.Application.StartupPath + "\Output Files\mnuOMM_OI_TradingMember_NseComm"
    Dim regKeyOMM_OI_TradingMember_BseComm As String = System.Windows.Forms.Application.StartupPath + "\Output Files\mnuOMM_OI_TradingMember_BseComm"
    Dim regKeyOMM_OI_ClientWise_NseComm As String = System.Windows.Forms.Application.StartupPath + "\Output Files\mnuOMM_OI_ClientWise_NseComm "
    Dim regKeyOnlineMonitor_NSEComm As String = System.Windows.Forms.Application.StartupPath + "\Output Files\mnuOnlineMonitor_NSEComm  "

    ''' <summary>
    ''' Same Output Files pattern, even though the name describes a file-creation task rather than a
    ''' report.
    ''' </summary>
    Dim regBlockingUnBlockingFileCreation As String = System.Windows.Forms.Application.StartupPath + "\Output Files\BlockingUnBlockingFileCreation"
    Dim regKeyreport1 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\Report1"
    Dim regKeyreport2 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\Report2"
    Dim regKeyreport5 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\Report5"
    Dim regKeyreport6 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\Report6"
    Dim regKeyHedge As String = System.Windows.Forms.Application.StartupPath + "\Output Files\HedgeReport"
    Dim regKeyClientDetails As String = System.Windows.Forms.Application.StartupPath + "\Output Files\ClientDetails"
    Dim regKeyCashMargin As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CashMarginReport"
    Dim regKeyreport7 As String = System.Windows.Forms.Application.StartupPath + "\Output Files\Report7"
    Dim regKeyHedgeCur As String = System.Windows.Forms.Application.StartupPath + "\Output Files\HedgeReportCur"
    Dim regKeyMarginShortFallCurrFO As String = System.Windows.Forms.Application.StartupPath + "\Output Files\MarginShortFallCurrFO"
    Dim regkeyVenMarginShortFallNew As String = System.Windows.Forms.Application.StartupPath + "\Output Files \VenMarginShortFallNew"
    Dim regkeyTurnOverNewReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files \TurnOverNewReport"
    Dim regkeyRelianceClientRefNoReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files \RelianceClientRefNoReport"
    Dim regKeyCashPeakMgnReport As String = System.Windows.Forms.Application.StartupPath + "\Output Files\CashPeakMgnReport"
    Dim regKeyAllSegBODLiveMarginLimit As String = System.Windows.Forms.Application.StartupPath + "\Output Files\AllSegBODLiveMarginLimit"

#End Region 'Registry Variables
    ''' <summary>
    ''' Starts False when the form is created.
    ''' </summary>
    Dim m_bPerformAction As Boolean = False

    ''' <summary>
    ''' Both tables are created empty, with no columns or rows. Code can add to them without a
    ''' Nothing check, but it must define the columns before adding rows.
    ''' </summary>
    Dim dtoffline As New DataTable
    Dim m2m_dt As New DataTable

    ''' <summary>
    ''' Starts as an empty string, so no caller grid is recorded until one is assigned.
    ''' </summary>
    Dim sCallerGridforMenu As String = ""
    ''' <summary>
    ''' Unlike the paths above, this one ends with a backslash, so a file name can be appended to it
    ''' directly without adding a separator.
    ''' </summary>
    Dim sPath As String = System.Windows.Forms.Application.StartupPath + "\"

#End Region 'Class Level Variables

#Region "Form Events"


#Region "Constructor"
    ''' <summary>
    ''' Builds a form bound to one report view. InitializeComponent must come first, because
    ''' grdCtrlRMSReport is created there and setting its Tag any earlier would hit a null
    ''' reference. The clsFormSettings object gets the form as parent, the enum member's name as
    ''' FormName and the current login id. It is not kept in any field of this class. For example, a
    ''' view named ClientPosition gives both FormName and the grid Tag the string "ClientPosition".
    ''' </summary>
    Public Sub New(ByVal oReportView As eReportViewType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        With New clsFormSettings
            .ParentForm = Me
            .FormName = oReportView.ToString
            .UserId = g_sLoginId
        End With

        ' Saves the chosen view on the instance so other members of the form can tell which report
        ' this window shows.
        m_ReportView = oReportView
        ' The grid's Tag carries the same report-view name as the form settings, so the report
        ' type can be recovered from the grid control alone.
        grdCtrlRMSReport.Tag = oReportView.ToString

    End Sub
#End Region

    ''' <summary>
    ''' Designer-style constructor that only builds the controls. m_ReportView keeps its default
    ''' value, the grid Tag stays unset and no clsFormSettings object is created. Callers that need
    ''' report-specific behaviour must use the typed constructor instead.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Auto Complete In Client And ScripName"


    ''' <summary>
    ''' AutoCompleteSource must be CustomSource for the AutoCompleteCustomSource collection to be
    ''' consulted. SuggestAppend both shows a drop-down and completes the text inline. Both text
    ''' boxes are handed the same mdlClientData.g_scClientCodes collection, so codes later added to
    ''' that collection show up in both boxes.
    ''' </summary>
    Private Sub SetAutoComplete()
        Try
            ' If an assignment to the first text box throws, control jumps to the Catch block and
            ' the second text box is left without auto-complete.
            xtbClientCode.AutoCompleteSource = AutoCompleteSource.CustomSource
            xtbClientCode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            xtbClientCode.AutoCompleteCustomSource = mdlClientData.g_scClientCodes

            xtbClientCd.AutoCompleteSource = AutoCompleteSource.CustomSource
            xtbClientCd.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            xtbClientCd.AutoCompleteCustomSource = mdlClientData.g_scClientCodes
        Catch ex As Exception
            ' The exception is logged together with the current method and not rethrown, so a
            ' failure here does not stop form setup.
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
#End Region
#End Region 'Form Events


End Class
End Namespace
