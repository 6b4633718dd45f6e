Imports System.Data.OleDb
Imports xHawkEyeClientUtil
Imports ClientServer
Imports ClassLibrary
Imports System.Data.SqlClient
Imports PointerStructures
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports xHawkEyeStructures
Imports xtb
Imports DevExpress.XtraGrid.Views.Grid
Imports QTTrade.TradeDB


Imports System.Threading.Thread
Imports C1.Win.C1FlexGrid
Imports DevExpress.XtraEditors.Controls
Imports System.Xml.XPath
Imports System.Xml.Serialization

Imports UTIL.ObjectXMLSerializer(Of Object)


Namespace xHawkEyeClient
Partial Public Module mdlRes_ClientCommon
 
  ''' <summary>
  ''' Module fields are shared by the whole process and start as Nothing. Each field holds at most
  ''' one window, so code that shows a report can reuse the form kept here before creating a new
  ''' one.
  ''' </summary>
  Public WithEvents ofrmAllSegClientPosn As frmRMSReports
    ''' <summary>
    ''' ofrmIntheMoneyOuttheMoneyI and ofrmIntheMoneyOuttheMoneyII are separate fields of the same
    ''' frmRMSReports type. Both windows can therefore be held at once, and assigning a form to one
    ''' leaves the other unchanged.
    ''' </summary>
    Public WithEvents ofrmIntheMoneyOuttheMoneyI As frmRMSReports
    Public WithEvents ofrmIntheMoneyOuttheMoneyII As frmRMSReports
    Public WithEvents ofrmDealerWiseTurnover As frmRMSReports

    ''' <summary>
    ''' From here most fields are typed frmDevXReport, so only an instance of frmDevXReport, or of a
    ''' class derived from it, can be assigned to them.
    ''' </summary>
    Public WithEvents ofrmFRMCXCurrClPosnwithBOD As frmDevXReport
  Public WithEvents oFrmTotalSecuritiesNewreport As frmDevXReport

    ''' <summary>
    ''' Each field is declared WithEvents, so any handler in this module whose Handles clause names
    ''' the field is attached to whichever form the field currently holds. Assigning a new form
    ''' moves those handlers to it, and setting the field to Nothing detaches them.
    ''' </summary>
    Public WithEvents oFrmArbitrageReportVI As frmDevXReport
    Public WithEvents oFrmArbitrageReportVII As frmDevXReport
    Public WithEvents oFrmEVNOBEXCombinedCommodity As frmDevXReport
  Public WithEvents ofrmCombinedCommodityShort As frmDevXReport
    Public WithEvents oFrmCombinedCurrenyShort As frmDevXReport
    Public WithEvents oFrmCurrencyMarketWidePosition As frmDevXReport
    Public WithEvents oFrmCLWiseCurrMktWidePosn As frmDevXReport
    Public WithEvents oFrmArbitrageReportVIII As frmDevXReport
    Public WithEvents oFrmExchangeWisePayInOutCashSegment As frmDevXReport
    Public WithEvents oFrmArbitrageReportIX As frmDevXReport
    Public WithEvents ofrmCommMgnShortFall As frmDevXReport
    Public WithEvents oFrmExchangeWisePayInOutDerivativeSegment As frmDevXReport
    Public WithEvents oFrmAllSegmentM2MReport As frmDevXReport
    Public WithEvents oFrmFOSummary As frmDevXReport
    Public WithEvents oFrmCurrencyCombinedReport As frmDevXReport
    Public WithEvents oFrmEquityRMSReport As frmDevXReport
    Public WithEvents oFrmClientWiseUncoveredReport As frmDevXReport
    Public WithEvents oFrmBranchORZoneWiseUncoveredReport As frmDevXReport

    Public WithEvents oFrmClientWiseScripWiseVarMgn As frmDevXReport
    Public WithEvents oFrmOptionGreeks As frmDevXReport
    ''' <summary>
    ''' oFrmbanscrippro is typed frmCombinedClPosition rather than frmDevXReport, so code that
    ''' reuses this window works through frmCombinedClPosition members.
    ''' </summary>
    Public WithEvents oFrmbanscrippro As frmCombinedClPosition

    Public WithEvents oFrmcliwntexchfo As frmDevXReport
    ''' <summary>
    ''' These three fields share frmGreekCalculator. Because each field holds its own instance, the
    ''' three windows can be open side by side without replacing one another.
    ''' </summary>
    Public WithEvents oFrmGreekCalculator As frmGreekCalculator
    ''' <summary>
    ''' oFrmoptionGreek sits among the calculator fields but is typed OptionGreekNew, so it is not
    ''' one of the three that share frmGreekCalculator.
    ''' </summary>
    Public WithEvents oFrmoptionGreek As OptionGreekNew
    Public WithEvents oFrmRiskManager As frmGreekCalculator
    Public WithEvents oFrmRiskViewer As frmGreekCalculator

    Public WithEvents oFrmClientExposureReport As frmDevXReport

    'RMS Menu 
    Public WithEvents oFrmBranchWiseScripConcentrationReport As frmDevXReport
    ''' <summary>
    ''' oFrmNewDorlalixCombinedReportII holds a frmTradeReconcile, not a report form, even though it
    ''' is grouped with the RMS menu fields.
    ''' </summary>
    Public WithEvents oFrmNewDorlalixCombinedReportII As frmTradeReconcile
    Public WithEvents ofrmMcxClPosnHistoryData As frmDevXReport
    Public WithEvents ofrmNCDEXClPosnHistoryData As frmDevXReport

    ''' <summary>
    ''' The g_ prefix does not change scope. Every member of a Public Module is already reachable
    ''' across the project without qualifying it by the module name.
    ''' </summary>
    Public WithEvents g_ofrmVarMarginBSE_NSE As frmDevXReport
    Public WithEvents g_ofrmVarMarginNSE As frmDevXReport
    Public WithEvents g_ofrmMarginDiffReport As frmDevXReport
    Public WithEvents g_ofrmVarMarginBSE As frmDevXReport

    Public WithEvents g_ofrmOfflineOrders As frmDevXReport

    Public WithEvents oFrmMarginShortfallReply As frmDevXReport
    Public WithEvents oFrmRelHoldingReport As frmDevXReport
    Public WithEvents oFrmRelCOReport As frmDevXReport
    Public WithEvents oFrmRelBOReport As frmDevXReport
    Public WithEvents oFrmRelPositionConversionReport As frmDevXReport
    Public WithEvents oFrmMTFLiveReport As frmDevXReport
    Public WithEvents oFrmTradingWithoutMoney As frmDevXReport
    Public WithEvents oFrm23LegReport As frmDevXReport
    Public WithEvents oFrmCombineMarginReport As frmDevXReport
    Public WithEvents oFrmOpenInterestComm As frmDevXReport
    Public WithEvents oFrmJMRiskReport As frmDevXReport

    Public WithEvents oFrmCommCombinedTurnOver As frmDevXReport
    Public WithEvents oFrmOnlineRiskMonitor As frmDevXReport
    Public WithEvents oFrmOnlineRiskMonitorFamily As frmDevXReport
    ''' <summary>
    ''' oFrmORSDoubleGrid is the only field typed frmdevx2.
    ''' </summary>
    Public WithEvents oFrmORSDoubleGrid As frmdevx2

    ''' <summary>
    ''' A field keeps its reference after its window is closed and disposed unless code sets it back
    ''' to Nothing. A reuse check that tests only for Nothing can therefore find a disposed form
    ''' here.
    ''' </summary>
    Public WithEvents oFrmPledgeHistory As frmDevXReport

End Module
End Namespace
