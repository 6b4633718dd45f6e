Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32
Imports xHawkEyeStructures
Imports ClientServer.TradeDataNulls
Imports ClientServer.DataStructures
Imports Structures.clsMarketProtection.uMarketSurveliance
Imports PointerStructures
Imports C1.Win

Namespace xHawkEyeClient
Partial Public Module mdlRes_ClientCommon
#Region "Form Variable Declarations"

    ''' <summary>
    ''' Every New in this module runs once, all together, no later than the first use of any member
    ''' of the module. That is not when a window is first shown. If any one of these constructors
    ''' throws, that first access fails with a TypeInitializationException, and the module stays
    ''' unusable for the rest of the run.
    ''' </summary>
    Public WithEvents ofrmAlertsGeneration As New frmAlertsGeneration
    ''' <summary>
    ''' frmNewDevx2 is its own class, apart from the frmdevx2 and frmDevXReport used further down. A
    ''' field typed as one can't hold an instance of another, so moving a report to a different
    ''' window class means changing the field's declared type as well.
    ''' </summary>
    Public WithEvents ofrmPledgeReportNew As New frmNewDevx2

    ''' <summary>
    ''' Constructed at module initialization along with the forms. Because it is WithEvents, Handles
    ''' clauses follow whatever client object is later assigned here.
    ''' </summary>
    Public WithEvents g_objclient As ClientServer.clsClient = New ClientServer.clsClient
    ''' <summary>
    ''' Many fields here share one form class, and each holds its own instance with its own state.
    ''' The class alone doesn't say which report a window is; only the field does. A form opened
    ''' with Show is disposed when it closes, so the instance left in its field can't be shown
    ''' again. Assigning a new instance to a WithEvents field moves any Handles clauses onto it.
    ''' Setting the field to Nothing detaches them.
    ''' </summary>
    Public WithEvents ofrmLiveMargin As New frmLiveMargin
    ''' <summary>
    ''' ofrmRiskAnalysis and the exchange-named fields below are typed frmLiveMargin like
    ''' ofrmLiveMargin. Each is still a separate object, so filters, column layout or loaded rows
    ''' set on one window never appear in another.
    ''' </summary>
    Public WithEvents ofrmRiskAnalysis As New frmLiveMargin
    Public WithEvents ofrmMcxLiveMargin As New frmLiveMargin
    Public WithEvents ofrmNcdexLiveMargin As New frmLiveMargin
    ''' <summary>
    ''' The ofrmClientposition fields from here through ofrmClientpositionWithBODTM are all
    ''' frmClientRealTime. A Sub whose Handles clause names one of these fields runs only for events
    ''' from that field's instance. To serve several, list each field in the Handles clause,
    ''' separated by commas.
    ''' </summary>
    Public WithEvents ofrmClientpositionWithBOD As New frmClientRealTime
    Public WithEvents ofrmClientpositionCash As New frmClientRealTime
    Public WithEvents ofrmClientpositionFNO As New frmClientRealTime
    Public WithEvents ofrmClientpositionIntraCombined As New frmClientRealTime
    Public WithEvents ofrmClientpositionIntraCash As New frmClientRealTime
    Public WithEvents ofrmClientpositionIntraCashSegWise As New frmClientRealTime
    Public WithEvents ofrmClientpositionIntraFNO As New frmClientRealTime
    Public WithEvents ofrmClientpositionMCXSXFNO As New frmClientRealTime
    Public WithEvents ofrmClientpositionIntraMCXSXFNO As New frmClientRealTime
    Public WithEvents ofrmClientpositionWithBODTM As New frmClientRealTime
    ''' <summary>
    ''' ofrmCLPosnBODTM is a frmDevXReport, while ofrmClientpositionWithBODTM just above is a
    ''' frmClientRealTime. Code that treats the two alike has to deal with two unrelated classes,
    ''' not one.
    ''' </summary>
    Public WithEvents ofrmCLPosnBODTM As New frmDevXReport
    ''' <summary>
    ''' Each dashboard field here has a class of its own. The pairs ending in New, such as
    ''' frmDashBoardCEO and frmDashBoardCEONew, are distinct types. Both constructors run at module
    ''' initialization whether or not a window is ever opened.
    ''' </summary>
    Public WithEvents ofrmDashBoard As New frmDashBoard
    Public WithEvents ofrmCEODashBoard As New frmDashBoardCEO
    Public WithEvents ofrmCEODashBoardNew As New frmDashBoardCEONew
    Public WithEvents ofrmRMDashBoard As New frmRMDashBoard
    Public WithEvents ofrmRMDashBoardNew As New frmRMDashBoardNew
    Public WithEvents ofrmJobberDB As New frmJobberDashBoard

    ''' <summary>
    ''' Constructing a form does not display it. A window appears only when Show or ShowDialog is
    ''' called on the instance held in its field.
    ''' </summary>
    Public WithEvents ofrmKotClientsTO As New frmKotClientsTO
    Public WithEvents ofrmTradeReconcile As New frmTradeReconcile
    ''' <summary>
    ''' ofrmNBFCReport is a second frmTradeReconcile. What it shows depends on how callers set up
    ''' this instance, not on its class.
    ''' </summary>
    Public WithEvents ofrmNBFCReport As New frmTradeReconcile
    Public WithEvents ofrmSecurityMargin As New frmDevXReport
    Public WithEvents ofrmVenClientPosn As New frmDevXReport
    ''' <summary>
    ''' Module members can be used without the module name, so code in the xHawkEyeClient namespace
    ''' can read, show or replace any of these fields directly. Replacing one while its old window
    ''' is open leaves that window on screen with nothing in the module referring to it.
    ''' </summary>
    Public WithEvents oFrmAllPosn As New frmClientRealTime
    Public WithEvents oFrmAllCash As New frmClientRealTime
    Public WithEvents oFrmAllCashII As New frmClientRealTime
    Public WithEvents oFrmAllFno As New frmClientRealTime
    Public WithEvents oFrmAllMCXSXFno As New frmClientRealTime
    Public WithEvents oFrmAllIntra As New frmClientRealTime
    Public WithEvents oFrmAllIntraCash As New frmClientRealTime
    Public WithEvents oFrmAllIntraNse As New frmClientRealTime
    Public WithEvents oFrmAllIntraBse As New frmClientRealTime
    Public WithEvents oFrmAllIntraFNO As New frmClientRealTime
    ''' <summary>
    ''' oFrmAllFNOQty uses frmDevXReport, although its neighbours in this group are
    ''' frmClientRealTime.
    ''' </summary>
    Public WithEvents oFrmAllFNOQty As New frmDevXReport

    Public WithEvents oFrmAllMCXSXFNOQty As New frmClientRealTime
    Public WithEvents oFrmAllIntraMCXSXFNO As New frmClientRealTime
    Public WithEvents oFrmAllIntraQtyCash As New frmClientRealTime
    Public WithEvents oFrmAllIntraQtyMCXSXCash As New frmClientRealTime
    Public WithEvents oFrmAllIntraQtyFNO As New frmClientRealTime
    Public WithEvents oFrmAllIntraQtyMCXSXFNO As New frmClientRealTime
    ''' <summary>
    ''' oFrmAllCashQtyOld (frmClientRealTime) and oFrmAllCashQty (frmDevXReport) on the next line
    ''' are both constructed at initialization, even though they are different classes.
    ''' </summary>
    Public WithEvents oFrmAllCashQtyOld As New frmClientRealTime
    Public WithEvents oFrmAllCashQty As New frmDevXReport

    Public WithEvents oFrmARCashFNOReport As New frmClientRealTime
    Public WithEvents oFrmARAllSegmentPosnReport As New frmClientRealTime
    ''' <summary>
    ''' The arbitrage fields mix frmCombinedClPosition and frmClientRealTime instances. Code that
    ''' loops over them, or casts them, must test each field's actual type.
    ''' </summary>
    Public WithEvents oFrmArbitrageReport1 As New frmCombinedClPosition
    Public WithEvents oFrmArbitrageReportISectorWise As New frmCombinedClPosition
    Public WithEvents oFrmArbitrageReport2 As New frmClientRealTime
    Public WithEvents ofrmArbitrageReport3 As New frmCombinedClPosition
    Public WithEvents ofrmArbitrageCurr3 As New frmCombinedClPosition
    Public WithEvents oFrmArbitrageReport4 As New frmClientRealTime
    Public WithEvents oFrmArbitrageReport5 As New frmClientRealTime
    Public WithEvents oFrmArbitrageReport6 As New frmCombinedClPosition
    Public WithEvents ofrmGroupWiseArbitrageReport As New frmCombinedClPosition
    Public WithEvents oFrmDealerWiseNetPosnReport As New frmClientRealTime
    Public WithEvents ofrmOptionPremium As New frmClientRealTime
    Public WithEvents ofrmCashCollateralRep As New frmClientRealTime
    Public WithEvents ofrmFNOCollateralRep As New frmClientRealTime
    Public WithEvents oFrmCLIntraCashDealer As New frmClientRealTime
    Public WithEvents oFrmCLIntraFNODealer As New frmClientRealTime
    Public WithEvents oFrmCLIntraCombinedDealer As New frmClientRealTime
    Public WithEvents oFrmTerminalWiseCashSummary As New frmClientRealTime
    Public WithEvents oFrmTerminalWiseFNOSummary As New frmClientRealTime
    Public WithEvents oFrmTerminalWiseCombinedSummary As New frmClientRealTime
    Public WithEvents oFrmFRClPosnWithBOD As New frmClientRealTime
    Public WithEvents oFrmFRClPosnCash As New frmClientRealTime
    Public WithEvents oFrmFRClPosnFNO As New frmClientRealTime
    Public WithEvents oFrmFRIntraClPosnCash As New frmClientRealTime
    Public WithEvents oFrmFRIntraClPosnFNO As New frmClientRealTime
    Public WithEvents oFrmFRIntraClPosnCombined As New frmClientRealTime
    Public WithEvents oFrmFRNSECurrClPosnWithBOD As New frmDevXReport
    Public WithEvents oFrmFNOM2MSummaryVI As New frmDevXReport
    ''' <summary>
    ''' frmdevx2 is a different class from frmDevXReport. VB ignores letter case in identifiers, so
    ''' frmdevx2 and frmDevx2 would name one and the same type.
    ''' </summary>
    Public WithEvents oFrmAgeingReport As New frmdevx2
    Public WithEvents ofrmRelAnalysis As New frmDevXReport
    Public WithEvents oFrmXM2MReport As New frmClientRealTime
    Public WithEvents oFrmM2MFnoSummary As New frmClientRealTime
    Public WithEvents oFrmM2MFnoSummaryAnt As New frmClientRealTime
    Public WithEvents oFrmPhysicalDelivery As New frmCombinedClPosition

    ''' <summary>
    ''' oFrmM2MFnoSummaryV is a frmCombinedClPosition and oFrmFnom2msummaryVNew is a frmdevx2. Their
    ''' names are close but their classes are not, and each instance keeps its own state.
    ''' </summary>
    Public WithEvents oFrmM2MFnoSummaryV As New frmCombinedClPosition
    Public WithEvents oFrmDGCXSummaryI As New frmdevx2
    Public WithEvents oFrmDorlalixDueReport As New frmdevx2
    Public WithEvents oFrmFnom2msummaryVNew As New frmdevx2
    Public WithEvents oFrmMCXSXM2MFnoSummaryV As New frmCombinedClPosition
    Public WithEvents oFrmM2MBSEFnoSummaryV As New frmCombinedClPosition
    Public WithEvents oFrmFNOBSEM2MSummaryIII As New frmClientRealTime

    ''' <summary>
    ''' oFrmClientMargin is a frmDevXReport. The margin and SPAN fields after it are
    ''' frmClientRealTime.
    ''' </summary>
    Public WithEvents oFrmClientMargin As New frmDevXReport
    Public WithEvents oFrmClientWiseScripMargin As New frmClientRealTime
    Public WithEvents oFrmScripWiseMgn As New frmClientRealTime
    Public WithEvents oFrmMCXSXFNOScripWiseMgn As New frmClientRealTime
    Public WithEvents oFrmScripClMgn As New frmClientRealTime
    Public WithEvents oFrmMCXSXFNOScripClMgn As New frmClientRealTime
    Public WithEvents oFrmLatestSPAN As New frmClientRealTime
    Public WithEvents oFrmBSEFNOLatestSPAN As New frmClientRealTime
    Public WithEvents oFrmMCXSXFNOLatestSPAN As New frmClientRealTime
    Public WithEvents oFrmNetPosition As New frmClientRealTime
    Public WithEvents oFrmBrObligation As New frmClientRealTime
    Public WithEvents oFrmBseCashTrades As New frmClientRealTime
    Public WithEvents oFrmNseCashTrades As New frmClientRealTime
    Public WithEvents oFrmMCXSXCashTrades As New frmClientRealTime
    Public WithEvents oFrmSLBMTrades As New frmClientRealTime
    Public WithEvents oFrmNseFNOTrades As New frmClientRealTime
    Public WithEvents oFrmBseFNOTrades As New frmClientRealTime
    Public WithEvents oFrmMCXSXFNOTrades As New frmClientRealTime
    Public WithEvents oFrmHistory As New frmClientRealTime
    ''' <summary>
    ''' The frmTradeFile fields from here through ofrmFNOSummaryVenDetail are separate instances of
    ''' one class. Which file or detail a window holds is fixed only by how its own field is filled.
    ''' </summary>
    Public WithEvents oFrmHistoryDetails As New frmTradeFile
    Public WithEvents oFrmClientPosnHis As New frmTradeFile
    Public WithEvents ofrmTradeFile As New frmTradeFile
    Public WithEvents ofrmAZCat As New frmTradeFile
    Public WithEvents ofrmMarketWidePosnLimit1 As New frmTradeFile
    Public WithEvents ofrmALMM2MSumm As New frmTradeFile

    Public WithEvents ofrmFNOSummaryDetail As New frmTradeFile
    Public WithEvents ofrmFNOSummaryAntDetail As New frmTradeFile
    Public WithEvents ofrmFNOSummaryVenDetail As New frmTradeFile


    ''' <summary>
    ''' A form shown with ShowDialog is hidden when it closes, not disposed. Its controls and
    ''' properties can therefore still be read afterwards, which a form opened with Show does not
    ''' allow.
    ''' </summary>
    Public WithEvents objfrmLogin As New frmClientLoginNew

    ''' <summary>
    ''' ofrmOverallCashQty and ofrmtotalNSEFNOQty are frmClientRealTime instances. They are separate
    ''' from the frmCombinedClPosition quantity windows declared further down.
    ''' </summary>
    Public WithEvents ofrmOverallCashQty As New frmClientRealTime
    Public WithEvents ofrmtotalNSEFNOQty As New frmClientRealTime

    Public WithEvents ofrmTrdWTPANNo As New frmClientRealTime
    Public WithEvents ofrmNewClient As New frmClientRealTime
    Public WithEvents ofrmMarketWidePosnLimit As New frmClientRealTime
    Public WithEvents ofrmTradingMemberPosnLimit As New frmClientRealTime
    Public WithEvents ofrmClientWisePosnLimit As New frmClientRealTime
    Public WithEvents ofrmTradingMemberI As New frmClientRealTime
    Public WithEvents ofrmTradingMemberII As New frmClientRealTime
    Public WithEvents ofrmTradingMemberIII As New frmClientRealTime
    Public WithEvents ofrmTotalBSECashQty As New frmClientRealTime
    Public WithEvents ofrmTotalNSECashQty As New frmClientRealTime

    Public WithEvents ofrmTBSECashTO As New frmClientRealTime
    Public WithEvents ofrmTNSECashTO As New frmClientRealTime
    Public WithEvents ofrmMCXSXCashTO As New frmClientRealTime
    Public WithEvents ofrmOverallCashTO As New frmClientRealTime
    Public WithEvents ofrmScripWiseCombinedTO As New frmClientRealTime
    Public WithEvents ofrmTotalTurnover As New frmClientRealTime

    Public WithEvents ofrmTNSEFNOTO As New frmClientRealTime
    Public WithEvents ofrmMCXSXFNOTO As New frmClientRealTime
    Public WithEvents ofrmCurrTurnOver As New frmClientRealTime
    Public WithEvents ofrmCommTurnOver As New frmClientRealTime

    ''' <summary>
    ''' The empty parentheses on these lines change nothing. New frmClientRealTime() and New
    ''' frmClientRealTime both call the same parameterless constructor.
    ''' </summary>
    Public WithEvents ofrmRejTrd As New frmClientRealTime()
    Public WithEvents ofrmCanTrd As New frmClientRealTime()
    Public WithEvents ofrmModTrd As New frmClientRealTime()
    Public WithEvents ofrmRejFTrd As New frmClientRealTime()
    Public WithEvents ofrmCanFTrd As New frmClientRealTime()
    Public WithEvents ofrmModFTrd As New frmClientRealTime()
    Public WithEvents ofrmGiveUpApp As New frmClientRealTime()
    Public WithEvents ofrmGiveUpRej As New frmClientRealTime()
    Public WithEvents ofrmCustBCTrades As New frmClientRealTime()
    Public WithEvents ofrmCustNCTrades As New frmClientRealTime()
    Public WithEvents ofrmCustMCXSXCashTrades As New frmClientRealTime()
    Public WithEvents ofrmCustNDTrades As New frmClientRealTime()
    Public WithEvents ofrmCustBDTrades As New frmClientRealTime()
    Public WithEvents oFrmCustMCXSXFNOTrades As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverBCash As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverMCX As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverMCXCurr As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverNSECurr As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverCombinedCurr As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverNCDEX As New frmClientRealTime()
    Public WithEvents oFrmClwiseCombinedCommTOver As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverNCash As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverMCXSXCash As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverCash As New frmClientRealTime()
    Public WithEvents oFrmCLwiseTOverFNO As New frmClientRealTime()
    Public WithEvents oFrmCLwiseTOverMCXSXFNO As New frmClientRealTime()
    Public WithEvents oFrmCLwiseTOverCombined As New frmClientRealTime()
    Public WithEvents oFrmClwiseTOverSPOT As New frmClientRealTime()
    ''' <summary>
    ''' oFrmZoneRemarks is the one frmZoneRemarks instance among the turnover windows around it.
    ''' </summary>
    Public WithEvents oFrmZoneRemarks As New frmZoneRemarks()
    Public WithEvents oFrmTMBSECashTO As New frmClientRealTime()
    Public WithEvents oFrmTMNSECashTO As New frmClientRealTime()
    Public WithEvents oFrmTMNSEFNOTO As New frmClientRealTime()
    Public WithEvents oFrmTMMCXSXCashTO As New frmClientRealTime()
    Public WithEvents oFrmTMMCXSXFNOTO As New frmClientRealTime()
    Public WithEvents oFrmTMOverallCashTO As New frmClientRealTime()
    Public WithEvents oFrmTMCombinedTO As New frmClientRealTime()
    Public WithEvents oFrmTMNSECurrTO As New frmClientRealTime()
    Public WithEvents oFrmTMMCXCurrTO As New frmClientRealTime()
    Public WithEvents oFrmTMMCXCommTO As New frmClientRealTime()
    Public WithEvents oFrmTMNCDEXCommTO As New frmClientRealTime()
    Public WithEvents oFrmGrpwiseTOverBCash As New frmClientRealTime()
    Public WithEvents oFrmGrpwiseTOverNCash As New frmClientRealTime()
    Public WithEvents oFrmGrpwiseTOverMCXSXCash As New frmClientRealTime()
    Public WithEvents oFrmGrpwiseTOverNFNO As New frmClientRealTime()
    Public WithEvents oFrmGrpwiseTOverMCXSXFNO As New frmClientRealTime()
    Public WithEvents oFrmGrpwiseTOverOCash As New frmClientRealTime()
    Public WithEvents oFrmGrpwiseTOverCombined As New frmClientRealTime()
    Public WithEvents oFrmBranchWiseMCXCommodityTurnOver As New frmClientRealTime()
    Public WithEvents oFrmBranchWiseNCDEXCommodityTurnOver As New frmClientRealTime()
    Public WithEvents oFrmBranchWiseMCXNCDEXCommodityTurnOver As New frmClientRealTime()
    Public WithEvents ofrmBCashSumm As New frmClientRealTime()
    Public WithEvents ofrmNCashSumm As New frmClientRealTime()
    Public WithEvents ofrmNBCashSumm As New frmClientRealTime()
    Public WithEvents ofrmScripwiseCashSumm As New frmClientRealTime()
    ''' <summary>
    ''' frmDailyAlerts is a different class from frmAlertsGeneration at the top of the module. The
    ''' two alert windows have separate instances and separate events.
    ''' </summary>
    Public WithEvents ofrmDailyAlerts As New frmDailyAlerts()
    Public WithEvents ofrmNFNOSumm As New frmClientRealTime()
    Public WithEvents ofrmCombinedSumm As New frmClientRealTime()
    Public WithEvents ofrmBCashTerminal As New frmClientRealTime()
    Public WithEvents ofrmNCashTerminal As New frmClientRealTime()
    Public WithEvents ofrmMCXSXCashTerminal As New frmClientRealTime()
    Public WithEvents ofrmNBCashTerminal As New frmClientRealTime()
    Public WithEvents ofrmNFNOTerminal As New frmClientRealTime()
    Public WithEvents ofrmMCXSXFNOTerminal As New frmClientRealTime()
    Public WithEvents ofrmCombinedTerminal As New frmClientRealTime()
    Public WithEvents ofrmCLWiseBCashTerminal As New frmClientRealTime()
    Public WithEvents ofrmCLWiseNCashTerminal As New frmClientRealTime()
    Public WithEvents ofrmCLWiseMCXSXCashTerminal As New frmClientRealTime()
    Public WithEvents ofrmCLWiseNFNOTerminal As New frmClientRealTime()
    Public WithEvents ofrmCLWiseMCXSXFNOTerminal As New frmClientRealTime()
    Public WithEvents ofrmCLWiseCashPL As New frmClientRealTime()
    Public WithEvents ofrmCLWiseFNOPL As New frmClientRealTime()
    Public WithEvents ofrmCLWiseCFPL As New frmClientRealTime()
    ''' <summary>
    ''' The branch-wise summary fields use frmCombinedClPosition, while the client-wise P&amp;L
    ''' fields just above use frmClientRealTime.
    ''' </summary>
    Public WithEvents ofrmBrWiseCashSummary As New frmCombinedClPosition()
    Public WithEvents ofrmBrWiseFNOSummary As New frmCombinedClPosition()
    Public WithEvents ofrmBrWiseMCXSXFNOSummary As New frmCombinedClPosition()
    Public WithEvents ofrmBrWiseFNOM2MSummary As New frmCombinedClPosition()
    ''' <summary>
    ''' ofrmNetPositionSymbolWise is a frmNetPositionSymbolWise. oFrmNetPosition, declared earlier,
    ''' is a frmClientRealTime, so the two net-position windows share no code path through their
    ''' class.
    ''' </summary>
    Public WithEvents ofrmNetPositionSymbolWise As New frmNetPositionSymbolWise()

    Public WithEvents ofrmClientExchSummary As New frmCombinedClPosition
    Public WithEvents oFrmLongShort As New frmClientRealTime

    Public WithEvents oFrmMCXSXLongShort As New frmClientRealTime
    Public WithEvents oFrmLongShortScrip As New frmClientRealTime
    Public WithEvents oFrmMCXSXLongShortScrip As New frmClientRealTime
    Public WithEvents oFrmOurMktPosnCash As New frmClientRealTime
    Public WithEvents oFrmOurMktPosnMCXSXCash As New frmClientRealTime
    Public WithEvents oFrmOurMktPosnFNO As New frmClientRealTime
    Public WithEvents oFrmOurMktPosnMCXSXFNO As New frmClientRealTime
    Public WithEvents oFrmOurMktPosnMCX As New frmClientRealTime
    Public WithEvents oFrmOurMktPosnNCDEX As New frmClientRealTime
    Public WithEvents ofrmBulkDeal As New frmClientRealTime
    ''' <summary>
    ''' The cross-trade and self-trade fields for each segment are separate frmCombinedClPosition
    ''' instances. Closing one after Show disposes only that instance.
    ''' </summary>
    Public WithEvents ofrmCrossTrades As New frmCombinedClPosition
    Public WithEvents ofrmSelfTrades As New frmCombinedClPosition
    Public WithEvents ofrmCommCrossTrades As New frmCombinedClPosition

    Public WithEvents ofrmCommSelfTrades As New frmCombinedClPosition
    Public WithEvents ofrmStakeReport As New frmClientRealTime
    Public WithEvents ofrmFirstTrade As New frmClientRealTime
    Public WithEvents ofrmCurrCrossTrades As New frmCombinedClPosition
    Public WithEvents ofrmCurrSelfTrades As New frmCombinedClPosition
    Public WithEvents ofrmIlliquidScrips As New frmClientRealTime
    Public WithEvents ofrmTradesDifference As New frmClientRealTime
    Public WithEvents ofrmIlliquidScripsTrades As New frmClientRealTime
    Public WithEvents ofrmIlliquidScripsummary As New frmCombinedClPosition

    Public WithEvents ofrmIlliquidScripsNSE As New frmClientRealTime
    Public WithEvents ofrmIlliquidScripsMCXSX As New frmClientRealTime
    Public WithEvents ofrmBanScrips As New frmClientRealTime
    Public WithEvents ofrmMCXSXBanScrips As New frmClientRealTime
    Public WithEvents ofrmBanScripsTrades As New frmClientRealTime
    Public WithEvents ofrmMCXSXBanScripsTrades As New frmClientRealTime
    Public WithEvents ofrmBanScripsummary As New frmClientRealTime
    Public WithEvents ofrmMCXSXBanScripsummary As New frmClientRealTime
    Public WithEvents ofrmBSEGrpWiseCashQty As New frmCombinedClPosition
    Public WithEvents ofrmBrWiseLedBalHistory As New frmCombinedClPosition
    Public WithEvents ofrmCurrBrWiseLedBalHistory As New frmCombinedClPosition
    Public WithEvents ofrmMCXCurrBrWiseLedBalHistory As New frmCombinedClPosition
    Public WithEvents ofrmMCXBrWiseLedBalHistory As New frmCombinedClPosition
    Public WithEvents ofrmNCDEXBrWiseLedBalHistory As New frmCombinedClPosition
    Public WithEvents ofrmCircuitObservation As New frmCombinedClPosition
    Public WithEvents ofrmCircuitObservationII As New frmCombinedClPosition
    ''' <summary>
    ''' ofrmCircuitObservation2 is a frmdevx2, while ofrmCircuitObservation and
    ''' ofrmCircuitObservationII are frmCombinedClPosition.
    ''' </summary>
    Public WithEvents ofrmCircuitObservation2 As New frmdevx2
    Public WithEvents ofrmClientLedBalHistory As New frmClientRealTime
    Public WithEvents ofrmCurrClientLedBalHistory As New frmClientRealTime
    Public WithEvents ofrmMCXCurrClientLedBalHistory As New frmClientRealTime
    Public WithEvents ofrmMCXClientLedBalHistory As New frmClientRealTime
    Public WithEvents ofrmNCDEXClientLedBalHistory As New frmClientRealTime
    Public WithEvents ofrmClientPosnHistory As New frmClientRealTime
    Public WithEvents ofrmNseCurrClientPosnHistory As New frmClientRealTime
    Public WithEvents ofrmMCXCurrClientPosnHistory As New frmClientRealTime
    Public WithEvents ofrmMCXClientPosnHistory As New frmClientRealTime
    Public WithEvents ofrmNCDEXClientPosnHistory As New frmClientRealTime
    Public WithEvents ofrmOpenInterest As New frmClientRealTime
    Public WithEvents ofrmClientData As New frmClientRealTime
    Public WithEvents oFrmALMSummaryReport As New frmClientRealTime
    ''' <summary>
    ''' A separate instance from ofrmAboutUS further down; the two don't share state. Also not
    ''' WithEvents, so its events need AddHandler.
    ''' </summary>
    Public g_oFrmAboutUs As New frmAboutUs
    ''' <summary>
    ''' The combined-position and quantity fields from here on are frmCombinedClPosition instances,
    ''' all built during module initialization along with everything above.
    ''' </summary>
    Public WithEvents ofrmCombinedCLPosn As New frmCombinedClPosition
    Public WithEvents ofrmCombinedFNOQty As New frmCombinedClPosition
    Public WithEvents ofrmCombinedMCXSXFNOQty As New frmCombinedClPosition
    Public WithEvents ofrmCombinedCashQty As New frmCombinedClPosition
    Public WithEvents ofrmCombinedMCXSXCashQty As New frmCombinedClPosition
    Public WithEvents ofrmFNOScripWiseMktPosn As New frmCombinedClPosition
    Public WithEvents ofrmScripAnalysis As New frmCombinedClPosition
    Public WithEvents ofrmFNOScripWiseData As New frmCombinedClPosition
    Public WithEvents ofrmCUClientPosnwithBOD As New frmClientRealTime
    Public WithEvents ofrmCUAllClBODPosn As New frmClientRealTime
    Public WithEvents ofrmCUNSECurrAllTrades As New frmClientRealTime
    Public WithEvents ofrmCUTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmCUClWiseTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmCUNSECurrSummary As New frmClientRealTime
    Public WithEvents ofrmCUClWiseNSECurrTrades As New frmClientRealTime
    ''' <summary>
    ''' The parentheses after frmCombinedClPosition make no difference. The same parameterless
    ''' constructor runs as on the lines without them.
    ''' </summary>
    Public WithEvents ofrmCUNSECurrM2MSummary As New frmCombinedClPosition()
    Public WithEvents ofrmCUMCXCurrM2MSummary As New frmCombinedClPosition()
    Public WithEvents ofrmCurrArbritageI As New frmCombinedClPosition
    Public WithEvents oFrmDebitDetailsNB As New frmCombinedClPosition
    Public WithEvents ofrmCombinedCashQtyDetails As New frmClientRealTime
    Public WithEvents ofrmBSESXm2msummary As New frmdevx2

    Public WithEvents ofrmMCXClPosnwithBOD As New frmClientRealTime
    Public WithEvents ofrmMCXAllClBODPosn As New frmClientRealTime
    Public WithEvents ofrmMCXAllTrades As New frmClientRealTime
    Public WithEvents ofrmMCXTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmMCXClWiseTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmMCXSummary As New frmClientRealTime
    Public WithEvents ofrmMCXClWiseTrades As New frmClientRealTime
    Public WithEvents ofrmCombinedScripWiseCommQty As New frmCombinedClPosition
    Public WithEvents ofrmDealerwiseCombinedCommScripQty As New frmCombinedClPosition
    Public WithEvents ofrmCombinedScripWiseCurrQty As New frmCombinedClPosition
    Public WithEvents ofrmElmeVexCommoditySummary As New frmClientRealTime
    Public WithEvents ofrmElmeVexCommoditySummaryII As New frmClientRealTime
    Public WithEvents ofrmKNAMCXSummary As New frmClientRealTime
    Public WithEvents ofrmMCXNCDEXSummary As New frmCombinedClPosition
    Public WithEvents ofrmAllCommoditySummary As New frmCombinedClPosition
    Public WithEvents ofrmSRECommodityMarginSummaryII As New frmCombinedClPosition
    Public WithEvents ofrmNSEMCXSummary As New frmCombinedClPosition
    Public WithEvents ofrmNSEBSESummary As New frmCombinedClPosition
    ''' <summary>
    ''' ofrmCommodityPosn and ofrmCommodityMargin are frmDevXReport, unlike the frmClientRealTime
    ''' and frmCombinedClPosition commodity windows around them.
    ''' </summary>
    Public WithEvents ofrmCommodityPosn As New frmDevXReport
    Public WithEvents ofrmCommodityMargin As New frmDevXReport

    Public WithEvents ofrmNCDEXClPosnwithBOD As New frmClientRealTime
    Public WithEvents ofrmNCDEXAllClBODPosn As New frmClientRealTime
    Public WithEvents ofrmNCDEXClWiseTrades As New frmClientRealTime
    Public WithEvents ofrmNCDEXAllTrades As New frmClientRealTime
    Public WithEvents ofrmNCDEXTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmNCDEXClWiseTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmNCDEXSummary As New frmClientRealTime
    Public WithEvents ofrmCommCLIntradayCombined As New frmClientRealTime
    Public WithEvents ofrmDealerwiseClCombined As New frmClientRealTime
    Public WithEvents ofrmCommArbitrageReport3 As New frmCombinedClPosition
    Public WithEvents ofrmCommArbitrageReportI As New frmCombinedClPosition
    Public WithEvents ofrmCommBrWiseSummary As New frmCombinedClPosition
    Public WithEvents ofrmCurrBrWiseSummary As New frmCombinedClPosition

    Public WithEvents ofrmMCXCurrencyClPosnwithBOD As New frmClientRealTime
    Public WithEvents ofrmMCXCurrencyAllClBODPosn As New frmClientRealTime
    Public WithEvents ofrmMCXCurrencyAllTrades As New frmClientRealTime
    Public WithEvents ofrmMCXCurrencyTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmMCXCurrencyClWiseTerminalSummary As New frmClientRealTime
    Public WithEvents ofrmMCXCurrencyClWiseTrades As New frmClientRealTime
    Public WithEvents ofrmMCXCurrencySummary As New frmClientRealTime

    ''' <summary>
    ''' The server, log and help windows that follow are built at module initialization too. Any of
    ''' them can be the constructor whose exception makes the module unusable.
    ''' </summary>
    Public WithEvents ofrmServerDetail As New frmServerDetail
    ''' <summary>
    ''' Because this field is WithEvents, Handles clauses can name ofrmAboutUS. They cannot name
    ''' g_oFrmAboutUs.
    ''' </summary>
    Public WithEvents ofrmAboutUS As New frmAboutUs
    ''' <summary>
    ''' ofrmServerLog and ofrmErrorLog are two frmLog instances. What separates them is how each
    ''' field is filled, not their class.
    ''' </summary>
    Public WithEvents ofrmServerLog As New frmLog
    Public WithEvents ofrmErrorLog As New frmLog
    Public WithEvents ofrmShortCutKeys As New frmShortCutKeys
    Public WithEvents ofrmClientRemark As New frmClientRemark
    ''' <summary>
    ''' ofrmFundUtilization and ofrmVenClientRemark below are further frmClientRemark instances.
    ''' Each keeps its own state apart from ofrmClientRemark.
    ''' </summary>
    Public WithEvents ofrmFundUtilization As New frmClientRemark
    ''' <summary>
    ''' The xMail qualifier names the namespace frmEmail is taken from. The field is still
    ''' constructed here with the others.
    ''' </summary>
    Public WithEvents ofrmMail As New xMail.frmEmail
    Public WithEvents ofrmStockUpdate As New frmStockUpdate
    Public WithEvents ofrmAntimoneyLaundering As New frmAntimoneyLaundering
    Public WithEvents ofrmPMLAReport As New frmAntimoneyLaundering
    Public WithEvents ofrmBillDetails As New frmBillDetails
    ''' <summary>
    ''' frmMnukeyNew is used as it stands. The field is WithEvents, so Handles clauses can target
    ''' it.
    ''' </summary>
    Public WithEvents oFrmUserDefinedControls As New frmMnukeyNew
    ''' <summary>
    ''' g_objFrmLoadMasters is not WithEvents, so no Handles clause can name it. Its events have to
    ''' be connected with AddHandler.
    ''' </summary>
    Public g_objFrmLoadMasters As New frmLoadMasters
    ''' <summary>
    ''' ofrmM2MNewT7Details is another frmTradeFile instance, separate from the FNO summary detail
    ''' windows above.
    ''' </summary>
    Public WithEvents ofrmM2MNewT7Details As New frmTradeFile

    Public WithEvents ofrmNSEASMGSMReport As New frmCombinedClPosition
    Public WithEvents ofrmClientWiseScripWiseLongShort As New frmdevx2
    Public WithEvents ofrmScripWisePhysicalDeliveryReport As New frmdevx2
    Public WithEvents ofrmCASHNONCASHReport As New frmdevx2

    ''' <summary>
    ''' ofrmVENMARGINSHORTFALLNEWReport is a frmDevXReport. The frmClientRemark on the next line and
    ''' sVenSelectedClCode are declared beside it.
    ''' </summary>
    Public WithEvents ofrmVENMARGINSHORTFALLNEWReport As New frmDevXReport
    Public WithEvents ofrmVenClientRemark As New frmClientRemark
    ''' <summary>
    ''' Starts empty rather than Nothing, for the same reason as sSelectedClCode.
    ''' </summary>
    Public sVenSelectedClCode As String = ""
    ''' <summary>
    ''' The report fields from here to the end of the region mix frmDevXReport, frmdevx2 and
    ''' frmMarginCollateralSummary. Each is constructed at module initialization.
    ''' </summary>
    Public WithEvents ofrmTurnoverData_NewReport As New frmDevXReport
    Public WithEvents ofrmPaytmOnlineRiskReport As New frmdevx2
    Public WithEvents ofrmMarginCollateralSummary As New frmMarginCollateralSummary
    Public WithEvents ofrmRelianceClientRefNoReport As New frmDevXReport
    Public WithEvents ofrmCombinePeakMgnReport As New frmdevx2
    Public WithEvents ofrmLongShortRollOverReport As New frmdevx2
    Public WithEvents ofrmBlockingUnBlockingFileCreation As New frmDevXReport

#End Region

    ''' <summary>
    ''' These start as empty strings rather than Nothing, so string methods such as Trim or Length
    ''' work on them before anything has been selected.
    ''' </summary>
    Public sSelectedClCode As String = ""
    ''' <summary>
    ''' With VB's = operator, an empty string and Nothing compare equal. String.Equals and instance
    ''' methods do not treat them that way.
    ''' </summary>
    Public sSelectedScripCode As String = ""
    Public sSelectedScripName As String = ""
    Public sBillDetails As String = ""

    ''' <summary>
    ''' A Boolean field is already False by default, so this initializer only spells out the
    ''' starting value.
    ''' </summary>
    Public bHasWrapper As Boolean = False

#Region "Global Variable Declarations"

    ''' <summary>
    ''' Holds "" until assigned. Any code that reads it before then gets an empty string, not
    ''' Nothing.
    ''' </summary>
    Public g_sSERVERIP As String = ""

    ''' <summary>
    ''' Private Dim is plain Private. It can be seen from every partial part of this module, but
    ''' from nowhere else.
    ''' </summary>
    Private Dim g_server2 As String

    ''' <summary>
    ''' Private, so code outside this module can reach the value only through members of the module.
    ''' </summary>
    Private _g_sLoginId As String = ""

    ''' <summary>
    ''' Starts at 0 until code assigns a value.
    ''' </summary>
    Public stallclReqFilter As Integer = 0
    Public g_sEntityType As String = ""
    ''' <summary>
    ''' The time is kept as text, not as a DateTime. Comparing or sorting it goes character by
    ''' character unless it is parsed first.
    ''' </summary>
    Public g_sServerLoginTime As String = ""

    ''' <summary>
    ''' Starts at 1 because 1 leaves a number unchanged when it divides: an amount of 2500 divided
    ''' before any other value is set stays 2500. A 0 here would give Infinity with / and a
    ''' DivideByZeroException with \. The type is Int64 despite the i prefix.
    ''' </summary>
    Public g_iAmtDivideFactor As Int64 = 1
    Public g_iLastRefreshValue As Integer = 0
    ''' <summary>
    ''' Int64 rather than Integer, like g_iAmtDivideFactor.
    ''' </summary>
    Public g_iColorFormat As Int64 = 0
    ''' <summary>
    ''' One list shared by the whole process. ArrayList stores Object, so items need a cast when
    ''' read back, and it has no locking of its own for use from several threads.
    ''' </summary>
    Public Dim arrRemarks As New System.Collections.ArrayList()
    Public g_iNegativeFormat As Integer = 0
    ''' <summary>
    ''' g_iDeciWOFormat and g_iAudio are Booleans despite the i prefix. Treat them as True/False,
    ''' not as numbers.
    ''' </summary>
    Public g_iDeciWOFormat As Boolean = False
    Public g_iAudio As Boolean = False
    ''' <summary>
    ''' Both SMS length fields are Int64. Passing them where an Integer is expected narrows the
    ''' value, and with Option Strict Off that conversion is implicit and throws OverflowException
    ''' above Integer.MaxValue.
    ''' </summary>
    Public g_iSMSlength As Int64 = 0
    Public g_iOpBellSMSlength As Int64 = 0
    ''' <summary>
    ''' These strings start empty until filled, so Trim or Length can be called on them at any time.
    ''' </summary>
    Public g_sBranchId As String = ""
    Public g_sClientType As String = ""
    Public g_sClientName As String = ""

    Public g_bCalcOptionPL As Boolean = False
    Public g_sWebURL As String = ""
    ''' <summary>
    ''' Boolean despite the i prefix, and False until set.
    ''' </summary>
    Public g_iAutoBCastReq As Boolean = False
    ''' <summary>
    ''' Int32 is the same type as Integer. Both scan limits are 0 until assigned.
    ''' </summary>
    Public g_iNoofScansAllowedEQ As Int32 = 0
    Public g_iNoofScansAllowedComm As Int32 = 0
    Public g_bArbitragePriviNexFile As Boolean = False
#End Region

#Region "DataTable Variable Declarations"

    ''' <summary>
    ''' All of these stay Nothing until assigned. Reading Rows or calling Select on one before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Public dtUserData As DataTable = Nothing
    Public dtEntityData As DataTable = Nothing
    Public dtRightsData As DataTable = Nothing
    Public dtCID As DataTable = Nothing
    Public dtBranchDetails As DataTable = Nothing
    Public dtProducts As DataTable = Nothing
    Public dtStatus As DataTable = Nothing

    ''' <summary>
    ''' Assigning a new DataTable to one of these fields replaces only the reference. Code that kept
    ''' the old table, such as a grid bound to it, goes on seeing the old rows.
    ''' </summary>
    Public dtSearchResult As DataTable = Nothing

#End Region

#Region "Global Constants"

    ''' <summary>
    ''' These are fields, not Const, despite the region name. Any code can reassign them at run
    ''' time, and they can't appear where VB needs a constant, such as another Const or an Optional
    ''' parameter default.
    ''' </summary>
    Public g_sHAWKEYESERVER As String = "S"
    ''' <summary>
    ''' "S" and "B" differ, so a value compared against both can match at most one of them.
    ''' </summary>
    Public g_sBROADSERVER As String = "B"

    ''' <summary>
    ''' Stays False until code sets it.
    ''' </summary>
    Public g_bServerConnected As Boolean = False

    ''' <summary>
    ''' Public despite the m_ prefix, and 0 until assigned.
    ''' </summary>
    Public m_iSERVERTimeInterval As Integer = 0

    ''' <summary>
    ''' On its own, a path starting with a backslash is rooted at the current drive, so "\Logs" by
    ''' itself would resolve to something like C:\Logs. It only points under the application folder
    ''' once it is joined to StartupPath.
    ''' </summary>
    Public g_sLogdirectoryName As String = "\Logs"
    ''' <summary>
    ''' Field initializers in a module run in declaration order, so g_sLogdirectoryName must stay
    ''' declared above this line. If it were declared below, it would still be Nothing here, and the
    ''' concatenation would yield StartupPath alone. StartupPath has no trailing separator, so the
    ''' leading backslash in the name supplies it: a startup folder of C:\App gives C:\App\Logs.
    ''' </summary>
    Public g_sLogdirectory As String = System.Windows.Forms.Application.StartupPath + g_sLogdirectoryName
    ''' <summary>
    ''' Relative, unlike g_sLogdirectory, so where it points depends on what it is joined to. The
    ''' trailing backslash lets a file name be appended directly.
    ''' </summary>
    Public g_SettingsDirectory As String = "Settings\"
    ''' <summary>
    ''' The date is taken once, when the module initializes, so a session running past midnight
    ''' keeps the start day's name. yyyyMMdd gives eight digits, year first, so these names sort in
    ''' date order.
    ''' </summary>
    Public g_sErrLogfile As String = "ErrLog" & Format(Now(), "yyyyMMdd") & ".txt"
    ''' <summary>
    ''' Rebuilds the folder and the dated name from the same parts instead of reusing
    ''' g_sLogdirectory and g_sErrLogfile, so a change to either must be repeated here. Now() is
    ''' read separately from the one in g_sErrLogfile, so the two dates differ if initialization
    ''' runs across midnight.
    ''' </summary>
    Public g_sErrLogfileName As String = System.Windows.Forms.Application.StartupPath + g_sLogdirectoryName & "\ErrLog" & Format(Now(), "yyyyMMdd") & ".txt"

#End Region

End Module
End Namespace
