Imports xHawkEyeStructures
Imports xHawkEyeClient.UTIL
Imports xHawkEyeClient.mdlClient
Imports xHawkEyeClient.xHawkEyeClientUI
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base


Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Declaration"

    Dim m_objGridSetting As New GridSettings.clsGridSettings
    '<------------------for new Trades column Filer Will be use in RefereshData ------------->
    '>------------------------ Declaration End ------------------------------<

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set, so any handler that touches the grid or other controls has to marshal back with Invoke
    ''' or BeginInvoke. A new timer stays stopped until Start is called or Enabled is set. It
    ''' repeats every 100 ms by default with AutoReset on, so Interval has to be set before it is
    ''' started.
    ''' </summary>
    Dim g_Timer As Timers.Timer = New Timers.Timer
    ''' <summary>
    ''' Same threading rules as g_Timer. Each timer fires on its own pool thread, so this timer's
    ''' Elapsed handler can run at the same time as g_Timer's.
    ''' </summary>
    Dim g_TimerAutoSave As Timers.Timer = New Timers.Timer

    ''' <summary>
    ''' These are public fields, so any code holding a reference to this form can read or overwrite
    ''' them. Each starts at 0 on a new form, so a balance that was never set reads as 0.
    ''' </summary>
    Public g_CombinedledBal As Double = 0
    Public g_MCXledBal As Double = 0
    Public g_NCDEXledBal As Double = 0
    Public g_CashledBal As Double = 0
    Public g_FNOledBal As Double = 0
    Public g_CurrledBal As Double = 0
    Public g_MCXCurrledBal As Double = 0

    ''' <summary>
    ''' Also a System.Timers.Timer, so the same pool-thread rule and 100 ms default interval apply
    ''' as for g_Timer.
    ''' </summary>
    Dim MyTimer As New System.Timers.Timer


    Dim objPVScripPerc As New ClassLibrary.clsPersistValues("ServerConfLimit.cfg")

    ''' <summary>
    ''' Every report has its own layout file under "Output Files" in the executable's folder, not
    ''' the current working directory. StartupPath does not end with a backslash, which is why each
    ''' literal starts with one. Changing one of these names makes that report read and write a
    ''' different file, and a layout saved under the old name stays on disk but is no longer the
    ''' file this field points at.
    ''' </summary>
    Dim regKeyClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientPositionWithBODNew"
    Dim regKeyMCXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MCXClientPositionWithBODNew"
    Dim regKeyNCDEXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NCDEXClientPositionWithBODNew"
    Dim regKeyNSESXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NSESXClientPositionWithBODNew"
    Dim regKeyMCXSXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NSESXClientPositionWithBODNew"
    Dim regKeyDGCXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\DGCXClientPositionWithBODNew"
    Dim regKeyUCXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXClientPositionWithBOD"
    Dim regKeyUCXClwiseTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXClwiseTrades"
    Dim regKeyUCXAllTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXAllTrades"
    Dim regKeyUCXClwiseTerminalSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXClwiseTerminalSummary"
    Dim regKeyUCXTerminalSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXTerminalSummary"
    Dim regKeyUCXSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXSummary"
    Dim regKeyUCXLatestSpan As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXLatestSpan"
    Dim regKeyUCXClwiseTO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXClwiseTO"
    Dim regKeyMrktPosnUCX As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MrktPosnUCX"
    Dim regKeyMCXBRwiseCLPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MCXBRwiseCLPosn"
    Dim regKeyBSESXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BSESXClientPositionWithBODNew"
    Dim regKeyBSESXAllBSESXClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BSESXAllBSESXClPosn"
    Dim regKeyBSESXClTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BSESXClTrades"
    Dim regKeyBSESXAllTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BSESXAllTrades"
    Dim regKeyBSESXTerminalWiseSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BSESXTerminalWiseSummary"
    Dim regKeyBSESXClWiseTerminalSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BSESXClWiseTerminalSummary"
    Dim regKeyClPosnCash As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientPositionCashNew"
    Dim regKeyClPosnFNO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientpositionFNONew"
    Dim regKeyClPosnIntraCombNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClPositionIntraCombinedNew"
    Dim regKeyClPosnIntraCash As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientPositionIntraCash"
    Dim regKeyClPosnIntraFNO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientPositionIntraFNO"
    Dim regKeyCPICashSegWiseNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClPositionIntraCashSegWiseNew"
    Dim regKeyCPICashSegWiseNewforHO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClPositionIntraCashSegWiseNewforHO"
    Dim regKeyAllPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllClientPosnitionBOD"
    Dim regKeyAllPosn1 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllClientPosnitionBODall"
    Dim regKeyNBFCAllPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NBFCAllClientPosnitionBOD"
    Dim regKeyMCXCAllPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MCXCAllClientPosnitionBOD"
    Dim regKeyNseCommAllClientPosnWithBodNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NseCommAllClientPosnWithBodNew"
    Dim regKeyBseCommAllClientPosnWithBodNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BseCommAllClientPosnWithBodNew"
    Dim regKeyNCDEXCAllPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NCDEXCAllClientPosnitionBOD"
    Dim regKeyAllSegCombinedReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllSegCombinedReport"
    Dim regKeyOptPrem As String = System.Windows.Forms.Application.StartupPath & "\Output Files\OptionPremiumNew"
    Dim regKeyCashColl As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CashCollateralReportNew"
    Dim regKeyFNOColl As String = System.Windows.Forms.Application.StartupPath & "\Output Files\FNOCollateralReportNew"
    Dim regKeyEvnobexCash As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BPTNSECashReportNew"
    Dim regKeySurveillanceData As String = System.Windows.Forms.Application.StartupPath & "\Output Files\SurveillanceData"
    Dim regKeyFinancialObligation As String = System.Windows.Forms.Application.StartupPath & "\Output Files\FinancialObligation"
    Dim regKeySecurityObligation As String = System.Windows.Forms.Application.StartupPath & "\Output Files\SecurityObligation"
    Dim regKeyNBFCRiskReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NBFCRiskReport"
    Dim regKeyDealerTradeDetails As String = System.Windows.Forms.Application.StartupPath & "\Output Files\DealerTradeDetails"
    Dim regKeyBillDetails As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BillDetails"
    Dim regKeyCommRMSReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommRMSReport"
    Dim regKeyDGCXAllClientPosnBOD As String = System.Windows.Forms.Application.StartupPath & "\Output Files\DGCXAllClientPosnBOD"
    Dim regKeyUCXAllClientPosnBOD As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UCXAllClientPosnBOD"
    Dim regKeyEVNOBEXPosnDetails As String = System.Windows.Forms.Application.StartupPath & "\Output Files\EVNOBEXPosnDetails"
    Dim regKeyAgriNonAgriRiskReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AgriNonAgriRiskReport"
    Dim regKeyMgnMonitorClient As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MgnMonitorClient"
    Dim regKeyGalvetroReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\GalvetroReport"
    Dim regKeyTradedBanComm As String = System.Windows.Forms.Application.StartupPath & "\Output Files\TradedBanCommodities"
    Dim regKeyBanCommTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BanCommTrades"
    Dim regKeyBanCommSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BanCommSummary"
    Dim regKeyGalvetroDealerwiseReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\GalvetroDealerwiseReport"
    Dim regKeyOptionMTMReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\OptionMTMReport"
    Dim regKeyEVNOBEXTradedClientDetails As String = System.Windows.Forms.Application.StartupPath & "\Output Files\TradedClientDetails"
    Dim regKeyAllSegBranchWiseTO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllSegBranchWiseTO"
    Dim regKeyBPTRMSReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BPTRMSReport"
    Dim regKeyEvnobexFNO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BPTNSEFNOReportNew"
    Dim regKeyEvnobexCombined As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BPTNSECombinedReportNew"
    Dim regKeyEvnobexMCX As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BPTMCXNew"
    Dim regKeyEvnobexNCDEX As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BPTNCDEX"
    Dim regKeyJMMarginReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\JMMarginReportNew"
    Dim regKeyStressPoint As String = System.Windows.Forms.Application.StartupPath & "\Output Files\StressPointReport"
    Dim regKeyGlobeUserIdwiseTO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\UserIdwiseTO"
    Dim regKeyGlobeMaxMgnUtilization As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MaximumMgnUtilization"
    Dim regKeyCommPosnDetails As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommPosnDetails"
    Dim regKeyJMCashReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\JMCashReportNew"
    Dim regKeyMappedData As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MappedData"
    Dim regKeyJMClScripWiseEqtNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\JMClScripWiseEqtReportNew"
    Dim regKeyJMAllSegSummNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\JMAllSegSummNew"
    Dim regKeyCombCashClSummaryNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CombCashClSummaryNew"
    Dim regKeyCombinedSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CombinedSummary"
    Dim regKeyMINEZOShortmargin As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MINEZOShortMargin"
    Dim regKeyMINEZOSnapShort As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MINEZOSnapShort"
    Dim regKeyCommRMSSnapShot As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommoditySnapShort"
    Dim regKeyAllSegmentSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllSegmentSummary"
    Dim regKeyDorlalixCommodityCombined As String = System.Windows.Forms.Application.StartupPath & "\Output Files\DorlalixCommodityCombined"
    Dim regKeyArbitrageReportVI As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ArbitrageReportVI"
    Dim regKeyEVNOBEXCombinedCommodity As String = System.Windows.Forms.Application.StartupPath & "\Output Files\EVNOBEXCombinedCommodity"
    Dim regKeyCurrClientWisePosnLimit As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CurrClientWisePosnLimit"
    Dim regKeyCurrContactWisePosnLimit As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CurrContactWisePosnLimit"
    Dim regKeyDorlalixCombinedNewReportII As String = System.Windows.Forms.Application.StartupPath & "\Output Files\DorlalixCombinedNewReportII"
    Dim regKeyCurrMemberWisePosnLimit As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CurrMemberWisePosnLimit"
    Dim regKeyMarginShortFall As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MarginShortFall"
    Dim regKeyVenMarginShortFall As String = System.Windows.Forms.Application.StartupPath & "\Output Files\VenMarginShortFall"
    Dim regKeyRiskMonitoring As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RiskMonitoring"
    Dim regKeyMCXComM2MSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MCXComM2MSummary"
    Dim regKeyDGCXComM2MSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MCXComM2MSummary"
    Dim regKeyNCDEXComM2MSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NCDEXComM2MSummary"
    Dim regKeyArbitrageReportVII As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ArbitrageReportVII"
    Dim regKeyArbitrageReportVIII As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ArbitrageReportVIII"
    Dim regKeyArbitrageReportIX As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ArbitrageReportIX"
    Dim regKeyExchangeWiseCashSegment As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ExchangeWisePayCashSegment"
    Dim regKeyExchangeWiseDerivativeSegment As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ExchangeWisePayDerivativeSegment"
    Dim regKeyAllSegmentM2MReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllSegmentM2MReport"
    Dim regKeyFOSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\FOSummary"
    Dim regKeyCurrencyCombinedReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CurrencyCombinedReport"
    Dim regKeyClientWiseUncoveredReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientWiseUncoveredReport"
    Dim regKeyBranchOrZoneWiseUncoveredReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BranchOrZoneWiseUncoveredReport"
    Dim regKeyClientWiseScripWiseVarMgn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientWiseScripWiseVarMgn"
    Dim regKeyNewDorlalixCombinedReportII As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NewDorlalixCombinedReportII"
    Dim regKeyClientExposureReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientExposureReport"
    Dim regKeyBranchWiseScripConcentrationReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BranchWiseScripConcentrationReport"
    Dim regKeyCashCollateralDetail As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CashCollateralDetail"
    Dim regKeyCashHoldingDetail As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CashHoldingDetail"
    Dim regKeyCapitalManagement As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CapitalManagement"
    Dim regKeyClPosnAllSeg As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientPositionWithBODAllSegments"
    Dim regKeyNSESXTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NSESXTradesDetails"
    Dim regKeyMCXSXTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MCXSXTradesDetails"
    Dim regKeyMCXTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MCXTradesDetails"
    Dim regKeyNCDEXTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NCDEXTradesDetails"
    Dim regKeyXM2MReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\M2MReportNew"
    Dim regKeyLiveMktBulkDeals As String = System.Windows.Forms.Application.StartupPath & "\Output Files\LiveMktBulkDeals"
    Dim regKeyClWiseScripWisePortfolio As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClWiseScripWisePortfolioNew"
    Dim regKeyRiskMonitoringComparison As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RiskMonitoringComparison"
    Dim regKeyRiskReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RiskReport"
    Dim regKeyFNOM2MSummaryNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\FNOM2MSummaryNew"
    Dim regKeyRiskMonitoringCommodity As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RiskMonitoringCommodity"
    Dim regKeyCommodityRiskReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommodityRiskReport"
    Dim regKeyAllCommodityRiskReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllCommodityRiskReport"
    Dim regkeyPaytmOnlineRiskReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\PaytmOnlineRiskReportNew"
    Dim regKeyM2MReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\M2MReportNew"
    Dim regKeyCombinedreport_Escorts As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CombinedReportNew"
    Dim regKeyCurrencyM2MReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CurrencyM2MReportNew"
    Dim regKeyCommodityM2MReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommodityM2MReportNew"
    Dim regKeySPOTSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\SPOTSummary"
    Dim regKeyCombinedCommodityShort As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CombinedCommodityShort"
    Dim regKeyCombCurrShort As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CombCurrShort"
    Dim regKeyRiskMonitoringSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RiskMonitoringSummary"
    Dim regKeyEquityRMSReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\EquityRMSReport"
    Dim regKeyRaldavelOptionFNOM2MNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RaldavelOptionFNOM2MNew"
    Dim regKeyOptionGreeks As String = System.Windows.Forms.Application.StartupPath & "\Output Files\OptionGreeks"
    Dim regKeyCommMgnShortFall As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommMgnShortFall"
    Dim regKeyRaldavelOptionFNOM2MNew1 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RaldavelOptionFNOM2MNew1"
    Dim regKeyIpstaClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\IPSTAClientPositionWithBOD"
    Dim regKeyIpstaAllClPosn As String = System.Windows.Forms.Application.StartupPath & "\Output Files\IPSTAllClientPositionWithBOD"
    Dim regKeyIpstaSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\IPSTASummary"
    Dim regKeyIpstaAllTrades As String = System.Windows.Forms.Application.StartupPath & "\Output Files\IpstaAllTrades"
    Dim regKeyApprovedUnapproved As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ApprovedUnapproved"
    Dim regKeySLBM As String = System.Windows.Forms.Application.StartupPath & "\Output Files\SLBM"
    Dim regKeyTradesDataNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\TradesDataNew"
    Dim regKeyPledgeReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\PledgeReport"
    Dim regKeyPledgeReportIV As String = System.Windows.Forms.Application.StartupPath & "\Output Files\PledgeReportIV"
    Dim regKeyRelHoldingReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyRelHoldingReport"
    Dim regKeyRelCOReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyRelCOReport"
    Dim regKeyRelBOReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyRelBOReport"
    Dim regKeyRelPositionConversionReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyRelPositionConversionReport"
    Dim regKeyMtmReportSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MTMReportSummary"
    Dim regKeyNseFnoSummaryNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NSEFnoSummaryNew"
    Dim regKeyOverallCashSummaryNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\OverallCashSummaryNew"
    Dim regKeyScripConcentration As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ScripConcentration"
    Dim regKeyFNOM2MSummaryVI As String = System.Windows.Forms.Application.StartupPath & "\Output Files\FNOM2MSummaryVI"
    Dim regKeyMTFLiveReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MTFLiveReport"
    Dim regKeyTradingWithoutMoney As String = System.Windows.Forms.Application.StartupPath & "\Output Files\TradingWithoutMoney"
    Dim regKeyTwoThreeLeg As String = System.Windows.Forms.Application.StartupPath & "\Output Files\TwoThreeLeg"
    Dim regKeyCombineMarginReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CombineMarginReport"
    Dim regKeyAllCashQty As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllCashQty"
    Dim regKeyAllFnoQty As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllFnoQty"
    Dim regKeyPledgeReportV As String = System.Windows.Forms.Application.StartupPath & "\Output Files\PledgeReportV"
    Dim regKeyAllClientMargin As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllClientMargin"
    Dim regKeyRelianceAnalysis As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RelianceAnalysis"
    Dim regKeyOpenInterestComm As String = System.Windows.Forms.Application.StartupPath & "\Output Files\OpenInterestComm"
    Dim regKeyJMRiskReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\JMRiskReport"
    Dim regKeyCommCombinedTurnOver As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommCombinedTurnOver"
    Dim regKeyCommMTFReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommMTFReport"
    Dim regKeyCombineMargin2 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CombineMargin2"
    Dim regKeyRiskManagement As String = System.Windows.Forms.Application.StartupPath & "\Output Files\RiskManagement"
    Dim regKeyVenScripConc As String = System.Windows.Forms.Application.StartupPath & "\Output Files\VenScripConc"
    Dim regKeyCommTMReportNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommTMReportNew"
    Dim regKeyCombinedTMOIV As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyCombinedTMOIV"
    Dim regKeyCombinedClientOIV As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyCombinedClientOIV"
    Dim regKeyCombinedTMLimit As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyCombinedTMLimit"
    Dim regKeyCombinedClientLimit As String = System.Windows.Forms.Application.StartupPath & "\Output Files\regKeyCombinedClientLimit"
    Dim regKeyClientPosition As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientPosition"
    Dim regKeyDGCXEXCHSummary As String = System.Windows.Forms.Application.StartupPath & "\Output Files\DGCXALLEXCHSummaryReport"
    Dim regKeyOnlineRiskMonitor As String = System.Windows.Forms.Application.StartupPath & "\Output Files\OnlineRiskMonitor"
    Dim regKeyOnlineRiskMonitorfamily As String = System.Windows.Forms.Application.StartupPath & "\Output Files\OnlineRiskMonitorfamily"
    Dim regKeyCommITMOTM As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CommodityITMOTM"
    Dim regKeyDealMoneyreport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\DealMoneyReport"
    Dim regKeyScripwiseClientPosition As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ScripwiseClientPosition"
    Dim regKeyNseCommClientPosition As String = System.Windows.Forms.Application.StartupPath & "\Output Files\NseCommClientPosition"
    Dim regKeyOMM_OI_TradingMember_NseComm As String = System.Windows.Forms.Application.StartupPath & "\Output Files\mnuOMM_OI_TradingMember_NseComm"
    Dim regKeyOMM_OI_TradingMember_BseComm As String = System.Windows.Forms.Application.StartupPath & "\Output Files\mnuOMM_OI_TradingMember_BseComm"
    Dim regKeyOMM_OI_ClientWise_NseComm As String = System.Windows.Forms.Application.StartupPath & "\Output Files\mnuOMM_OI_ClientWise_NseComm "
    Dim regKeyOnlineMonitor_NSEComm As String = System.Windows.Forms.Application.StartupPath & "\Output Files\mnuOnlineMonitor_NSEComm  "
    Dim regBlockingUnBlockingFileCreation As String = System.Windows.Forms.Application.StartupPath & "\Output Files\BlockingUnBlockingFileCreation"
    Dim regKeyreport1 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\Report1"
    Dim regKeyreport2 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\Report2"
    Dim regKeyreport5 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\Report5"
    Dim regKeyreport6 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\Report6"
    Dim regKeyHedge As String = System.Windows.Forms.Application.StartupPath & "\Output Files\HedgeReport"
    Dim regKeyClientDetails As String = System.Windows.Forms.Application.StartupPath & "\Output Files\ClientDetails"
    Dim regKeyCashMargin As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CashMarginReport"
    Dim regKeyreport7 As String = System.Windows.Forms.Application.StartupPath & "\Output Files\Report7"
    Dim regKeyHedgeCur As String = System.Windows.Forms.Application.StartupPath & "\Output Files\HedgeReportCur"
    Dim regKeyMarginShortFallCurrFO As String = System.Windows.Forms.Application.StartupPath & "\Output Files\MarginShortFallCurrFO"
    Dim regkeyVenMarginShortFallNew As String = System.Windows.Forms.Application.StartupPath & "\Output Files \VenMarginShortFallNew"
    Dim regkeyTurnOverNewReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files \TurnOverNewReport"
    Dim regkeyRelianceClientRefNoReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files \RelianceClientRefNoReport"
    Dim regKeyCashPeakMgnReport As String = System.Windows.Forms.Application.StartupPath & "\Output Files\CashPeakMgnReport"
    Dim regKeyAllSegBODLiveMarginLimit As String = System.Windows.Forms.Application.StartupPath & "\Output Files\AllSegBODLiveMarginLimit"

    ''' <summary>
    ''' This ends with a backslash so a bare file name can be appended directly, since StartupPath
    ''' on its own does not end with one.
    ''' </summary>
    Dim sPath As String = System.Windows.Forms.Application.StartupPath & "\"
    ''' <summary>
    ''' These button and check editors are also created once per form, and like the items above,
    ''' each one is shared by every column it is assigned to.
    ''' </summary>
    Dim repButtonsmsen As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Dim repButtonsmsdis As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Dim repButtonsqen As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Dim repButtonsqdis As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Dim repchksqen As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Dim repchksqdis As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

    ''' <summary>
    ''' InitializeComponent must run before any code touches the controls. All field initialisers
    ''' above have already run by this point, so the path strings, timers and repository items exist
    ''' before the controls do.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Auto Complete In Client And ScripName"


    ''' <summary>
    ''' This gives both client-code boxes the same suggestion list from
    ''' mdlClientData.g_scClientCodes, so they offer identical codes. SuggestAppend shows a
    ''' drop-down of matching codes and also completes the typed text inline with the first match.
    ''' </summary>
    Private Sub SetAutoComplete()
        Try
            ' AutoCompleteSource must be CustomSource for AutoCompleteCustomSource to be
            ' consulted; with any other source the assigned collection is ignored.
            xtbClientCode.AutoCompleteSource = AutoCompleteSource.CustomSource
            xtbClientCode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            xtbClientCode.AutoCompleteCustomSource = mdlClientData.g_scClientCodes

            xtbClientCd.AutoCompleteSource = AutoCompleteSource.CustomSource
            xtbClientCd.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            xtbClientCd.AutoCompleteCustomSource = mdlClientData.g_scClientCodes
        Catch ex As Exception
            ' A failure is logged with this method's identity and not rethrown, so the caller
            ' carries on. Settings applied before the failure remain, so one box can end up with
            ' suggestions while the other has none.
            Dim m As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
        End Try
    End Sub
#End Region
#End Region


End Class
End Namespace
