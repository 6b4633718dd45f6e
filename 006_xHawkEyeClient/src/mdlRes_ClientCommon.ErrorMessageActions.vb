' Routes one ErrorMessage to wherever its code belongs: a report window, the activity log, a
' ClearRiskyClient call on a client window, or ProcessDynamicReport. A single Select Case on MsgCd
' picks the target. Most arms trim the text and pass it, with a form variable, to ShowErrMsg.
' Guarded arms first check that the form variable is set and not disposed, then call the form's
' own ShowErrMsg or mdlCommon.ShowErrMsg. The form variables are shared fields read at call time,
' so the window that receives the text depends on which forms other code has opened or closed.
' Unmatched codes end in a MsgBox, and any exception is logged through ErrorLog_Common instead of
' reaching the caller.
Option Strict Off
Option Explicit On

Imports UTIL.mdlLog
Imports xCommonStruct.Custom
Imports xCommonStruct.mdlStructures1
Imports System.Reflection
Imports xHawkEyeClient.xHawkEyeClient
Imports xHawkEyeStructures.xHawkeyeStructures
Imports xHawkEyeStructures.mdlStructures
Namespace xHawkEyeClient
Partial Public Module mdlRes_ClientCommon

   ''' <summary>
   ''' The method returns nothing; its only effect is on a window, the activity log or a message
   ''' box. MsgCd chooses the arm and ErrorMessage supplies the text. Only the
   ''' OnlineMonitorCommodity arm reads seg. Because the Catch turns every failure into a log entry,
   ''' a caller cannot tell from the call whether the text was actually shown.
   ''' </summary>
   Public Sub PerformErrorAction(ByVal oErrorMessage As ErrorMessage)
      ' The Try covers the whole dispatch. An exception from any display call, or from Trim on a
      ' Nothing message text, ends the method at the Catch, and no other arm is tried.
      Try
         ' MsgCd is evaluated once and compared with the Case lists from top to bottom. The first
         ' list that contains the value wins, and no later arm runs, because Select Case has no
         ' fall-through. That is why shared routes are written as comma lists in one arm rather
         ' than as stacked Case lines. A list may mix named codes, bare numbers and inclusive To
         ' ranges.
         Select Case oErrorMessage.MsgCd
            Case MessageCodes.BOFOACommitRemarks
               ' BOFOACommitRemarks here and FOAllSegCommitRemarks in the next arm both reach
               ' oFrmDisplayDataSms. Trim removes whitespace at both ends, including a trailing
               ' carriage return and line feed, so "  No rows" followed by vbCrLf arrives as "No
               ' rows".
               ShowErrMsg(oFrmDisplayDataSms, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FOAllSegCommitRemarks
               ShowErrMsg(oFrmDisplayDataSms, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.PasswordChngErrMsg
               ' Unlike most arms, this one calls the password form's own ShowErrMsg rather than
               ' the module routine. The second If runs only when the first succeeds, so
               ' IsDisposed is never read on Nothing. Joining the two tests with And would
               ' evaluate both and throw a NullReferenceException when the form was never created.
               ' A disposed form keeps its reference after closing, which is why testing for
               ' Nothing alone would not be enough. If either test fails, the text is dropped
               ' without any message box.
               If IsNothing(objfrmChngPwd) = False Then If objfrmChngPwd.IsDisposed = False Then objfrmChngPwd.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ShowActivity
               ' ShowActivity receives the time of day in front of the trimmed text. At
               ' 14:05:09.1234567, a message " Ready " becomes "14:05:09.1234567: Ready".
               ' TimeSpan.ToString leaves out the fraction only when it is exactly zero, so the
               ' length of the prefix can vary.
               ShowActivity(Now.TimeOfDay.ToString & ": " & oErrorMessage.ErrorMessage.Trim, False, False)
            Case MessageCodes.ClientPositionMTMWithBOD
               ' From here on, each plain arm pairs one code, or a short list of codes, with one
               ' form variable. The arm itself never tests whether that variable is set. The
               ' guarded arms further down are the ones that make that test before calling.
               ShowErrMsg(ofrmCUClientPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALLCLBODPosn
               ShowErrMsg(ofrmCUAllClBODPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRALLTRADES
               ShowErrMsg(ofrmCUNSECurrAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRTERMINALSUMMARY
               ShowErrMsg(ofrmCUTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRCLWISETERMINALSUMMARY
               ShowErrMsg(ofrmCUClWiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRSUMMARY
               ShowErrMsg(ofrmCUNSECurrSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRCLWISETRADES
               ShowErrMsg(ofrmCUClWiseNSECurrTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRM2MSUMMARY, MessageCodes.BSECURRM2MSUMMARY
               ' NSECURRM2MSUMMARY and BSECURRM2MSUMMARY share ofrmBSESXm2msummary. The call
               ' passes only the text, not the code, so the window gets no indication of which of
               ' the two sent it.
               ShowErrMsg(ofrmBSESXm2msummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRSUMMARYNEW
               ' NSECURRSUMMARYNEW here and NSECURRSUMMARYNEW_BODWISE in the next arm both reach
               ' ofrmCUNSECurrM2MSummary through separate arms. While their values differ, merging
               ' them into one list would not change where either is routed.
               ShowErrMsg(ofrmCUNSECurrM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRSUMMARYNEW_BODWISE
               ShowErrMsg(ofrmCUNSECurrM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRM2MSummary, MessageCodes.MCXCURRSUMMARYNEW_BODWISE
               ' The MCX currency M2M summary code and its BOD-wise code both go to
               ' ofrmCUMCXCurrM2MSummary.
               ShowErrMsg(ofrmCUMCXCurrM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NFNOTERMINAL
               ShowErrMsg(ofrmNFNOTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXFNOTerminal
               ShowErrMsg(ofrmMCXSXFNOTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCLPOSNWITHBOD
               ShowErrMsg(ofrmMCXClPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXALLCLBODPOSN
               ShowErrMsg(ofrmMCXAllClBODPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCLWISETRADES
               ShowErrMsg(ofrmMCXClWiseTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.UCXCLWISETRADES
               ShowErrMsg(ofrmUCXClwiseTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.UCXALLTRADES
               ShowErrMsg(ofrmUCXAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.UCXTERMINALSUMMARY
               ShowErrMsg(ofrmUCXTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DGCXLATESTSPAN
               ' Routing follows this table, not the name prefixes: the DGCX-named span code is
               ' shown in the UCX-named span window.
               ShowErrMsg(ofrmUCXLatestSpan, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXALLTRADES
               ShowErrMsg(ofrmMCXAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BANCCOMCASHFNOTRD
               ' The commodity ban trades code and, further down, the ban summary code reach two
               ' different oFrmBanComm windows.
               ShowErrMsg(oFrmBanCommTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LiveMargin
               ' The three live-margin codes (plain, MCX and NCDEX) each have their own window.
               ShowErrMsg(ofrmLiveMargin, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXLiveMargin
               ShowErrMsg(ofrmMcxLiveMargin, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXLiveMargin
               ShowErrMsg(ofrmNcdexLiveMargin, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BANCCOMCASHFNOSUMM
               ShowErrMsg(oFrmBanCommSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCLWISETERMINALSUMMARY
               ShowErrMsg(ofrmMCXClWiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.UCXCLWISETERMINALSUMMARY
               ShowErrMsg(ofrmUCXClwiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXTERMINALSUMMARY
               ShowErrMsg(ofrmMCXTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSUMMARY
               ShowErrMsg(ofrmMCXSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.UCXSUMMARY
               ShowErrMsg(ofrmUCXSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DGCXCLIENTBYCLIENTREPORT
               ' DGCXCLIENTBYCLIENTREPORT is another cross-prefix route, to ofrmUCXClwiseTO.
               ShowErrMsg(ofrmUCXClwiseTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXMARGINSHORTFALL
               ShowErrMsg(ofrmMCXMarginShortfall, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrencyM2MReport
               ShowErrMsg(ofrmCurrencyM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ElmeVexCommoditySummary, MessageCodes.BangCommoditySummary
               ' ElmeVexCommoditySummary and BangCommoditySummary go to the combined scrip-wise
               ' commodity window. CombinedCommoditySummary, two arms below, goes to the
               ' ElmeVex-named window. Because the names are crossed, edit these arms by their
               ' target form, not by the code name.
               ShowErrMsg(ofrmCombinedScripWiseCommQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ElmeVexCurrencySummary, MessageCodes.BangCurrencySummary
               ' The currency counterparts of the pair above share ofrmCombinedScripWiseCurrQty.
               ShowErrMsg(ofrmCombinedScripWiseCurrQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCommoditySummary
               ShowErrMsg(ofrmElmeVexCommoditySummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCommoditySummaryII
               ' The II variant has its own window, separate from ofrmElmeVexCommoditySummary
               ' above.
               ShowErrMsg(ofrmElmeVexCommoditySummaryII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MINEZOCommModel
               ' MINEZOCommModel is shown in ofrmKNAMCXSummary. MINEZOCommodityMarginReport, in
               ' the next arm, has its own MINEZO window.
               ShowErrMsg(ofrmKNAMCXSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MINEZOCommodityMarginReport
               ShowErrMsg(ofrmMINEZOCommodityMarginReport, oErrorMessage.ErrorMessage.Trim)
            ' Codes MCXNCDEXSummary and MCXNCDEXSummaryDetails both reach ofrmMCXNCDEXSummary.
            Case MessageCodes.MCXNCDEXSummary, MessageCodes.MCXNCDEXSummaryDetails
               ShowErrMsg(ofrmMCXNCDEXSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseBseCommSummary, MessageCodes.NseBseCommSummaryDetails
               ' From here, many arms call mdlCommon.ShowErrMsg by its full name, while others
               ' write ShowErrMsg alone. The bare name is looked up first in this module,
               ' including its other Partial parts, and only then further out. The two spellings
               ' therefore reach the same routine only if no nearer ShowErrMsg is in scope. When
               ' editing an arm, keep the spelling it already uses.
               mdlCommon.ShowErrMsg(oFrmNseBseCommSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AllCommoditySummaryDetails, MessageCodes.AllCommoditySummary
               ' The detail code and the summary code share ofrmAllCommoditySummary, just as the
               ' NseBseComm pair above shares oFrmNseBseCommSummary.
               mdlCommon.ShowErrMsg(ofrmAllCommoditySummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Pledgereport
               mdlCommon.ShowErrMsg(g_ofrmPledgereport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Pledge1, MessageCodes.Pledge1Details
               ' Each pledge report takes its base code and its Details code, so Pledge1Details
               ' text goes to g_ofrmPledge1 and not to a separate details window.
               mdlCommon.ShowErrMsg(g_ofrmPledge1, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Pledge2, MessageCodes.Pledge2Details
               mdlCommon.ShowErrMsg(g_ofrmPledge2, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.PledgeReportI
               ' PledgeReportI and PledgeReportII each have a window of their own, distinct from
               ' g_ofrmPledgereport above.
               mdlCommon.ShowErrMsg(g_ofrmPledgeReportI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.PledgeReportII
               mdlCommon.ShowErrMsg(g_ofrmPledgereportII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BranchWiseTurnOver
               mdlCommon.ShowErrMsg(g_oFrmBranchwiseTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Report3
               mdlCommon.ShowErrMsg(g_oFrmReport3, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Report4
               ' Report4 uses ofrmReport4 while Report3 uses g_oFrmReport3. Report1, 2, 5, 6 and 7
               ' are routed much further down.
               mdlCommon.ShowErrMsg(ofrmReport4, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SquareOfReports
               mdlCommon.ShowErrMsg(g_oFrmSquareOfReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CONCommodityMarginSummary
               mdlCommon.ShowErrMsg(ofrmCONCommodityMarginSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommodityClientMarginReport, MessageCodes.CommodityClientSquareOffReport
               ' The client margin code and the square-off code share one back-office details
               ' window.
               mdlCommon.ShowErrMsg(ofrmCommodityClientBackOffDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommModifiedMCXTrades
               ShowErrMsg(ofrmCommModifiedMCXTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommModifiedNCDEXTrades
               ShowErrMsg(ofrmCommModifiedNCDEXTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrModifiedNSESXTrades
               ShowErrMsg(ofrmCurrModifiedNSESXTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrModifiedMCXSXTrades
               ShowErrMsg(ofrmCurrModifiedMCXSXTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommClientWisePosnLimit
               ShowErrMsg(ofrmCommClientWisePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ContractWisePosnLimit
               ' ContractWisePosnLimit uses the qualified mdlCommon call, while
               ' CurrContractWisePosnLimit in the next arm uses the bare name.
               mdlCommon.ShowErrMsg(ofrmContractWisePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrContractWisePosnLimit
               ShowErrMsg(oFrmCurrContactWisePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommModWisePosnLimit
               ' CommModWisePosnLimit is shown in ofrmMemberWisePosnLimit. The currency
               ' counterpart, two arms down, goes to oFrmCurrMemberWisePosnLimit.
               ShowErrMsg(ofrmMemberWisePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrModWisePosnLimit
               ShowErrMsg(oFrmCurrMemberWisePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommLatestSPAN
               ShowErrMsg(ofrmMCXLatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommLatestSPANNEW
               ' The NEW code has its own window, so the old and new MCX span windows each receive
               ' only their own code.
               ShowErrMsg(ofrmMCXLatestSPANnew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrLatestSPAN
               ' Currency span codes are split by exchange: NSE here, BSE and MCXSX in the next
               ' two arms, each to its own window.
               mdlCommon.ShowErrMsg(ofrmNSECurrencyLatestSpan, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSECurrLatestSPAN
               ShowErrMsg(ofrmBSESXLatestSpan, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXCurrLatestSPAN
               ShowErrMsg(ofrmMCXCurrencyLatestSpan, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedClientPosition
               mdlCommon.ShowErrMsg(ofrmCombinedClientPosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DeliveryIntentionList
               mdlCommon.ShowErrMsg(ofrmDeliveryIntentionList, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GlobeCommodityM2MReport
               mdlCommon.ShowErrMsg(ofrmGlobeCommodityM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ShowTurnOverReport
               mdlCommon.ShowErrMsg(ofrmCommodityTMReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ShowTurnOverReportNew
               ' ShowTurnOverReport and ShowTurnOverReportNew go to two different windows. The _EQ
               ' and _CURR variants are routed much further down.
               mdlCommon.ShowErrMsg(oFrmCommodityTmReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXCLPOSNWITHBOD
               ' The NCDEX block maps client position, all-client position, client trades, all
               ' trades and the terminal summaries one-to-one. The two span codes and the
               ' shortfall code follow it.
               ShowErrMsg(ofrmNCDEXClPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXALLCLBODPOSN
               ShowErrMsg(ofrmNCDEXAllClBODPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXCLWISETRADES
               ShowErrMsg(ofrmNCDEXClWiseTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXALLTRADES
               ShowErrMsg(ofrmNCDEXAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXTERMINALSUMMARY
               ShowErrMsg(ofrmNCDEXTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXCLWISETERMINALSUMMARY
               ShowErrMsg(ofrmNCDEXClWiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXSUMMARY
               ShowErrMsg(ofrmNCDEXSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXLatestSPAN, MessageCodes.NCDEXLatestSPANUSINGTIER
               ' Both NCDEX span codes make two calls: the text goes first to the old span window,
               ' then to the new one. If the first call throws, the second is skipped and the
               ' Catch logs the failure.
               mdlCommon.ShowErrMsg(ofrmNCDEXLatestSPAN, oErrorMessage.ErrorMessage.Trim)
               mdlCommon.ShowErrMsg(ofrmNCDEXLatestSPANnew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECOMMLouBroLatestSpan
               ' The NSE and BSE commodity span codes each reach their own new-style span window.
               mdlCommon.ShowErrMsg(ofrmNSECOMMLatestSPANnew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSECOMMLouBroLatestSpan
               mdlCommon.ShowErrMsg(ofrmBSECOMMLatestSPANnew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXMARGINSHORTFALL
               ShowErrMsg(ofrmNCDEXMarginShortfall, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXCLPOSNWITHBOD
               ' ICEX, ACE and SPOT below follow one shape. Each exchange has eight codes: client
               ' position, all-client position, client trades, all trades, client terminal
               ' summary, terminal summary, summary and latest span. Each code maps to its own
               ' window.
               ShowErrMsg(ofrmICEXCLPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXALLCLBODPOSN
               ShowErrMsg(ofrmICEXAllCLPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXCLWISETRADES
               ShowErrMsg(ofrmICEXClWiseTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXALLTRADES
               ShowErrMsg(ofrmICEXAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXCLWISETERMINALSUMMARY
               ShowErrMsg(ofrmICEXClWiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXTERMINALSUMMARY
               ShowErrMsg(ofrmICEXTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXSUMMARY
               ShowErrMsg(ofrmICEXSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ICEXLatestSPAN
               ShowErrMsg(ofrmICEXLatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACECLPOSNWITHBOD
               ShowErrMsg(ofrmACECLPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACEALLCLBODPOSN
               ShowErrMsg(ofrmACEAllCLPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACECLWISETRADES
               ShowErrMsg(ofrmACEClWiseTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACEALLTRADES
               ShowErrMsg(ofrmACEAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACECLWISETERMINALSUMMARY
               ShowErrMsg(ofrmACEClWiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACETERMINALSUMMARY
               ShowErrMsg(ofrmACETerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACESUMMARY
               ShowErrMsg(ofrmACESummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ACELatestSPAN
               ShowErrMsg(ofrmACELatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTCLPOSNWITHBOD
               ShowErrMsg(ofrmSPOTCLPosnWithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTALLCLBODPOSN
               ShowErrMsg(ofrmSPOTAllCLPosnWithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTLatestSPAN
               ShowErrMsg(ofrmSPOTLatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTCLWISETRADES
               ShowErrMsg(ofrmSPOTClWiseTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTALLTRADES
               ShowErrMsg(ofrmSPOTAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTCLWISETERMINALSUMMARY
               ShowErrMsg(ofrmSPOTClWiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTTERMINALSUMMARY
               ShowErrMsg(ofrmSPOTTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SPOTSUMMARY
               ShowErrMsg(ofrmSPOTSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommCLIntraCombined
               ' The commodity intraday-combined code and the dealer-wise combined code use
               ' qualified calls to separate windows.
               mdlCommon.ShowErrMsg(ofrmCommCLIntradayCombined, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DealerwiseClientCombined
               mdlCommon.ShowErrMsg(ofrmDealerwiseClCombined, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommArbitrageReport3Sell, MessageCodes.CommArbitrageReport3Buy
               ' The sell and buy arbitrage codes share one window. The call passes only the text,
               ' not the code, so the side is not passed along.
               mdlCommon.ShowErrMsg(ofrmCommArbitrageReport3, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BrWiseSumm, MessageCodes.BrWisecashSumm
               ' The branch-wise summary and branch-wise cash summary codes share a window. The
               ' currency pair in the next arm does the same.
               ShowErrMsg(ofrmCommBrWiseSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrBrWiseSumm, MessageCodes.CurrBrWiseCashSumm
               ShowErrMsg(ofrmCurrBrWiseSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRENCYCLPOSNWITHBOD
               ' The MCX currency block maps seven codes one-to-one to seven windows.
               ShowErrMsg(ofrmMCXCurrencyClPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRENCYALLCLBODPOSN
               ShowErrMsg(ofrmMCXCurrencyAllClBODPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRENCYALLTRADES
               ShowErrMsg(ofrmMCXCurrencyAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRENCYCLWISETRADES
               ShowErrMsg(ofrmMCXCurrencyClWiseTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRENCYTERMINALSUMMARY
               ShowErrMsg(ofrmMCXCurrencyTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRENCYCLWISETERMINALSUMMARY
               ShowErrMsg(ofrmMCXCurrencyClWiseTerminalSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCURRENCYSUMMARY
               ShowErrMsg(ofrmMCXCurrencySummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRNSECURRCLPOSNWITHBOD
               ' The FR-prefixed currency position codes here use qualified calls.
               mdlCommon.ShowErrMsg(oFrmFRNSECurrClPosnWithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRMCXCURRCLPOSNWITHBOD
               mdlCommon.ShowErrMsg(ofrmFRMCXCurrClPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommArbitrageReportISELL, MessageCodes.CommArbitrageReportIBUY
               mdlCommon.ShowErrMsg(ofrmCommArbitrageReportI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrArbitrageReportISELL, MessageCodes.CurrArbitrageReportIBUY
               ' The currency arbitrage sell and buy codes share one window, as the commodity pair
               ' in the previous arm does.
               mdlCommon.ShowErrMsg(ofrmCurrArbritageI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.hedge
               ' Identifiers in VB are not case-sensitive, so the lowercase hedge and hedgecur
               ' resolve like any other MessageCodes member.
               mdlCommon.ShowErrMsg(oFrmHedgeReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.hedgecur
               mdlCommon.ShowErrMsg(oFrmHedgeReportCur, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MONITERMARGIN
               mdlCommon.ShowErrMsg(oFrmCashMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LatestSPANRiskMargin
               ' LatestSPANRiskMargin, singular, goes to the currency span window.
               ' LatestSPANRiskMargins, plural, further down goes to oFrmLatestSPAN. The two names
               ' differ by one letter, so check which one a sender uses.
               ShowErrMsg(ofrmCurrencyLatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CONCurrencyMarginReport
               mdlCommon.ShowErrMsg(ofrmCONCurrencyMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrCombinedClPosition
               mdlCommon.ShowErrMsg(ofrmCurrCombinedClPosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPosition
               ' The net-position codes (plain, TM, New, BOD-wise, per exchange) each have their
               ' own window, except where an arm lists two codes or makes two calls.
               ShowErrMsg(ofrmClientpositionWithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionTM
               ShowErrMsg(ofrmClientpositionWithBODTM, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Stock_Pledge_Details, MessageCodes.Branch_Stock_Pledge_Details
               ' Both stock-pledge detail codes go to ofrmFundUtilization. The pledge-DB update
               ' code in the next arm has its own window.
               ShowErrMsg(ofrmFundUtilization, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Update_ClCode_Pledge_DB
               ShowErrMsg(ofrmStockUpdate, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionNew
               ShowErrMsg(ofrmClientpositionWithBODNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseCurrClientPositionwithBOD
               ' The NSE and BSE currency client-position codes are shown in the Comm-named
               ' windows ofrmNseCommClientPosition and ofrmBseCommClientPosition.
               ShowErrMsg(ofrmNseCommClientPosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCurrClientPositionwithBOD
               ShowErrMsg(ofrmBseCommClientPosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionNewBodWise
               ' ClientWiseNetPositionNewBodWise is sent to two windows in turn, UCX first and
               ' then MCX. A throw from the first call skips the second. ofrmUCXClPosnwithBOD also
               ' receives ClientWiseNetPositionNewBodWise_UCX a few arms down.
               ShowErrMsg(ofrmUCXClPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
               ShowErrMsg(ofrmMCXClpositionWithBODNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionNewMCXSXCurr
               ' ClientWiseNetPositionNewMCXSXCurr goes to the MCX branch-wise window.
               ' ClientWiseNetPositionNewBodWiseMcxSxCurr, further down, goes to
               ' ofrmMCXSXClpositionWithBODNew. The names are close, so match on the exact member.
               ShowErrMsg(ofrmMCXBRwiseCLPosnBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionNewBodWise_UCX
               ShowErrMsg(ofrmUCXClPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.dgcxClientposition
               ShowErrMsg(ofrmDGCXClientPosnBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionNewBodWiseNcdex
               ShowErrMsg(ofrmNCDEXClpositionWithBODNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionNewBodWiseNSECurr
               ShowErrMsg(ofrmNSESXClpositionWithBODNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCurrClientPositionwithBOD_BODWISE
               ' The BSE currency codes (client position, client trades, all-client position, all
               ' trades, terminal summary) each go to their own BSESX window.
               ShowErrMsg(ofrmBSESXClientPosnBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCurrClWiseTrade
               ShowErrMsg(ofrmBSESXClwiseTrade, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCurrAllClientPositionwithBOD_BODWISE
               ShowErrMsg(ofrmBSESXAllBSESXClientPosnBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCurrAllTrade
               ShowErrMsg(ofrmBSESXAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCurrTerminalSummary
               ShowErrMsg(ofrmBSESXTerminalWiseSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionNewBodWiseMcxSxCurr
               ShowErrMsg(ofrmMCXSXClpositionWithBODNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseNetPositionTMwithAllSegments
               ShowErrMsg(ofrmClientpositionWithBODAllSegments, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseCashPosition
               ' The cash, SLBM and FNO position codes each pick their own window, with a separate
               ' New window wherever a New code exists.
               ShowErrMsg(ofrmClientpositionCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseCashPositionNew
               ShowErrMsg(ofrmClientpositionCashNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Clientposition_SLBM_Cash
               ShowErrMsg(ofrmClientpositionSLBM, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseFNOPosition
               ShowErrMsg(ofrmClientpositionFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseFNOPositionNew
               ShowErrMsg(ofrmClientpositionFNONew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayCombinedPosition
               ' The intraday position codes pair an old window and a New window for each product.
               ' The MCXSX COMM FNO code has a window of its own among them.
               ShowErrMsg(ofrmClientpositionIntraCombined, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayCombinedPositionNew
               ShowErrMsg(ofrmClpositionIntraCombinedNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayCashPosition
               ShowErrMsg(ofrmClientpositionIntraCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayCashPositionNew
               ShowErrMsg(ofrmClientpositionIntraCashNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayFNOPosition
               ShowErrMsg(ofrmClientpositionIntraFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayFNOPositionMCXSXCOMM
               ShowErrMsg(ofrmClientpositionIntraMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayFNOPositionNew
               ShowErrMsg(ofrmClientpositionIntraFNONew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayCashSegWisePosition
               ShowErrMsg(ofrmClientpositionIntraCashSegWise, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseIntradayCashSegWisePositionNew
               ShowErrMsg(ofrmClpositionIntraCashSegWiseNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientIntradayposition_Cash_EQTOFNO
               ShowErrMsg(oFrmcliwntexchfo, oErrorMessage.ErrorMessage.Trim)
            ' Twelve separate codes all feed ofrmClSnapShot.
            Case MessageCodes.CSS_ClientTradesResp, MessageCodes.CSS_ClientMarginResp, MessageCodes.CSS_ClientRTFNOResp, MessageCodes.CSS_ClientsDataResp, MessageCodes.CSS_ClientDetailResponse, MessageCodes.CSS_NCDEXclPosnwithBOD, MessageCodes.CSS_MCXClPosnwithBOD, MessageCodes.CSS_ClientInfoResp, MessageCodes.CSS_ClientRTCashResp, MessageCodes.CSS_ClPersonalDetResp, MessageCodes.CSS_HoldingPosn, MessageCodes.CSS_NakedSell
               ShowErrMsg(ofrmClSnapShot, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPosition
               ' oFrmAllPosn also receives ALLPOSN_MATCHWITH_CLAUSE44 near the end of the block.
               ShowErrMsg(oFrmAllPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPositionNew
               ShowErrMsg(ofrmAllPosnNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPositionNewOpenInterest
               ' The OpenInterest variant has its own window, ofrmAllPosnNew1, separate from
               ' ofrmAllPosnNew above.
               ShowErrMsg(ofrmAllPosnNew1, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPositionNew_MCXSXCurr
               ShowErrMsg(ofrmMCXAllPosnNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseCurrAllClientPositionwithBOD_BODWISE
               ' The NSE and BSE all-client BOD-wise codes go to Comm-named windows through
               ' qualified calls.
               mdlCommon.ShowErrMsg(oFrmNseCommAllClientPosnWithBodNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSECOMMAllClientPositionBODWISE
               mdlCommon.ShowErrMsg(oFrmBseCommAllClientPosnWithBodNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPositionJalbevik
               ShowErrMsg(ofrmJalbevikAllPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPositionNew_MCXSXCurrNew
               ' The MCXSXCurrNew code goes to an offline-named window, distinct from
               ' ofrmMCXAllPosnNew a few arms up.
               ShowErrMsg(ofrmMCXAllPosnNewoffline, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DGCXClientAllposition
               ShowErrMsg(ofrmDGCXAllClientPosnBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.UCXAllClientposition
               ShowErrMsg(ofrmUCXAllClientPosnBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPositionNew_NCDEX
               ShowErrMsg(ofrmNCDEXAllPosnNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXCurrMCX2NSECurr
               ' MCXSXCurrMCX2NSECurr is shown in the all-segment combined window.
               ShowErrMsg(ofrmAllSegCombinedReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllPositionNew_OnliySlb
               ShowErrMsg(ofrmNBFCAllPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllCashPosition, MessageCodes.ClientDayWiseAllCashPos
               ' Several arms from here pair a client-wise code with its day-wise twin, so both
               ' reach one window. This applies to cash, FNO quantity, and the intraday combined,
               ' cash, BSE, NSE and FNO windows.
               ShowErrMsg(oFrmAllCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllCashPositionII
               ShowErrMsg(oFrmAllCashII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllFNOPosition_ExcIntraday
               ShowErrMsg(oFrmAllFno, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllFNOPosition_MCXSXComm
               ShowErrMsg(oFrmAllMCXSXFno, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllFnoPosQty, MessageCodes.ClientDayWiseAllFNOPos
               ShowErrMsg(oFrmAllFNOQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllCashPositionQty
               ' oFrmAllCashQty is also reached by ALLCASH_QTY_DOESNTMATCH_CLAUSE_44 near the end.
               ShowErrMsg(oFrmAllCashQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllIntraCombPosn, MessageCodes.ClientDayWiseAllIntraCombPosn
               ShowErrMsg(oFrmAllIntra, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllIntracashPosn, MessageCodes.ClientDayWiseAllIntracashPosn
               ShowErrMsg(oFrmAllIntraCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllIntraBsePosn, MessageCodes.ClientDayWiseAllIntraBsePosn
               ShowErrMsg(oFrmAllIntraBse, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllIntraNsePosn, MessageCodes.ClientDayWiseAllIntraNsePosn
               ShowErrMsg(oFrmAllIntraNse, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllInrtraFnoPosn, MessageCodes.ClientDayWiseAllInrtraFnoPosn
               ShowErrMsg(oFrmAllIntraFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllIntraFnoPosn_MCXCommSX, MessageCodes.ClientAllIntraFnoPosn_DUALSX
               ' The MCX commodity SX intraday FNO code and the DUALSX one share the same window.
               ShowErrMsg(oFrmAllIntraMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AgeingReport, MessageCodes.AgeingReportNew
               ' Both ageing codes share oFrmAgeingReport.
               mdlCommon.ShowErrMsg(oFrmAgeingReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FATHERNAME
               ' FATHERNAME is shown in ofrmAntimoneyLaundering; this arm alone sets that route.
               mdlCommon.ShowErrMsg(ofrmAntimoneyLaundering, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OptionPremium
               ShowErrMsg(ofrmOptionPremium, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OptionPremiumNew
               ShowErrMsg(oFrmOptionPremiumNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CashCollateralReport
               ' The collateral codes map one-to-one. ShowComCashCollectedData, a few arms down,
               ' goes to the cash-holding detail window.
               ShowErrMsg(ofrmCashCollateralRep, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CashCollateralReportNew
               ShowErrMsg(ofrmCashCollateralRepNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CashCollateralDetail
               ShowErrMsg(ofrmCashCollateralDetail, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ShowComCashCollectedData
               ShowErrMsg(ofrmCashHoldingDetail, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FNOCollateralReport
               ShowErrMsg(ofrmFNOCollateralRep, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FNOCollateralReportNew
               ShowErrMsg(oFrmFNOCollateralReportNEW, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Inthemoneyoutthemoney_nsefno
               ' The in-the-money reports are split by exchange: nsefno to window I, bsefno to
               ' window II.
               ShowErrMsg(ofrmIntheMoneyOuttheMoneyI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Inthemoneyoutthemoney_bsefno
               ShowErrMsg(ofrmIntheMoneyOuttheMoneyII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientAllSegPosn
               ShowErrMsg(ofrmAllSegClientPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportCashFNO_ClientGroupWise
               ShowErrMsg(oFrmARCashFNOReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportClientGroupWise
               ShowErrMsg(oFrmArbitrageReport2, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportAllSeg_ClientGroupWise
               ShowErrMsg(oFrmARAllSegmentPosnReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ARReportNsefno, MessageCodes.ArbitrageReportNsefnoNew
               ' Both NSE FNO arbitrage codes reach oFrmArbitrageReport1. The two sector-wise
               ' codes in the next arm differ by an underscore and share the sector-wise window. A
               ' difference in case alone would not make them distinct names in VB.
               ShowErrMsg(oFrmArbitrageReport1, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportClientGroupWise_SectorWise_BULK, MessageCodes.ArbitrageReportClientGroupWise_SectorWiseBulk
               ShowErrMsg(oFrmArbitrageReportISectorWise, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EndRiskReport
               ' EndRiskReport is shown in the day-end margin window.
               mdlCommon.ShowErrMsg(ofrmDayEndMgnRep, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllFullQtyCashPosition, MessageCodes.ClientDayWiseAllFullQtyCashPositi
               ' The two full-quantity cash codes share oFrmAllIntraQtyCash. The MCXSX pairs and
               ' FNO pairs below follow the same shape of two codes per window.
               ShowErrMsg(oFrmAllIntraQtyCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AllCLIntraQtyMCXSXCashUni, MessageCodes.AllCLIntraQtyMCXSXCash
               ShowErrMsg(oFrmAllIntraQtyMCXSXCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseAllIntradayFullFnoQtyPosition, MessageCodes.ClientDayWiseFnoPos
               ShowErrMsg(oFrmAllIntraQtyFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AllCLIntraQtyMCXSXFNOUni, MessageCodes.AllCLIntraQtyMCXSXFNO
               ShowErrMsg(oFrmAllIntraQtyMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientCashIntraDayPosition
               ' The dealer intraday cash, FNO and combined codes, and then the terminal-wise
               ' summaries, each have one window.
               ShowErrMsg(oFrmCLIntraCashDealer, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientFNOIntraDayPosition
               ShowErrMsg(oFrmCLIntraFNODealer, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientCombinedIntraDayPosition
               ShowErrMsg(oFrmCLIntraCombinedDealer, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TerminalWiseCashSummary
               ShowErrMsg(oFrmTerminalWiseCashSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TerminalWiseFNOSummary
               ShowErrMsg(oFrmTerminalWiseFNOSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TerminalWiseCombinedSummary
               ShowErrMsg(oFrmTerminalWiseCombinedSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRClPosnWithBOD
               ' The FR-prefixed positions (BOD, cash, FNO and their three intraday variants) map
               ' six codes to six windows.
               ShowErrMsg(oFrmFRClPosnWithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRClPosnCash
               ShowErrMsg(oFrmFRClPosnCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRClPosnFNO
               ShowErrMsg(oFrmFRClPosnFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRIntraClPosnCombined
               ShowErrMsg(oFrmFRIntraClPosnCombined, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRIntraClPosnCash
               ShowErrMsg(oFrmFRIntraClPosnCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRIntraClPosnFNO
               ShowErrMsg(oFrmFRIntraClPosnFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FRMCXCURRENCYCLPOSNWITHBOD
               ' This code reaches the same window as FRMCXCURRCLPOSNWITHBOD in the earlier FR
               ' currency pair.
               ShowErrMsg(ofrmFRMCXCurrClPosnwithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedClPosn
               mdlCommon.ShowErrMsg(ofrmCombinedCLPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedQty, MessageCodes.CombinedQtyNew
               ' CombinedQty and CombinedQtyNew share ofrmCombinedFNOQty. The MCXSX pair in the
               ' next arm shares ofrmCombinedMCXSXFNOQty.
               ShowErrMsg(ofrmCombinedFNOQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedQtyNew_MCXSXComm, MessageCodes.CombinedQtyMCXSXComm_dual
               ShowErrMsg(ofrmCombinedMCXSXFNOQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCashQty
               mdlCommon.ShowErrMsg(ofrmCombinedCashQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCashQty_MCXSXCOMM, MessageCodes.CombinedCashQty_MCXSXCOMM_DUAL
               ShowErrMsg(ofrmCombinedMCXSXCashQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCashFutureQty
               ' CombinedCashFutureQty reuses ofrmCombinedCashQty, the window of CombinedCashQty
               ' two arms up.
               mdlCommon.ShowErrMsg(ofrmCombinedCashQty, oErrorMessage.ErrorMessage.Trim)
            ' Codes ArbitrageReport3 and ArbitrageReport3Details reach ofrmArbitrageReport3 through two separate arms. Likewise,
            ' ArbitrageCurr3 and ArbitrageCurr3Details both reach ofrmArbitrageCurr3.
            Case MessageCodes.ArbitrageReport3
               ShowErrMsg(ofrmArbitrageReport3, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageCurr3
               ShowErrMsg(ofrmArbitrageCurr3, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportCashFNO_ClientGroupWise_SectorWise_GroupWise
               ' This group-wise arbitrage code and its _NSE variant three arms down both reach
               ' ofrmGroupWiseArbitrageReport.
               ShowErrMsg(ofrmGroupWiseArbitrageReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReport3Details
               ShowErrMsg(ofrmArbitrageReport3, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageCurr3Details
               ShowErrMsg(ofrmArbitrageCurr3, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportCashFNO_ClientGroupWise_SectorWise_GroupWise_NSE
               ShowErrMsg(ofrmGroupWiseArbitrageReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ARReportNsefno4
               ' ARReportNsefno4 and ARReportNsefno5 each get their own arbitrage window.
               ShowErrMsg(oFrmArbitrageReport4, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ARReportNsefno5
               ShowErrMsg(oFrmArbitrageReport5, oErrorMessage.ErrorMessage.Trim)
            ' Three codes, ArbitrageReport6, ArbitrageTradesData and ArbitrageTradesSummary, feed oFrmArbitrageReport6.
            Case MessageCodes.ArbitrageReport6, MessageCodes.ArbitrageTradesData, MessageCodes.ArbitrageTradesSummary
               ShowErrMsg(oFrmArbitrageReport6, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NetPositionBranchWise
               ShowErrMsg(oFrmNetPosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NetMarginAllBranchWise
               ShowErrMsg(g_ofrmNetMarginAllBranchWise, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BRWISEOBLGTIONBYTO, MessageCodes.BRWISEOBLGTIONBYTONew
               ' Both obligation codes share oFrmBrObligation, and both group summary codes in the
               ' next arm share oFrmSummaryReport.
               ShowErrMsg(oFrmBrObligation, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SummaryReportFnoGrp, MessageCodes.SummaryReportFnoGrpII
               mdlCommon.ShowErrMsg(oFrmSummaryReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFnoSummaryVBrWise
               ' The NewSegment variant has its own window.
               ShowErrMsg(oFrmXM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFnoSummaryVBrWiseNewSegment
               ShowErrMsg(oFrmXM2MReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientwisetradeDetils
               ' ClientwisetradeDetils is shown in ofrmPaytmOnlineRiskReportNew. That is a
               ' different variable from ofrmPaytmOnlineRiskReport, which the Paytm pair near the
               ' end uses.
               ShowErrMsg(ofrmPaytmOnlineRiskReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskManagementNew6
               ' The numbered RiskManagementNew codes and the RMS codes below map one-to-one, each
               ' New code to its own New window.
               ShowErrMsg(oFrmEnrichM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskManagementNew7
               ShowErrMsg(oFrmEnrichM2MReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskManagementNew10
               ShowErrMsg(oFrmElmeVexCashFNOMarginCoverReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RMSAllSegRealtimeDayEndMTM
               ' The base and New day-end MTM codes go to separate windows.
               ShowErrMsg(oFrmLanreriaDayEndM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RMSAllSegRealtimeDayEndMTMNew
               ShowErrMsg(oFrmLanreriaDayEndM2MReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DealerWiseTurnOver
               ShowErrMsg(ofrmDealerWiseTurnover, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RMSRaldavelOptionFNOM2M
               ShowErrMsg(oFrmRaldavelOptionFNOM2M, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RMSRiskManagementNew11
               ShowErrMsg(oFrmRaldavelOptionFNOM2MNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AlvomexCombinedM2MReport
               ShowErrMsg(oFrmAlvomexCombinedM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AlvomexCombinedM2MReportNew
               ShowErrMsg(oFrmAlvomexCombinedM2MReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AllSegmentGrossMargin
               ShowErrMsg(oFrmAllSegmentGrossMargin, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GlobeclwisescripwisePortFolio
               ShowErrMsg(oFrmGlobeClWiseScripWisePortfolio, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AlvomexM2MReportIII
               ShowErrMsg(oFrmAlvomexM2MReportIII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AlvomexM2MReportIIINew
               ShowErrMsg(oFrmAlvomexM2MReportIIINew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DebitDetailsOfNB, MessageCodes.DebitDetailsOfNBScrip
               ' Both NB debit codes share oFrmDebitDetailsNB.
               ShowErrMsg(oFrmDebitDetailsNB, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFNOSummaryI
               ShowErrMsg(oFrmM2MFnoSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFnoSummaryAntiMny
               ShowErrMsg(oFrmM2MFnoSummaryAnt, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FNOM2MSummaryIII
               ' The III summaries are split by exchange into NSE, MCXSX and BSE windows.
               ShowErrMsg(oFrmFNOM2MSummaryIII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXM2MFnoSummaryIII
               ShowErrMsg(oFrmMCXSXFNOM2MSummaryIII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSEM2MFnoSummaryIII
               ShowErrMsg(oFrmFNOBSEM2MSummaryIII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CONFnoM2MSummary
               ShowErrMsg(oFrmMTMFNOSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AlvomexFNOM2MSummaryIII
               ShowErrMsg(oFrmAlvomexFNOM2MSummaryIII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFnoSummaryV, MessageCodes.M2MFnoSummaryVExp
               ' M2MFnoSummaryV and its Exp variant share oFrmM2MFnoSummaryV. BSEM2MFnoSummaryV,
               ' in the next arm, goes to oFrmDGCXSummaryI rather than to a BSE-named window.
               ShowErrMsg(oFrmM2MFnoSummaryV, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSEM2MFnoSummaryV
               ShowErrMsg(oFrmDGCXSummaryI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DGCXSummarydetails
               ' DGCXSummarydetails shares oFrmDGCXSummaryI with BSEM2MFnoSummaryV in the arm above.
               ShowErrMsg(oFrmDGCXSummaryI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXFNOM2MSummaryVDetail, 18040
               ' The bare 18040 is matched by value alone, with no MessageCodes name, so renaming
               ' or renumbering a member does not affect it. If any named code also equals 18040,
               ' the earliest arm holding that value wins.
               ShowErrMsg(oFrmMCXSXM2MFnoSummaryV, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFnoSummaryBrwisercl
               ' The branch-wise detail codes (base, AntiMny and II) each have their own detail
               ' window.
               ShowErrMsg(ofrmFNOSummaryDetail, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFnoSummaryBrwiserclAntiMny
               ShowErrMsg(ofrmFNOSummaryAntDetail, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.M2MFnoSummaryBrwiserclII
               ShowErrMsg(ofrmFNOSummaryVenDetail, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ScripWiseMrgn
               ' The scrip-wise margin codes and the scrip-client margin codes each split into a
               ' plain window and an MCXSX window.
               ShowErrMsg(oFrmScripWiseMgn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXScripWiseMrgn
               ShowErrMsg(oFrmMCXSXFNOScripWiseMgn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ScripClientWiseMgn
               ShowErrMsg(oFrmScripClMgn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXScripClMrgn
               ShowErrMsg(oFrmMCXSXFNOScripClMgn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientMargin
               ShowErrMsg(oFrmClientMargin, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientwiseScripwiseMargin
               ShowErrMsg(oFrmClientWiseScripMargin, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.hist, MessageCodes.histfno
               ' Both history codes share oFrmHistory.
               mdlCommon.ShowErrMsg(oFrmHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LATESTSPANPeakRiskMargins
               ' There are three span windows here: the peak-risk code goes to the BSE FNO window,
               ' the plain code to oFrmLatestSPAN, and MCXSX to its own window.
               ShowErrMsg(oFrmBSEFNOLatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LatestSPANRiskMargins
               ShowErrMsg(oFrmLatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXLatestSPANRiskMargins
               ShowErrMsg(oFrmMCXSXFNOLatestSPAN, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientMarginCalcConf_NSE, MessageCodes.ClientMarginCalcCurr_NSE, MessageCodes.ClientMarginCalcFNO_NSE, MessageCodes.ClientMarginCalcFNOWithMaxMargTurn_NSE
               ' Four NSE margin-calculator codes reach one calculator form. IsDisposed is read
               ' only when the variable is set, and the text goes to the form's own ShowErrMsg,
               ' not to the module routine. If the form is unset or already disposed, nothing is
               ' shown and no message box appears.
               If IsNothing(ofrmMarginCalc) = False Then
                  If ofrmMarginCalc.IsDisposed = False Then ofrmMarginCalc.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MarginCalcNew, MessageCodes.MarginActualCalcNew
               ' Same guard as above, for codes MarginCalcNew and MarginActualCalcNew on ofrmMgnCalcNew.
               If IsNothing(ofrmMgnCalcNew) = False Then
                  If ofrmMgnCalcNew.IsDisposed = False Then ofrmMgnCalcNew.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MarginActualCalcNewComm, MessageCodes.MarginCalcMCXCommNew
               ' Same guard as above, for codes MarginActualCalcNewComm and MarginCalcMCXCommNew on ofrmMgnCalcComm.
               If IsNothing(ofrmMgnCalcComm) = False Then
                  If ofrmMgnCalcComm.IsDisposed = False Then ofrmMgnCalcComm.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            ' The pairs MarginActualCalcNewNSEECurr/MarginCalcNSECurrNew, MarginCalcMCXCurrNew/MarginActualCalcNewMCXCurr and MarginActualCalcNewNCDEXComm/MarginCalcNCDEXCommNew all reach ofrmMgnCalcCurr with
            ' the same guard. Because the three arms hold distinct values, they behave as one
            ' list.
            Case MessageCodes.MarginActualCalcNewNSEECurr, MessageCodes.MarginCalcNSECurrNew
               If IsNothing(ofrmMgnCalcCurr) = False Then
                  If ofrmMgnCalcCurr.IsDisposed = False Then ofrmMgnCalcCurr.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MarginCalcMCXCurrNew, MessageCodes.MarginActualCalcNewMCXCurr
               If IsNothing(ofrmMgnCalcCurr) = False Then
                  If ofrmMgnCalcCurr.IsDisposed = False Then ofrmMgnCalcCurr.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MarginActualCalcNewNCDEXComm, MessageCodes.MarginCalcNCDEXCommNew
               If IsNothing(ofrmMgnCalcCurr) = False Then
                  If ofrmMgnCalcCurr.IsDisposed = False Then ofrmMgnCalcCurr.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MarginShortfall
               ' The base margin shortfall code goes to oFrmMarginShortfall, and NEWII goes to the
               ' family-wise window.
               ShowErrMsg(oFrmMarginShortfall, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARGINSHORTFALLNEWII
               ShowErrMsg(oFrmFamilyWiseMarginShortfall, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedMarginMonitor, MessageCodes.CombinedMarginMonitorNew
               ' Both combined margin monitor codes share oFrmCombMgnMonitor.
               ShowErrMsg(oFrmCombMgnMonitor, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSECASHONLYTRADES, MessageCodes.NSECASHONLYTRADES
               ' The BSE and NSE cash-only codes are both shown in oFrmBseCashTrades. NSE
               ' cash-plus-FNO trades, two arms down, has its own oFrmNseCashTrades.
               ShowErrMsg(oFrmBseCashTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SELFTRADES
               ShowErrMsg(ofrmSelfTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECASHFNOTRADES
               ShowErrMsg(oFrmNseCashTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseCashFnoSLBMCurrTrades
               ShowErrMsg(oFrmSLBMTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CASHONLYTRD
               ShowErrMsg(oFrmMCXSXCashTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTradeReportAllSeg
               ShowErrMsg(ofrmJalbevikAllTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSEFNOTRADES
               ShowErrMsg(oFrmNseFNOTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DealerOTSTradeDetailsCommodity
               ' DealerOTSTradeDetailsCommodity here, and the _Commodity and _Currency codes two
               ' arms down, all reach oFrmDealerTradeDetails. OTSTradeDetails_Commodity_II,
               ' between them, goes to the commodity RMS window.
               mdlCommon.ShowErrMsg(oFrmDealerTradeDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OTSTradeDetails_Commodity_II
               mdlCommon.ShowErrMsg(oFrmCommRMSReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OTSTradeDetails_Commodity, MessageCodes.OTSTradeDetails_Currency
               mdlCommon.ShowErrMsg(oFrmDealerTradeDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSEFNOTRADES
               ShowErrMsg(oFrmBseFNOTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCSXFNOTRADES
               ShowErrMsg(oFrmMCXSXFNOTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSECASHTO
               ' The turnover codes map one-to-one: cash and FNO per exchange, then overall cash,
               ' scrip-wise combined and overall combined.
               ShowErrMsg(ofrmTBSECashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECASHTO
               ShowErrMsg(ofrmTNSECashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXCASHTO
               ShowErrMsg(ofrmMCXSXCashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSEFNOTO
               ShowErrMsg(ofrmTNSEFNOTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXFNOTO
               ShowErrMsg(ofrmMCXSXFNOTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OverallCashTO
               ShowErrMsg(ofrmOverallCashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ScripWiseCombinedTO
               ShowErrMsg(ofrmScripWiseCombinedTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OverallCombinedTO
               ShowErrMsg(ofrmTotalTurnover, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrencyTurnOver
               ShowErrMsg(ofrmCurrTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommodityTurnOver
               ' CommodityTurnOver shares ofrmCommTurnOver with the bare 19333 arm near the end.
               mdlCommon.ShowErrMsg(ofrmCommTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientwandPANnoDetails
               mdlCommon.ShowErrMsg(ofrmTrdWTPANNo, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARKETWIDEPOSNLIMIT
               ' The position-limit codes (market-wide, trading-member and client-wise) each go to
               ' one window. MarketWidePosnLimit1, further down, has a separate window.
               ShowErrMsg(ofrmMarketWidePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TRADINGMEMBERPOSNLIMIT
               mdlCommon.ShowErrMsg(ofrmTradingMemberPosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CLIENTWISEPOSNLIMIT
               ShowErrMsg(ofrmClientWisePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TradingMemberI
               ShowErrMsg(ofrmTradingMemberI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TradingMemberII
               ShowErrMsg(ofrmTradingMemberII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TradingMemberIII
               ShowErrMsg(ofrmTradingMemberIII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FnoSriptWiseMktPosn, MessageCodes.FnoSriptWiseMktPosn_SliceScrip
               ' Both scrip-wise market position codes share ofrmFNOScripWiseMktPosn. The
               ' data-movement pair in the next arm shares ofrmFNOScripWiseData.
               ShowErrMsg(ofrmFNOScripWiseMktPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FnoSriptWiseDataMov, MessageCodes.FnoSriptWiseDataMovExp
               mdlCommon.ShowErrMsg(ofrmFNOScripWiseData, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CustWiseBCTrade
               ' The customer-wise trade codes map one window to each exchange segment.
               ShowErrMsg(ofrmCustBCTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CustWiseNCTrade
               ShowErrMsg(ofrmCustNCTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CUSTWISEMCXSXCASHTRADES
               ShowErrMsg(ofrmCustMCXSXCashTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CustWiseNDTrade
               ShowErrMsg(ofrmCustNDTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CustWiseBDTrade
               ShowErrMsg(ofrmCustBDTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CustWiseFNOTRADES
               ShowErrMsg(oFrmCustMCXSXFNOTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseTO_BSECash
               ' The client-wise turnover codes alternate with their terminal-based counterparts,
               ' and each has its own window. For example, ClientWiseTO_BSECash goes to
               ' oFrmClwiseTOverBCash and ClientTurnoverReportCashTerminalBse goes to
               ' oFrmTMBSECashTO.
               mdlCommon.ShowErrMsg(oFrmClwiseTOverBCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportCashTerminalBse
               ShowErrMsg(oFrmTMBSECashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCLWISETO
               ShowErrMsg(oFrmClwiseTOverMCX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportTerminalMCXComm
               ShowErrMsg(oFrmTMMCXCommTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCLWISESPOTTO
               ShowErrMsg(oFrmClwiseTOverSPOT, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedMCXCLWISESPOTTO
               ShowErrMsg(oFrmClwiseCombinedCommTOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXCurrCLWISETO
               ShowErrMsg(oFrmClwiseTOverMCXCurr, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportTerminalMCXCurr
               ShowErrMsg(oFrmTMMCXCurrTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECURRCLWISETO
               ShowErrMsg(oFrmClwiseTOverNSECurr, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClienTurnoverReportCashTerminalNewNseCurr
               ShowErrMsg(oFrmTMNSECurrTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCurrCLWISETO
               ShowErrMsg(oFrmClwiseTOverCombinedCurr, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXCLWISETO
               ShowErrMsg(oFrmClwiseTOverNCDEX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportCashTerminalNCDEXCOMM
               ShowErrMsg(oFrmTMNCDEXCommTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseTO_NSECash
               mdlCommon.ShowErrMsg(oFrmClwiseTOverNCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportCashTerminalNew
               ShowErrMsg(oFrmTMNSECashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXCLWISETO
               ShowErrMsg(oFrmClwiseTOverMCXSXCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportTerminalNew
               ShowErrMsg(oFrmTMMCXSXCashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CLWISETOVERFNO
               ShowErrMsg(oFrmCLwiseTOverFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportFnoTerminalNSE
               ShowErrMsg(oFrmTMNSEFNOTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXCOMMSXCLWISETO
               ShowErrMsg(oFrmClwiseTOverMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportFnoTerminalMCXSX
               ShowErrMsg(oFrmTMMCXSXFNOTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseTO_Cash
               ShowErrMsg(oFrmClwiseTOverCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportAllSegmentTerminal
               ShowErrMsg(oFrmTMOverallCashTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseTO
               ShowErrMsg(oFrmClwiseTOverCombined, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientTurnoverReportAllSegmentTerminal_NewCombinedCash
               ShowErrMsg(oFrmTMCombinedTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GroupWisetoverBsecash
               ShowErrMsg(oFrmGrpwiseTOverBCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TurnOverReportCashNseTerminalWisecommodity
               ' The terminal-wise commodity turnover codes go to branch-wise windows. The
               ' Nse-named code is shown in the MCX-named window.
               ShowErrMsg(oFrmBranchWiseMCXCommodityTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TurnOverReportCashNcdexTerminalWisecommodity
               ShowErrMsg(oFrmBranchWiseNCDEXCommodityTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TurnOverReportCashNseBseNcdexTerminalWisecommodity
               ShowErrMsg(oFrmBranchWiseMCXNCDEXCommodityTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GroupWisetoverNsecash
               mdlCommon.ShowErrMsg(oFrmGrpwiseTOverNCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GroupWiseTurnoverMCXSXCash
               ShowErrMsg(oFrmGrpwiseTOverMCXSXCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TurnOverReportFnoNseBse
               ' TurnOverReportFnoNseBse reaches the group-wise NSE FNO window.
               mdlCommon.ShowErrMsg(oFrmGrpwiseTOverNFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GROUPWISETURNOVERFNOMCXSX
               ShowErrMsg(oFrmGrpwiseTOverMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GroupWisetoverOCash
               ShowErrMsg(oFrmGrpwiseTOverOCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GroupWisetoverCombined
               ShowErrMsg(oFrmGrpwiseTOverCombined, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCashSummary
               ' The exchange summary codes map one-to-one.
               ShowErrMsg(ofrmBCashSumm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseCashSummary
               ShowErrMsg(ofrmNCashSumm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseFnoSummary
               ShowErrMsg(ofrmNFNOSumm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseBseCashBrSumm
               ShowErrMsg(ofrmNBCashSumm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ScripwiseCashTO
               ShowErrMsg(ofrmScripwiseCashSumm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseBseCashFnoBrSumm
               ' NseBseCashFnoBrSumm goes to two windows in turn, ofrmCombinedSumm and then
               ' ofrmCombinedSummCashFONew. If the first call throws, the second is skipped.
               ShowErrMsg(ofrmCombinedSumm, oErrorMessage.ErrorMessage.Trim)
               ShowErrMsg(ofrmCombinedSummCashFONew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedBrwiseSumm_NewCombinedCash
               ShowErrMsg(ofrmCombinedSummNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCashTerminal
               ' The terminal and client-terminal codes map one-to-one for each exchange.
               ShowErrMsg(ofrmBCashTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseCashTerminal
               ShowErrMsg(ofrmNCashTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXCashTerminal
               ShowErrMsg(ofrmMCXSXCashTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseBseCashTerminal
               ShowErrMsg(ofrmNBCashTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedTerminal
               ShowErrMsg(ofrmCombinedTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BseCashClientTerminal
               ShowErrMsg(ofrmCLWiseBCashTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseCashClientTerminal
               ShowErrMsg(ofrmCLWiseNCashTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXCashClientTerminal
               ShowErrMsg(ofrmCLWiseMCXSXCashTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseFnoClientTerminal
               ShowErrMsg(ofrmCLWiseNFNOTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClWiseMCXSXFNOTerminal
               ShowErrMsg(ofrmCLWiseMCXSXFNOTerminal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NEWCLIENT
               ShowErrMsg(ofrmNewClient, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommBrwiseSummarycashBuy, MessageCodes.CommBrwiseSummarycashSell
               ' In each of these arms, the buy and sell branch-wise summary codes share one
               ' window. The two MCXSX FNO codes also share one.
               mdlCommon.ShowErrMsg(ofrmBrWiseCashSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseFnoBrwiseSummaryBuy, MessageCodes.NseFnoBrwiseSummarySell
               mdlCommon.ShowErrMsg(ofrmBrWiseFNOSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXSXFNOBRSUMM, MessageCodes.MCXSXDUALFNOBRSUMM
               mdlCommon.ShowErrMsg(ofrmBrWiseMCXSXFNOSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseFnoM2MBrwiseSummaryBuy, MessageCodes.NseFnoM2MBrwiseSummarySell
               mdlCommon.ShowErrMsg(ofrmBrWiseFNOM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommClientwiseSummaryBuy, MessageCodes.CommClientwiseSummarySell
               ' The client-wise buy and sell codes share ofrmClientExchSummary.
               mdlCommon.ShowErrMsg(ofrmClientExchSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Clientbackofficedetail, MessageCodes.ScripwiseSquareoff
               ' The back-office detail code and the scrip-wise square-off code share one window.
               ' A separate NBFC pair follows in the next arm.
               mdlCommon.ShowErrMsg(oFrmClientBackOfficeDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientbackofficedetailNBFC, MessageCodes.ScripwiseSquareoffNBFC
               mdlCommon.ShowErrMsg(oFrmClientBackOfficeDetailsNBFC, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DeliveryTurnoverReport
               mdlCommon.ShowErrMsg(ofrmDeliveryIntradayTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CLWISECASHPL
               mdlCommon.ShowErrMsg(ofrmCLWiseCashPL, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXCLWISEPL
               mdlCommon.ShowErrMsg(ofrmCLWiseFNOPL, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CLWISECASHFNOPL
               mdlCommon.ShowErrMsg(ofrmCLWiseCFPL, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CLIENTDATA
               mdlCommon.ShowErrMsg(ofrmClientData, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.REJECTEDTRADES
               ' The rejected, cancelled and modified trade codes, cash first and then FNO, map
               ' one-to-one to six windows.
               mdlCommon.ShowErrMsg(ofrmRejTrd, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CANCELEDTRADES
               mdlCommon.ShowErrMsg(ofrmCanTrd, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MODIFIEDTRADES
               mdlCommon.ShowErrMsg(ofrmModTrd, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.REJECTEDFNOTRADES
               mdlCommon.ShowErrMsg(ofrmRejFTrd, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CANCELEDFNOTRADES
               mdlCommon.ShowErrMsg(ofrmCanFTrd, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MODIFIEDFNOTRADES
               mdlCommon.ShowErrMsg(ofrmModFTrd, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GIVEUPAPPROVED
               ' GIVEUPREJECTED shares ofrmGiveUpRej with GiveupCopy near the end.
               mdlCommon.ShowErrMsg(ofrmGiveUpApp, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GIVEUPREJECTED
               mdlCommon.ShowErrMsg(ofrmGiveUpRej, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LongShort
               ' The long/short codes split into plain and MCXSX FNO windows, for both the overall
               ' view and the scrip-wise view.
               mdlCommon.ShowErrMsg(oFrmLongShort, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LongShortMCXSXFNO
               mdlCommon.ShowErrMsg(oFrmMCXSXLongShort, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LongShortScrip
               mdlCommon.ShowErrMsg(oFrmLongShortScrip, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LongShortScripMCXSXFNO
               mdlCommon.ShowErrMsg(oFrmMCXSXLongShortScrip, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.JMClScripWiseEqtReport
               ' The JM report codes and their New variants each reach their own window.
               ' JMClScripWiseEqtReportNew uses the bare ShowErrMsg, while the others here use
               ' mdlCommon.
               mdlCommon.ShowErrMsg(oFrmJMClScripWiseEqtReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.JMClScripWiseEqtReportNew
               ShowErrMsg(oFrmJMClScripWiseEqtReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.JMCashReport
               mdlCommon.ShowErrMsg(oFrmJMCashReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.JMCashNewCode
               mdlCommon.ShowErrMsg(oFrmJMMarginReportNEW, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.StressPoint
               mdlCommon.ShowErrMsg(oFrmStressPoint, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Globe_UserID_WiseTO
               ShowErrMsg(oFrmGlobeUserIdwiseTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Globe_Max_MgnUtilization
               mdlCommon.ShowErrMsg(oFrmGlobeMaxMgnUtilization, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MappedDataNew
               ShowErrMsg(oFrmMappedDataNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.JMCashReportNew
               mdlCommon.ShowErrMsg(oFrmJMCashReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.JMAllSegmentTurnOver
               mdlCommon.ShowErrMsg(oFrmJMAllSegSummReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OurMarketPostionCash
               ' The market position codes map one window to each exchange segment.
               mdlCommon.ShowErrMsg(oFrmOurMktPosnCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OurMarketPostionFNO
               mdlCommon.ShowErrMsg(oFrmOurMktPosnFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OurMarketPostionMCXSXCash
               mdlCommon.ShowErrMsg(oFrmOurMktPosnMCXSXCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OurMarketPostionMCXSXFNO
               mdlCommon.ShowErrMsg(oFrmOurMktPosnMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OurMarketPostionMCX
               mdlCommon.ShowErrMsg(oFrmOurMktPosnMCX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OurMarketPostionUCX
               mdlCommon.ShowErrMsg(ofrmMrktPosnUCX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OurMarketPostionNCDEX
               mdlCommon.ShowErrMsg(oFrmOurMktPosnNCDEX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CrossTrades, MessageCodes.CrossTrades_mcxsxcomm
               ' The cross-trade and self-trade codes are paired per market, and both listed
               ' values reach the same window.
               ShowErrMsg(ofrmCrossTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommCrossTrades, MessageCodes.CommCrossTradesBSE
               ShowErrMsg(ofrmCommCrossTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrCrossTradesNew_NSE, MessageCodes.CurrCrossTradesNew_BSE
               ShowErrMsg(ofrmCurrCrossTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommSelfTrades, MessageCodes.CommSelfTradesBSE
               ShowErrMsg(ofrmCommSelfTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrSelfTradesNew_NSE, MessageCodes.CurrSelfTradesNew_BSE
               ShowErrMsg(ofrmCurrSelfTrades, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BulkDeal
               mdlCommon.ShowErrMsg(ofrmBulkDeal, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.STAKEREPORT
               mdlCommon.ShowErrMsg(ofrmStakeReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FIRSTTRADE
               mdlCommon.ShowErrMsg(ofrmFirstTrade, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.COSTMARGIN, MessageCodes.SCRIPWSPOS
               ' COSTMARGIN and SCRIPWSPOS share ofrmScripWiseOpenInterest.
               mdlCommon.ShowErrMsg(ofrmScripWiseOpenInterest, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SCRIPBAN, MessageCodes.SCRIPBANBSE
               If IsNothing(ofrmBanScrips) = False Then
                  ' The ban-scrip and illiquid-scrip windows are guarded. mdlCommon.ShowErrMsg is
                  ' called only when the form variable is set and not disposed; otherwise the text
                  ' is dropped. Where an arm lists two codes, both share the window.
                  If ofrmBanScrips.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmBanScrips, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MCXSXSCRIPBAN, MessageCodes.MCXSXSCRIPBANBSE
               If IsNothing(ofrmMCXSXBanScrips) = False Then
                  If ofrmMCXSXBanScrips.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmMCXSXBanScrips, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.BANSCRIPTRADS
               If IsNothing(ofrmBanScripsTrades) = False Then
                  If ofrmBanScripsTrades.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmBanScripsTrades, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MCXSXBANSCRIPTRADS
               If IsNothing(ofrmMCXSXBanScripsTrades) = False Then
                  If ofrmMCXSXBanScripsTrades.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmMCXSXBanScripsTrades, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.BANSCRIPSUMM
               If IsNothing(ofrmBanScripsummary) = False Then
                  If ofrmBanScripsummary.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmBanScripsummary, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.Banscripprocess
               If IsNothing(oFrmbanscrippro) = False Then
                  If oFrmbanscrippro.IsDisposed = False Then mdlCommon.ShowErrMsg(oFrmbanscrippro, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MCXSXBANSCRIPSUMM
               If IsNothing(ofrmMCXSXBanScripsummary) = False Then
                  If ofrmMCXSXBanScripsummary.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmMCXSXBanScripsummary, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.ILLIQSCRIPS, MessageCodes.ILLIQSCRIPSBSE
               If IsNothing(ofrmIlliquidScrips) = False Then
                  If ofrmIlliquidScrips.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmIlliquidScrips, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.ILLIQSCRIPTRADES, MessageCodes.ILLIQSCRIPTRADESBSE
               If IsNothing(ofrmIlliquidScripsTrades) = False Then
                  If ofrmIlliquidScripsTrades.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmIlliquidScripsTrades, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.ALLNSEIlliquidScrips, MessageCodes.TradedNSEIlliquidScrips
               ' ALLNSEIlliquidScrips and TradedNSEIlliquidScrips go to the NSE illiquid-scrip window under
               ' the same guard.
               If IsNothing(ofrmIlliquidScripsNSE) = False Then
                  If ofrmIlliquidScripsNSE.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmIlliquidScripsNSE, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.MCXSXILLIQSCRIPS, MessageCodes.MCXSXILLIQSCRIPSBSE
               If IsNothing(ofrmIlliquidScripsMCXSX) = False Then
                  If ofrmIlliquidScripsMCXSX.IsDisposed = False Then mdlCommon.ShowErrMsg(ofrmIlliquidScripsMCXSX, oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.ILLIQSCRIPSUMM, MessageCodes.ILLIQSCRIPSUMMBSE
               ' The illiquid scrip summary arm has no Nothing or IsDisposed test, unlike the
               ' illiquid arms above. The text is passed to mdlCommon.ShowErrMsg whatever the
               ' variable holds.
               mdlCommon.ShowErrMsg(ofrmIlliquidScripsummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SCRIPMISMATCH
               ' SCRIPMISMATCH is shown in ofrmTradesDifference.
               mdlCommon.ShowErrMsg(ofrmTradesDifference, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSEBRGRPWISECASHQTY, MessageCodes.BSEBRWISECASHQTY, MessageCodes.BSEGRPWISECASHQTY, MessageCodes.BSEGroupWiseCashQty
               ' Four BSE cash quantity codes share one window.
               mdlCommon.ShowErrMsg(ofrmBSEGrpWiseCashQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BrwiseLedgerBalHistory_NseCash, MessageCodes.BrwiseLedgerBalHistory_BseCash, MessageCodes.BrwiseLedgerBalHistory_NseFno
               ' The ledger balance history codes are split by segment: NSE cash, BSE cash and NSE
               ' FNO here, and the currency codes in the next arm.
               mdlCommon.ShowErrMsg(ofrmBrWiseLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BrwiseLedgerBalHistory_NseCurr, MessageCodes.BrwiseLedgerBalHistory_BseCurr, MessageCodes.BrwiseLedgerBalHistory_McxCurr
               mdlCommon.ShowErrMsg(ofrmCurrBrWiseLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            ' MCXCurrBrWiseLedBalHistoryDetails, MCXCurrBrWiseLedBalHistory and MCXCurrGetLedBalHistoryDates, and the three NCDEX ledger codes in the next arm, all reach
            ' ofrmMCXCurrBrWiseLedBalHistory.
            Case MessageCodes.MCXCurrBrWiseLedBalHistoryDetails, MessageCodes.MCXCurrBrWiseLedBalHistory, MessageCodes.MCXCurrGetLedBalHistoryDates
               mdlCommon.ShowErrMsg(ofrmMCXCurrBrWiseLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BrwiseLedgerBalHistory_NcdexComm, MessageCodes.BrwiseLedgerBalHistory_NcdexCash, MessageCodes.BrwiseLedgerBalHistory_NcdexFno
               mdlCommon.ShowErrMsg(ofrmMCXCurrBrWiseLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BrwiseLedgerBalHistory_NcdexCurr, MessageCodes.BrwiseLedgerBalHistory_CombinedCash, MessageCodes.BrwiseLedgerBalHistory_CombinedFno
               ' NcdexCurr and the two Combined ledger codes go to ofrmNCDEXBrWiseLedBalHistory.
               ' The other three NCDEX ledger codes, in the arm before, go to the MCX currency
               ' window.
               mdlCommon.ShowErrMsg(ofrmNCDEXBrWiseLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientLedgerBalHistory
               ' The client ledger and position history codes are split by segment, one window
               ' each. ClientPosnHistory and its EOD code share a window.
               mdlCommon.ShowErrMsg(ofrmClientLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientLedgerBalHistory_NseCurr
               mdlCommon.ShowErrMsg(ofrmCurrClientLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientLedgerBalHistory_McxSxCurr
               mdlCommon.ShowErrMsg(ofrmMCXCurrClientLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientLedgerBalHistory_McxSxComm
               mdlCommon.ShowErrMsg(ofrmMCXClientLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientLedgerBalHistory_Ncdexcomm
               mdlCommon.ShowErrMsg(ofrmNCDEXClientLedBalHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientPosnHistory, MessageCodes.ClientPosnHistoryEOD
               mdlCommon.ShowErrMsg(ofrmClientPosnHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientPosnHistory_NseCurr
               mdlCommon.ShowErrMsg(ofrmNseCurrClientPosnHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientPosnHistory_McxSxCurr
               mdlCommon.ShowErrMsg(ofrmMCXCurrClientPosnHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientPosnHistory_McxSxComm
               mdlCommon.ShowErrMsg(ofrmMCXClientPosnHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientPosnHistory_Ncdexcomm
               mdlCommon.ShowErrMsg(ofrmNCDEXClientPosnHistory, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXClientPosnHistoryData
               mdlCommon.ShowErrMsg(ofrmMcxClPosnHistoryData, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXClientPosnHistoryData, MessageCodes.NSCLientPosnHistory
               ' NSCLientPosnHistory shares the NCDEX position history data window.
               mdlCommon.ShowErrMsg(ofrmNCDEXClPosnHistoryData, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OPENINTEREST
               mdlCommon.ShowErrMsg(ofrmOpenInterest, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TotalSecurities_Globe
               mdlCommon.ShowErrMsg(oFrmTotalSecuritiesNewreport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportVI
               mdlCommon.ShowErrMsg(oFrmArbitrageReportVI, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ArbitrageReportVII
               mdlCommon.ShowErrMsg(oFrmArbitrageReportVII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXCombinedCommodity
               mdlCommon.ShowErrMsg(oFrmEVNOBEXCombinedCommodity, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CircuitHistory, MessageCodes.CircuitHistoryBSE
               ' Each circuit history code is paired with its BSE twin.
               ShowErrMsg(ofrmCircuitObservation, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CircuitHistoryII, MessageCodes.CircuitHistoryIIBSE
               ShowErrMsg(ofrmCircuitObservationII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NAKEDSHORTCASH
               ' The naked short codes cover cash, FNO and commodity; the commodity code goes to
               ' the MCXSX FNO window.
               mdlCommon.ShowErrMsg(oFrmNakedShortCash, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NAKEDSHORTFNO
               mdlCommon.ShowErrMsg(oFrmNakedShortFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NAKEDSHORTCOMMODITY
               mdlCommon.ShowErrMsg(oFrmNakedShortMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCommodityShort
               mdlCommon.ShowErrMsg(ofrmCombinedCommodityShort, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.COMMARGINSHORTFALL
               ShowErrMsg(ofrmCommMgnShortFall, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedCurrenywiseShort
               mdlCommon.ShowErrMsg(oFrmCombinedCurrenyShort, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrencyMktWidePosn
               mdlCommon.ShowErrMsg(oFrmCurrencyMarketWidePosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrClientWisePosnLimit
               mdlCommon.ShowErrMsg(oFrmCurrClientWisePosnLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARKETTURNOVER
               ' The market information codes map one-to-one.
               mdlCommon.ShowErrMsg(oFrmMarketTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DERIVATIVESTRENDS
               mdlCommon.ShowErrMsg(oFrmDerivativesTrends, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.UNUSUALVOLSTOCKS
               mdlCommon.ShowErrMsg(oFrmUnusualVolumeStocks, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.STOCKTRENDS
               mdlCommon.ShowErrMsg(oFrmStockTrends, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.STOCKHIGHLOW
               mdlCommon.ShowErrMsg(oFrmStockHighLow, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARKETGAINERSLOSERS
               mdlCommon.ShowErrMsg(oFrmMarketGainersLosers, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CIRCUITFILTERSUMMARY
               mdlCommon.ShowErrMsg(oFrmCircutFilterSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.INVESTORCATEGORYWISETURNOVER
               mdlCommon.ShowErrMsg(oFrmInvestorCategorywiseTurnover, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TRADINGHIGHLIGHTS
               mdlCommon.ShowErrMsg(oFrmTradingHighlights, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARKETBULKDEALS
               mdlCommon.ShowErrMsg(oFrmMarketBulkDeals, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARKETBLOCKDEALS
               mdlCommon.ShowErrMsg(oFrmMarketBlockDeals, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LiveMarketBulkDeals
               mdlCommon.ShowErrMsg(oFrmLiveMarketBulkDeals, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.AlmFnoReport
               ' The ALM and consolidated report codes map one-to-one, with separate New windows.
               mdlCommon.ShowErrMsg(oFrmALMFnoReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALMM2MREPORT
               mdlCommon.ShowErrMsg(oFrmALMM2mReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALMBODMARGINREPORT
               mdlCommon.ShowErrMsg(oFrmALMBODMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALMCASHFNOREPORT
               mdlCommon.ShowErrMsg(oFrmALMCashFNOReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALMCONSOLI
               mdlCommon.ShowErrMsg(oFrmALMConsolidatedReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CON_CONSOLI
               mdlCommon.ShowErrMsg(oFrmCONConsolidatedReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CON_CONSOLI_NEW
               mdlCommon.ShowErrMsg(oFrmCONConsolidatedReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALMFNOSHORTAGE
               mdlCommon.ShowErrMsg(oFrmALMFNOShortage, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.COMBINEDALMCONSOLI
               ' COMBINEDALMCONSOLI and KNACOMB_CONSOLI_NEW go to MINEZO-named windows.
               mdlCommon.ShowErrMsg(oFrmMINEZOCombConsolidatedReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.KNACOMB_CONSOLI_NEW
               mdlCommon.ShowErrMsg(oFrmMINEZOCombConsolidatedReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SHORTMARGINREPORT
               mdlCommon.ShowErrMsg(oFrmShortMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedM2MReportNew
               ' The combined M2M New and NewNew codes go to KNA-named windows.
               mdlCommon.ShowErrMsg(oFrmKNAM2MSummReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedM2MReportNewNew
               mdlCommon.ShowErrMsg(oFrmKNAM2MSummReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RISKMONITORING_NEW
               mdlCommon.ShowErrMsg(oFrmKNARMSSnapShotNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommRMSSnapShot
               mdlCommon.ShowErrMsg(oFrmCommRMSSnapShot, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTFNOREPORT_NEW
               mdlCommon.ShowErrMsg(oFrmBPTFNOReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXCashREPORT_NEW
               mdlCommon.ShowErrMsg(oFrmEVNOBEXCashReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTSURVEYREPORT
               mdlCommon.ShowErrMsg(oFrmSurveillanceData, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXGreekOption
               mdlCommon.ShowErrMsg(oFrmOptionGreeks, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXGreekOptionNEW
               mdlCommon.ShowErrMsg(oFrmoptionGreek, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXAgriNonAgri
               mdlCommon.ShowErrMsg(oFrmAgriNonAgriRiskReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTPOSNDETAILS
               mdlCommon.ShowErrMsg(oFrmEVNOBEXPosnDetails, oErrorMessage.ErrorMessage.Trim)
            ' Both traded-client codes, here and in the next arm, reach
            ' oFrmEVNOBEXTradedClientDetails.
            Case MessageCodes.EVNOBEXTradedClientVENDETAILS
               mdlCommon.ShowErrMsg(oFrmEVNOBEXTradedClientDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXTradedClientDETAILS
               mdlCommon.ShowErrMsg(oFrmEVNOBEXTradedClientDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTRMSREPORT
               mdlCommon.ShowErrMsg(ofrmBPTRMSReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXFinObl
               mdlCommon.ShowErrMsg(oFrmFinancialObli, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXVenBill
               mdlCommon.ShowErrMsg(ofrmVenBillDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXMgnMonClient
               mdlCommon.ShowErrMsg(ofrmMgnMonitorClient, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXSecuObl
               mdlCommon.ShowErrMsg(oFrmSecurityObli, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTNBFC
               mdlCommon.ShowErrMsg(oFrmNBFCRiskReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXAllSegBROTO
               mdlCommon.ShowErrMsg(oFrmAllSegBranchWiseTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXGalvetro
               mdlCommon.ShowErrMsg(oFrmGalvetroReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTCDEqOptionMTM
               mdlCommon.ShowErrMsg(oFrmCDEqOptionMTMReport, oErrorMessage.ErrorMessage.Trim)
            ' This code shares oFrmGalvetroReport with EVNOBEXGalvetro above.
            Case MessageCodes.EVNOBEXIciici
               mdlCommon.ShowErrMsg(oFrmGalvetroReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXTradedBanSCripComm
               mdlCommon.ShowErrMsg(oFrmTradedBanComm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CurrencyCombinedReport
               mdlCommon.ShowErrMsg(oFrmCurrencyCombinedReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EVNOBEXCombinedReportNew
               mdlCommon.ShowErrMsg(oFrmEVNOBEXCombinedReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTMCXNew
               mdlCommon.ShowErrMsg(oFrmBPTMCXNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Vendor_Marginshortfall
               mdlCommon.ShowErrMsg(oFrmVenMarginshortfall, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MapClients
               ShowErrMsg(ofrmMappedClients, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARGINSHORTFALLNEW
               mdlCommon.ShowErrMsg(oFrmMarginShortfallNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BPTNCDEX
               mdlCommon.ShowErrMsg(oFrmBPTNCDEX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SHI_TURNOVER_REPORT
               mdlCommon.ShowErrMsg(oFrmSHISummaryReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EquityRMSReport
               mdlCommon.ShowErrMsg(oFrmEquityRMSReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBEM2MREPORT
               mdlCommon.ShowErrMsg(oFrmGlobeM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBE_COM_EXCH_COMB_SUMM
               mdlCommon.ShowErrMsg(oFrmGlobeCombinedSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GlobeSMSreport
               ShowErrMsg(oFrmGlobeSMSReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBE_COM_EXCH_COMB_SUMM_NEW
               mdlCommon.ShowErrMsg(oFrmGlobeCombinedSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GlobeExchangeWiseMarginReport
               mdlCommon.ShowErrMsg(oFrmGlobeExchangeWiseMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OUT_OF_DUE_REPORT_AMICOMMODITY
               mdlCommon.ShowErrMsg(oFrmDorlalixSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OUT_OF_DUE_REPORT_AMICOMMODITY_NEW
               mdlCommon.ShowErrMsg(oFrmDorlalixSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CONFNOM2MSUMM
               mdlCommon.ShowErrMsg(oFrmDorlalixFNOM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.KYNFNOM2MSUMM
               mdlCommon.ShowErrMsg(oFrmKYNFNOM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DORLALIXFNOM2MSUMM_NEW
               mdlCommon.ShowErrMsg(oFrmDorlalixFNOM2MSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DORLALIXCOMBMTM
               ' The DORLALIX combined codes go to VEN-named and Commodity-named windows.
               mdlCommon.ShowErrMsg(oFrmVENCombinedReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DORLALIX_COMMODITY_COMB_M2M
               mdlCommon.ShowErrMsg(oFrmCommodityCombinedM2M, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DORLALIX_COMB_M2MSUMMARY_NEW
               mdlCommon.ShowErrMsg(oFrmCombinedReportIIDorlalixNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DORLALIXCOMBMTMII
               mdlCommon.ShowErrMsg(oFrmVENCombinedReportII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.VENNAKEDSHORT
               ' VENNAKEDSHORT here and VENNAKEDSHORTAMI in the next arm both reach
               ' oFrmVenNakedShortSell.
               mdlCommon.ShowErrMsg(oFrmVenNakedShortSell, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.VENNAKEDSHORTAMI
               mdlCommon.ShowErrMsg(oFrmVenNakedShortSell, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OPENINGBELLSUMMARY
               mdlCommon.ShowErrMsg(oFrmOpeningBellSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OpeningBellSummary_new
               mdlCommon.ShowErrMsg(oFrmOpeningBellSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.EMKEYMTMREPORT
               mdlCommon.ShowErrMsg(oFrmVellemexRealTimeRiskReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DayEndSMSSummary
               mdlCommon.ShowErrMsg(oFrmDayEndSMSSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommodityPosnDetails
               mdlCommon.ShowErrMsg(oFrmCommPosnDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CONSORTIUMDETAILREPORT
               mdlCommon.ShowErrMsg(oFrmConsortiumDetailReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CONSORTIUMOVERALLCASHDETAIL
               mdlCommon.ShowErrMsg(oFrmConsortiumOverAllCashSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CONSORTIUMMARGINREPORT
               mdlCommon.ShowErrMsg(oFrmConsortiumMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBE_EXCH_DEBIT_CHKREPORT
               mdlCommon.ShowErrMsg(oFrmGlobeExchDebitChkReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBE_EXCH_DEBIT_CHKREPORT_NEW
               mdlCommon.ShowErrMsg(oFrmGlobeExchDebitChkReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBE_CL_WISE_OBLG_DETAILS
               mdlCommon.ShowErrMsg(oFrmGlobeClWiseOblDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBE_CL_WISE_OBLG_DETAILS_NEW
               mdlCommon.ShowErrMsg(oFrmGlobeClWiseOblDetailsNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBECLLEDGERSUMMARY
               mdlCommon.ShowErrMsg(oFrmGlobeClLedgerSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBECLLEDGERSUMMARY_NEW
               mdlCommon.ShowErrMsg(oFrmGlobeClLedgerSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBESTOCKPAYOUT
               mdlCommon.ShowErrMsg(oFrmGlobeStockPayoutReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBECURRM2MSUMMARY
               mdlCommon.ShowErrMsg(oFrmGlobeCurrencyM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GLOBECURRM2MSUMMARY_NEW
               mdlCommon.ShowErrMsg(oFrmGlobeCurrencyM2MSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NBMARGIN
               mdlCommon.ShowErrMsg(oFrmNBMgnData, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NirPriviNexBrClDetails, MessageCodes.NirPriviNexClCdList, MessageCodes.NirPriviNexBrCl_T30_Details, MessageCodes.NirPriviNexBrCl_T7_Details
               ' NirPriviNexBrClDetails through NirPriviNexBrCl_T7_Details are four single values written out. They go to
               ' oFrmElmeVexPriviNex, which is a different window from ofrmPriviNexNew further
               ' down.
               mdlCommon.ShowErrMsg(oFrmElmeVexPriviNex, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TradeRequest
               mdlCommon.ShowErrMsg(ofrmTradeFile, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MarketWidePosnLimit1
               mdlCommon.ShowErrMsg(ofrmMarketWidePosnLimit1, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TurnOverReportBseNew
               mdlCommon.ShowErrMsg(ofrmTradeFile, oErrorMessage.ErrorMessage.Trim)
            ' TradeRequest, NCDEXTradeRequest, NSECurrTradeRequest, MCXCurrTradeRequest and TurnOverReportBseNew all reach ofrmTradeFile, spread over
            ' three arms.
            Case MessageCodes.NCDEXTradeRequest, MessageCodes.NSECurrTradeRequest, MessageCodes.MCXCurrTradeRequest
               mdlCommon.ShowErrMsg(ofrmTradeFile, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TIMEOFBARGAIN
               ' TIMEOFBARGAIN is guarded like the calculator arms and calls ofrmClientRT's own
               ' ShowErrMsg. The same ofrmClientRT variable receives ClearRiskyClient calls
               ' further down.
               If IsNothing(ofrmClientRT) = False Then
                  If ofrmClientRT.IsDisposed = False Then ofrmClientRT.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.AZCategory
               ShowErrMsg(ofrmAZCat, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BillDetails
               mdlCommon.ShowErrMsg(ofrmBillDetails, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CompanyWisePosition
               mdlCommon.ShowErrMsg(oFrmCompanyWisePosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ExchWisePayInPayout
               mdlCommon.ShowErrMsg(oFrmExchWisePayInPayout, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ControlStatement
               mdlCommon.ShowErrMsg(oFrmControlStatement, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ControlStatementComm
               mdlCommon.ShowErrMsg(oFrmControlStatementComm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GiveupCopy
               mdlCommon.ShowErrMsg(ofrmGiveUpRej, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALLCASH_QTY_DOESNTMATCH_CLAUSE_44
               ' This code reuses oFrmAllCashQty, the window of ClientWiseAllCashPositionQty.
               mdlCommon.ShowErrMsg(oFrmAllCashQty, oErrorMessage.ErrorMessage.Trim)
            ' These two codes, and ClientwiseMCXSXFNOQtyUni and ClientwiseMCXSXFNOQty in the next arm, go to oFrmAllFNOQty, the same
            ' window as ClientAllFnoPosQty above.
            Case MessageCodes.ALLCASH_QTY_MATCHWITH_CLAUSE_44, MessageCodes.ClientDayWiseAllCashPos_ClosePrice
               mdlCommon.ShowErrMsg(oFrmAllFNOQty, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientwiseMCXSXFNOQtyUni, MessageCodes.ClientwiseMCXSXFNOQty
               mdlCommon.ShowErrMsg(oFrmAllFNOQty, oErrorMessage.ErrorMessage.Trim)
            ' FNOExpiryDate goes to oFrmAllIntraQtyFNO, the window also used by
            ' ClientWiseAllIntradayFullFnoQtyPosition above.
            Case MessageCodes.FNOExpiryDate
               mdlCommon.ShowErrMsg(oFrmAllIntraQtyFNO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ALLPOSN_MATCHWITH_CLAUSE44
               ' ALLPOSN_MATCHWITH_CLAUSE44 reuses oFrmAllPosn, the window of
               ' ClientWiseAllPosition.
               mdlCommon.ShowErrMsg(oFrmAllPosn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TOTALTRADES_THRESHOLD_EXCEED
               If IsNothing(ofrmTotalTrades) = False Then
                  ' The total-trades window follows the guarded pattern and calls its own
                  ' ShowErrMsg only when the variable is set and not disposed.
                  If ofrmTotalTrades.IsDisposed = False Then ofrmTotalTrades.ShowErrMsg(oErrorMessage.ErrorMessage.Trim)
               End If
            Case MessageCodes.HIGHLIQUIDITYTEMPBAN
               ' These four arms ignore the message text. Each calls ClearRiskyClient with "HIGH"
               ' or "LOW" on the equity or commodity client window. Unlike the other guarded arms,
               ' only Nothing is tested, not IsDisposed, and the single-line If skips the call
               ' when the variable is Nothing.
               If IsNothing(ofrmClientRT) = False Then ofrmClientRT.ClearRiskyClient("HIGH")
            Case MessageCodes.LOWLIQUIDITYTEMPBAN
               If IsNothing(ofrmClientRT) = False Then ofrmClientRT.ClearRiskyClient("LOW")
            Case MessageCodes.TEMPBANHIGHLIQUIDITY_COM
               ' ofrmClientRTCOmm gets "HIGH" here and "LOW" in the next arm.
               If IsNothing(ofrmClientRTCOmm) = False Then ofrmClientRTCOmm.ClearRiskyClient("HIGH")
            Case MessageCodes.TEMPBANLOWLIQUIDITY_COM
               If IsNothing(ofrmClientRTCOmm) = False Then ofrmClientRTCOmm.ClearRiskyClient("LOW")
            Case MessageCodes.ClientDetailsData, MessageCodes.BranchDetailsData, MessageCodes.ClientFamilyData, MessageCodes.ClientLedBalData, MessageCodes.AllExpiryDates
               ' Five data-loading codes go to the activity log with the same time prefix as the
               ' ShowActivity arm near the top, instead of to a window.
               ShowActivity(Now.TimeOfDay.ToString & ": " & oErrorMessage.ErrorMessage.Trim, False, False)
            Case MessageCodes.BranchWiseSummary
               ' BranchWiseSummary and BranchWiseSummaryNew both reach oFrmBranchWiseSummary
               ' through separate arms.
               ShowErrMsg(oFrmBranchWiseSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BranchWiseSummaryNew
               ShowErrMsg(oFrmBranchWiseSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCMBCLPosnWithBOD
               ShowErrMsg(ofrmNCMBCLPosnWithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCMBAllCLPosnWithBOD
               ShowErrMsg(ofrmNCMBAllCLPosnWithBOD, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MARGIN__SHORTFALL_CURRFO
               ShowErrMsg(g_ofrmDevXReportMarginShortFallCurrFO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskMonitoring
               ShowErrMsg(oFrmRiskMonitoring, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskMonitoringComparison
               ShowErrMsg(oFrmRiskMonitoringComparison, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RISKMONITORING_COMMODITY
               ShowErrMsg(oFrmRiskMonitoringCommodity, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXM2MSUMMARY
               ShowErrMsg(ofrmCommMcxM2MSummary, oErrorMessage.ErrorMessage.Trim)
            ' The bare 19230 goes to the DGCX M2M window, between the MCX and NCDEX named codes.
            ' Like 18040, it is tied to no MessageCodes member, so a renumbered code would not
            ' move it.
            Case 19230
               ShowErrMsg(ofrmCommDGCXM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NCDEXM2MSUMMARY
               ShowErrMsg(ofrmCommNcdexM2MSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CAPITALMANAGEMENT
               ShowErrMsg(ofrmCapitalManagement, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ShowTurnOverReportNew_EQ
               ' The _EQ and _CURR turnover codes reach oFrmTMReport and ofrmCurrencyTMReport,
               ' which are separate from the commodity turnover windows above.
               ShowErrMsg(oFrmTMReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ShowTurnOverReportNew_CURR
               ShowErrMsg(ofrmCurrencyTMReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClPosnBODTM_CURR
               ShowErrMsg(ofrmCurrClPosnBODTM, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClPosnBODTM_COMM
               ShowErrMsg(ofrmComClPosnBODTM, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClWiseScripWisePF_NEW
               ShowErrMsg(oFrmClWiseScripWisePortfolioNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskReport
               ShowErrMsg(ofrmRiskReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedM2MReportFinal
               ' CombinedM2MReportFinal is shown in ofrmFNOM2MSummaryNew.
               ShowErrMsg(ofrmFNOM2MSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommodityRisk
               ShowErrMsg(ofrmCommodityRiskReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CommodityRiskNew
               ShowErrMsg(ofrmAllCommodityRiskReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GlobeM2MReportNew
               ShowErrMsg(ofrmGlobeM2MReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CURRENCYM2MNEW
               ShowErrMsg(ofrmCurrencyM2MReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.COMMODITYM2MNEW
               ShowErrMsg(ofrmCommodityM2MReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.KOTAKARREPORT
               ' The two KOTAK codes go to arbitrage windows VIII and IX.
               ShowErrMsg(oFrmArbitrageReportVIII, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.KOTAKARREPORTNEW
               ShowErrMsg(oFrmArbitrageReportIX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ExchangeWisePayInOutCashSegment
               ShowErrMsg(oFrmExchangeWisePayInOutCashSegment, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSEMCXSummaryDetails, MessageCodes.NSEMCXSummary
               ' In each of these two arms, the summary code and the detail code share one window.
               ShowErrMsg(ofrmNSEMCXSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSEBSESummary, MessageCodes.NSEBSESummaryDetails
               ShowErrMsg(ofrmNSEBSESummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskMonitoringSummary
               ShowErrMsg(oFrmRiskMonitoringSummary, oErrorMessage.ErrorMessage.Trim)
            ' LEDGERBACKPOPUP matches an arm with no statements, so the code is consumed here.
            ' Nothing is shown or logged, and Case Else never sees it, so no MsgBox appears.
            Case MessageCodes.LEDGERBACKPOPUP

            Case MessageCodes.AllSegmentM2MReport
               ShowErrMsg(oFrmAllSegmentM2MReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ABODLiveMrgLimit
               ShowErrMsg(oFrmAllSegBODLiveMarginLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FO_SUMMARY
               ShowErrMsg(oFrmFOSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ZoneRemarks
               ' ZoneRemarks and ZoneRemarksForClick both reach oFrmZoneRemarks.
               ShowErrMsg(oFrmZoneRemarks, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ZoneRemarksForClick
               ShowErrMsg(oFrmZoneRemarks, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseUncovereReport
               ShowErrMsg(oFrmClientWiseUncoveredReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ZoneWiseUncovereReport
               ShowErrMsg(oFrmBranchORZoneWiseUncoveredReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseScripWiseVarMgn
               ShowErrMsg(oFrmClientWiseScripWiseVarMgn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientExposureReport
               ShowErrMsg(oFrmClientExposureReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BranchWiseScripConcentrationReport
               ShowErrMsg(oFrmBranchWiseScripConcentrationReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FNOM2MBSEFnoSummaryV, MessageCodes.FNOM2MBSESummaryVDetail
               ' Both BSE FNO summary V codes share oFrmM2MBSEFnoSummaryV.
               ShowErrMsg(oFrmM2MBSEFnoSummaryV, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientPositionMCXSXFNO
               ShowErrMsg(ofrmClientpositionMCXSXFNO, oErrorMessage.ErrorMessage.Trim)
            ' The underscore continues the Case list onto the next line. All seventeen values go
            ' to ofrmRMDashBoardNew, each named by its MessageCodes member.
            ' The numbers are not contiguous (MISDataRes is routed to g_ofrmRMMisReport below), so a
            ' range cannot replace this list.
            Case MessageCodes.StressTestClientsBranchWise, MessageCodes.ScripMovementRes, MessageCodes.MisRes, MessageCodes.TurnoverRes, MessageCodes.ScripMovement, MessageCodes.ClientPart, _
            MessageCodes.RMBMPerformance, MessageCodes.DEALERPerformance, MessageCodes.SalesPersonPerformance, MessageCodes.MISEvnobex, MessageCodes.TurnOverEvnobex, MessageCodes.SegWisePerformance, MessageCodes.ScripMovementSeg, MessageCodes.RMPerformance, MessageCodes.BMPerformance, MessageCodes.DealerData, MessageCodes.commentary
               mdlCommon.ShowErrMsg(ofrmRMDashBoardNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.JobberDetails, MessageCodes.ScripWiseMarginjob
               ' JobberDetails and ScripWiseMarginjob share ofrmJobberDB.
               mdlCommon.ShowErrMsg(ofrmJobberDB, oErrorMessage.ErrorMessage.Trim)
            ' MISDataRes sits inside the run of dashboard numbers above but goes to g_ofrmRMMisReport,
            ' together with MISDATA and GetSalesMisExchange.
            Case MessageCodes.MISDATA, MessageCodes.GetSalesMisExchange, MessageCodes.MISDataRes
               mdlCommon.ShowErrMsg(g_ofrmRMMisReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GetClientsTO
               mdlCommon.ShowErrMsg(ofrmKotClientsTO, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.GreekCalculator
               mdlCommon.ShowErrMsg(oFrmGreekCalculator, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskManager
               mdlCommon.ShowErrMsg(oFrmRiskManager, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RiskViewer
               mdlCommon.ShowErrMsg(oFrmRiskViewer, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MarginShortfallReply
               ShowErrMsg(oFrmMarginShortfallReply, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SaveChequeDetails
               ShowErrMsg(oFrmChequeDetails, oErrorMessage.ErrorMessage.Trim)
            Case 19255
               ' The bare 19255 goes to a Jalbevik client-position window. Like the other
               ' literals, it is matched by value alone.
               ShowErrMsg(ofrmJalbevikClientpositionWithBODNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ApprovedUnapproved
               ShowErrMsg(ofrmApprovedUnapproved, oErrorMessage.ErrorMessage.Trim)
            ' The approved/unapproved codes have one window for the list view and one for the
            ' position view.
            Case MessageCodes.ApprovedUnapprovedPosn
               ShowErrMsg(ofrmApprovedNonapprovedposn, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TradesDataNew
               ShowErrMsg(ofrmTradesDataNew, oErrorMessage.ErrorMessage.Trim)
            ' The Rel reports (BO, CO, holding and position conversion) each have one window.
            Case MessageCodes.RelBOReport
               ShowErrMsg(oFrmRelBOReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RelCOReport
               ShowErrMsg(oFrmRelCOReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RelHoldingReport
               ShowErrMsg(oFrmRelHoldingReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RelPositionConversionReport
               ShowErrMsg(oFrmRelPositionConversionReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CustomerLastTrade
               ShowErrMsg(ofrmCustomerLastTrade, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CustomerLastTrade1
               ' CustomerLastTrade1 shares ofrmCustomerLastTrade with CustomerLastTrade.
               ShowErrMsg(ofrmCustomerLastTrade, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MTMReportSummary
               ShowErrMsg(ofrmMTMReportSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NseFnoSummaryNew
               ShowErrMsg(ofrmNseFnoSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OverallCashsummaryNew
               ShowErrMsg(ofrmOverallCashSummaryNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ScripConcentration
               ShowErrMsg(ofrmScripConcentration, oErrorMessage.ErrorMessage.Trim)
            ' The codes NewPriviNex, NewPriviNexProc1, NewPriviNexProc2, NewPriviNexReverse, NewPriviNexProc3, NewPriviNexReverse1 and NewPriviNexReverse2 all reach
            ' ofrmPriviNexNew through separate arms spread across this block. Arm order only
            ' matters when a value repeats, so these arms act as one list.
            Case MessageCodes.NewPriviNex
               ShowErrMsg(ofrmPriviNexNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NewPriviNexProc1
               ShowErrMsg(ofrmPriviNexNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NewPriviNexProc2
               ShowErrMsg(ofrmPriviNexNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NewPriviNexProc3
               ShowErrMsg(ofrmPriviNexNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MTFLiveReport
               ShowErrMsg(oFrmMTFLiveReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TradingWithoutMoney
               ShowErrMsg(oFrmTradingWithoutMoney, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TwoThreeLegReport
               ShowErrMsg(oFrm23LegReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombineMarginReport
               ShowErrMsg(oFrmCombineMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NewPriviNexReverse
               ShowErrMsg(ofrmPriviNexNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NewPriviNexReverse1
               ShowErrMsg(ofrmPriviNexNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NewPriviNexReverse2
               ShowErrMsg(ofrmPriviNexNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RelianceAnalysisDetails
               ShowErrMsg(ofrmRelAnalysis, oErrorMessage.ErrorMessage.Trim)
            Case 19333
               ShowErrMsg(ofrmCommTurnOver, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedTMOIV
               ShowErrMsg(oFrmCombinedTMOIV, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedClientOIV
               ShowErrMsg(oFrmCombinedClientOIV, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedTMLimit
               ShowErrMsg(oFrmCombinedTMLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedClientLimit
               ShowErrMsg(oFrmCombinedClientLimit, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.SavePledgeQty, MessageCodes.PledgeAllocProcess
               ' SavePledgeQty and PledgeAllocProcess share ofrmPledgeReportNew.
               ShowErrMsg(ofrmPledgeReportNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LinkSegmentMarginMonitoring
               ' The link-segment online monitor code goes to oFrmOnlineRiskMonitor, and the
               ' client code goes to the family window.
               ShowErrMsg(oFrmOnlineRiskMonitor, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ONLINEMARGINMONITORING_CLIENT
               ShowErrMsg(oFrmOnlineRiskMonitorFamily, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.COMBITM_OTM
               ShowErrMsg(oFrmCommITMOTM, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MCXOnlineMonitor
               ' MCXOnlineMonitor uses oFrmOnlineMonitorNew_MCX, the same window that
               ' OnlineMonitorCommodity picks for seg 4 below.
               ShowErrMsg(oFrmOnlineMonitorNew_MCX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DEALMonitoring
               ShowErrMsg(oFrmDealMoneyReport, oErrorMessage.ErrorMessage.Trim)
            ' NSE_Mtf_Blocking_file and BlockingUnBlockingFileCreationOnServer share the blocking-file window.
            Case MessageCodes.NSE_Mtf_Blocking_file, MessageCodes.BlockingUnBlockingFileCreationOnServer
               ShowErrMsg(ofrmBlockingUnBlockingFileCreation, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Report1
               ' Report1, 2, 5, 6 and 7 each have their own oFrm window; Report3 and Report4 are
               ' routed near the top.
               ShowErrMsg(oFrmReport1, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Report2
               ShowErrMsg(oFrmReport2, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Report5
               ShowErrMsg(oFrmReport5, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Report6
               ShowErrMsg(oFrmReport6, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Report7
               ShowErrMsg(oFrmReport7, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Quavetixreport
               ShowErrMsg(oFrmQuavetixreport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.Scripwise_clientPosition
               ShowErrMsg(oFrmScripwiseClientPosition, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.OnlineMonitorCommodity
               ' OnlineMonitorCommodity chooses the window by seg instead of by code: 4 goes to
               ' MCX, 6 to NCDEX, 17 to NSE commodity and 18 to BSE commodity. Any other seg
               ' value, such as 5, matches no inner Case. Because the outer arm has already
               ' matched, that text is neither shown nor sent to the MsgBox.
               Select Case oErrorMessage.seg
                  Case 4
                     ShowErrMsg(oFrmOnlineMonitorNew_MCX, oErrorMessage.ErrorMessage.Trim)

                  Case 6
                     ShowErrMsg(oFrmOnlineMonitorNew_NCDEX, oErrorMessage.ErrorMessage.Trim)

                  Case 17
                     ShowErrMsg(oFrmOnlineMonitorNew_NSEComm, oErrorMessage.ErrorMessage.Trim)

                  Case 18
                     ShowErrMsg(oFrmOnlineMonitorNew_BSEComm, oErrorMessage.ErrorMessage.Trim)
               End Select
            Case MessageCodes.NcdexOnlineMonitor
               ' The NCDEX, NSE commodity and BSE commodity monitor codes reach the same windows
               ' as seg 6, 17 and 18 above.
               ShowErrMsg(oFrmOnlineMonitorNew_NCDEX, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NSECOMMOnlineMonitor
               ShowErrMsg(oFrmOnlineMonitorNew_NSEComm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.BSECOMMOnlineMonitor
               ShowErrMsg(oFrmOnlineMonitorNew_BSEComm, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TradeReconcileNew
               ShowErrMsg(ofrmTradeReconcileNew, oErrorMessage.ErrorMessage.Trim)
            ' To is inclusive, so 50017 To 50022 covers six values, and 50022 still goes to the
            ' reconcile window. The next range starts at 50023, so the two ranges do not overlap.
            Case 50017 To 50022
               ShowErrMsg(ofrmTradeReconcileNew, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CPApproval
               ShowErrMsg(ofrmCPApproval, oErrorMessage.ErrorMessage.Trim)
            ' 50023 To 50026 covers four values; for example, 50024 goes to ofrmCPApproval. 50027
            ' lies outside this range and is left to the later arms or to Case Else.
            Case 50023 To 50026
               ShowErrMsg(ofrmCPApproval, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MarginAlerts
               ' MarginAlerts here and NewMarginAlerts two arms down share ofrmAlertsGeneration.
               ShowErrMsg(ofrmAlertsGeneration, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientMaster
               ShowErrMsg(ofrmClientMaster, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.NewMarginAlerts
               ShowErrMsg(ofrmAlertsGeneration, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ExchangeMemberMaster
               ShowErrMsg(ofrmExchangeMemberMaster, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.HolidayMaster
               ShowErrMsg(ofrmHolidayMaster, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TenderMaster
               ShowErrMsg(ofrmTenderMaster, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinedReport
               ShowErrMsg(oFrmCombinedReport, oErrorMessage.ErrorMessage.Trim)
            ' This arm matches 19495, 19496, 19497 and SegmentASMGSMReport. A range and a single value can be
            ' mixed in one Case list, so a gap such as 19498 to 19503 is not included.
            Case 19495 To 19497, MessageCodes.SegmentASMGSMReport
               ShowErrMsg(ofrmNSEASMGSMReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ClientWiseScripWiseLongShort, MessageCodes.ClientWiseScripWiseLongShortDetails
               ' In each of these two arms, the base code and the Details code share one window.
               ShowErrMsg(ofrmClientWiseScripWiseLongShort, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ScripWisePhysicalDeliveryReport, MessageCodes.ScripWisePhysicalDeliveryReportDetails
               ShowErrMsg(ofrmScripWisePhysicalDeliveryReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.PeakMarginReport
               ShowErrMsg(oFrmPeakMarginReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CashPeakMarginReport
               ShowErrMsg(oFrmCashPeakMarginReport, oErrorMessage.ErrorMessage.Trim)
            ' This arm and the four like it below each pair two named codes, so
            ' both values reach the same window.
            Case MessageCodes.CashNoncashReport, MessageCodes.CASHNONCASHREPORTDETAILS
               ShowErrMsg(ofrmCASHNONCASHReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CashMarginDualReport, MessageCodes.CashMarginDualReportDetails
               ShowErrMsg(oFrmCashMarginDualReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.VenMarginShortfallNewReport
               ShowErrMsg(ofrmVENMARGINSHORTFALLNEWReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.TurnoverData_NewReport
               ShowErrMsg(ofrmTurnoverData_NewReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.PaytmOnlineRiskReport, MessageCodes.PaytmOnlineRiskReportDetails
               ShowErrMsg(ofrmPaytmOnlineRiskReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LongShortRollOverReport, MessageCodes.LongShortRollOverReportDetails
               ShowErrMsg(ofrmLongShortRollOverReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MarginCollateralSummary, MessageCodes.MarginCollateralSummaryDetails
               ShowErrMsg(ofrmMarginCollateralSummary, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.RelianceClientRefNoReport
               ShowErrMsg(ofrmRelianceClientRefNoReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.CombinePeakMgnReport, MessageCodes.CombinePeakMgnReportDetails
               ShowErrMsg(ofrmCombinePeakMgnReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.DynamicDayEndFiles
               ' DynamicDayEndFiles hands the whole ErrorMessage to ProcessDynamicReport, not
               ' trimmed text, so that routine receives every field of the message, the code
               ' included.
               ProcessDynamicReport(oErrorMessage)
            Case MessageCodes.LongShortReport_Util
               ShowErrMsg(ofrmLongShortReport_Util, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.FileUploadStatus
               ShowErrMsg(oFrmFileUploadStatus, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.ViewNotification
               ShowErrMsg(oFrmViewNotification, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.MarginLimitNotification, MessageCodes.MarginUtilizationReport
               ' The margin limit notification code and the utilization report code share
               ' oFrmMgnViewNotification.
               ShowErrMsg(oFrmMgnViewNotification, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LongShortRollOverReportCurrency
               ' The currency variant shares ofrmLongShortRollOverReport with
               ' LongShortRollOverReport and LongShortRollOverReportDetails above.
               ShowErrMsg(ofrmLongShortRollOverReport, oErrorMessage.ErrorMessage.Trim)
            Case MessageCodes.LongShortReportUtilWithErrorMessage
               ' This arm passes the whole ErrorMessage object to ShowErrMsg, untrimmed, so the
               ' call binds to the ShowErrMsg that accepts that object. The same window receives
               ' trimmed text from LongShortReport_Util above.
               ShowErrMsg(ofrmLongShortReport_Util, oErrorMessage)
            Case MessageCodes.GiveupApproval
               ShowErrMsg(ofrmGiveUpApproval, oErrorMessage.ErrorMessage.Trim)
            Case Else
               ' Any code not matched above reaches MsgBox with the untrimmed text. MsgBox is
               ' modal, so this call does not return until the user closes the box.
               MsgBox(oErrorMessage.ErrorMessage)
         End Select
      Catch ex As Exception
         ' GetCurrentMethod returns the metadata for PerformErrorAction. ErrorLog_Common receives
         ' it along with the exception, so the log entry names this method. The exception is not
         ' rethrown, so callers never see it.
         Dim arr As MethodBase = MethodBase.GetCurrentMethod()
         ErrorLog_Common(ex, arr)
      End Try

   End Sub


End Module
End Namespace
