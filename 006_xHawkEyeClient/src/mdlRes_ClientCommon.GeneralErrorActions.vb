#Region "Imports"

Imports xHawkEyeStructures.mdlStructures
Imports ClassLibrary
Imports Util.mdlLog
Imports System.RunTime.Serialization.Formatters.Binary
Imports PointerStructures.IPointerStructure
Imports PointerStructures.IPointerStructure.PointerData_S
Imports System.IO.Compression
Imports Util.xHawkBO_MESSAGES
Imports System.Reflection
Imports TradeInfo = ClassLibrary.clsDtls_TR.TradeInfo
Imports TradeInfoFinal = xHawkEyeStructures.mdlStructures.TradeInfoFinal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports xHawkEyeClient.xRef
Imports System.Reflection.Assembly
Imports Util.xHawkEyeModules

#End Region

Namespace xHawkEyeClient
Partial Public Module mdlRes_ClientCommon

#Region "Error Action and Show Error Message"

#Region "PerformErrorAction"
    ''' <summary>
    ''' try to perform error action and show msg on windows open form
    ''' </summary>
    ''' <param name="oErrorMessage"></param>
    ''' <remarks></remarks>
    Public Sub PerformErrorAction(ByVal oErrorMessage As GeneralError)
        ' Every branch runs inside this Try, so nothing raised by a form call, by a form helper or
        ' by Trim reaches the caller. Each message takes exactly one of these routes: a report
        ' window, the activity log, a risk-list reset, silent discard, or the message box in Case
        ' Else.
        Try
            ' MsgCd is read once and compared with each Case in source order, and only the first
            ' matching clause runs. If two MessageCodes members have the same value, the later
            ' clause can never be reached, so a new code must not reuse an existing value. A code
            ' with no clause falls through to Case Else and opens a message box instead of
            ' reaching its report window.
            Select Case oErrorMessage.MsgCd
                ' As the first clause, LOGIN_FAILED keeps precedence over any later clause whose
                ' constant has the same value. Its text goes to the change-password form's own
                ' ShowErrMsg method, not to the module helper most branches use. That is why the
                ' form is tested for Nothing and disposal right inside this clause.
                Case xCommonStruct.mdlStructures1.MessageCodes.LOGIN_FAILED
                    ' The change-password form is addressed through its own ShowErrMsg method.
                    ' When the form is Nothing or already disposed, the login failure is dropped:
                    ' it is not logged, not boxed, and does not fall through to Case Else. The
                    ' IsDisposed test keeps the call away from a form that has been closed.
                    If Not IsNothing(objfrmChngPwd) AndAlso Not objfrmChngPwd.IsDisposed Then
                        ' Trim runs before the form sees the text. If Msg were Nothing, the call
                        ' would throw here and the message would end in the Catch without being
                        ' displayed anywhere.
                        objfrmChngPwd.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If
                ' This code is not tied to any report window. It only adds a line to the activity
                ' log, so it is handled the same way whether or not any form is open.
                Case xCommonStruct.mdlStructures1.MessageCodes.NEW_REQ_RESULT_ERRMSG
                    ' The prefix is the local time of day as a TimeSpan string. At
                    ' 14:05:09.1234567 the line reads "14:05:09.1234567: <text>"; when the
                    ' fraction is zero it is dropped, giving "14:05:09: <text>". TimeOfDay is
                    ' always under 24 hours, so no day part ever appears.
                    ShowActivity(Now.TimeOfDay.ToString & ": " & oErrorMessage.Msg.Trim, False, False)

                ' Each CU_ clause from here maps one currency request code to one module-level
                ' form field. The field is read when the clause runs, so the text goes to whatever
                ' form instance the field holds at that moment.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SIDWITH_BODPOSN
                    ' From here on, most branches pass a fixed module-level form and the trimmed
                    ' text to the module ShowErrMsg. This table alone decides which window
                    ' answers; the message text plays no part in the choice.
                    ShowErrMsg(ofrmCUClientPosnwithBOD, oErrorMessage.Msg.Trim)
                ' The all-client BOD position code has its own form, separate from
                ' ofrmCUClientPosnwithBOD used by the single-client code just above. An error from
                ' one of these requests is therefore never shown on the other window.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_ALL_BODPOSN
                    ShowErrMsg(ofrmCUAllClBODPosn, oErrorMessage.Msg.Trim)
                ' NSE currency all-trades errors reach ofrmCUNSECurrAllTrades. The client-wise
                ' currency trades code further down reaches ofrmCUClWiseNSECurrTrades instead, so
                ' the all-trades and client-wise trade requests report on separate windows.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_NSE_CURR_ALLTRADES
                    ShowErrMsg(ofrmCUNSECurrAllTrades, oErrorMessage.Msg.Trim)
                ' The terminal summary and the client-wise terminal summary are separate codes on
                ' separate forms. Swapping their targets would put each request's error on the
                ' other window.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_TERMINALSUM
                    ShowErrMsg(ofrmCUTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_CL_TER_SUM
                    ShowErrMsg(ofrmCUClWiseTerminalSummary, oErrorMessage.Msg.Trim)
                ' CU_SUMMARY is the one code in this table that reaches ofrmCUNSECurrSummary, so
                ' that form gets error text only from this request.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SUMMARY
                    ShowErrMsg(ofrmCUNSECurrSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_CL_WISE_TRD
                    ShowErrMsg(ofrmCUClWiseNSECurrTrades, oErrorMessage.Msg.Trim)
                ' Two codes reach ofrmCUNSECurrM2MSummary through one comma list.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_NSECURR_M2MSUMM, xCommonStruct.mdlStructures1.MessageCodes.CURR_MODIFIED_NSESX_USD
                    ' CURR_MODIFIED_NSESX_USD ends on this M2M summary window. The similarly named
                    ' CURR_MODIFIED_NSESX_TRADES, further down, goes to
                    ' ofrmCurrModifiedNSESXTrades, so the two modified-NSESX codes report on
                    ' different windows.
                    ShowErrMsg(ofrmCUNSECurrM2MSummary, oErrorMessage.Msg.Trim)
                ' The MCX currency and MCXSX currency M2M codes share ofrmCUMCXCurrM2MSummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_MCXCURR_M2MSUMM, xCommonStruct.mdlStructures1.MessageCodes.CC_MCXSX_CURR_M2MSUMM
                    ' CC_MCXSX_CURR_M2MSUMM has a CC_ prefix yet shares a clause with a CU_ code.
                    ' A comma list matches on value alone, so the prefix of a constant has no
                    ' effect on where its error appears.
                    ShowErrMsg(ofrmCUMCXCurrM2MSummary, oErrorMessage.Msg.Trim)

                ' BACK_OFFICE_ALLTRADES is the one code in the table that reaches
                ' ofrmNFNOTerminal, so that window shows error text from this request alone.
                Case xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_ALLTRADES
                    ShowErrMsg(ofrmNFNOTerminal, oErrorMessage.Msg.Trim)
                ' NSECURR_TERMINAL_SUMMARY and BSESX_TERMINAL_SUMMARY share ofrmBSESXm2msummary.
                ' Any change to how that form shows an error therefore affects both the NSE
                ' currency and the BSESX terminal summary requests.
                Case xCommonStruct.mdlStructures1.MessageCodes.NSECURR_TERMINAL_SUMMARY, _
                    xCommonStruct.mdlStructures1.MessageCodes.BSESX_TERMINAL_SUMMARY
                    ShowErrMsg(ofrmBSESXm2msummary, oErrorMessage.Msg.Trim)

                ' MCXSX_ALLTRADES lands on ofrmMCXSXFNOTerminal, the MCXSX counterpart of the
                ' back-office all-trades route just above.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_ALLTRADES
                    ShowErrMsg(ofrmMCXSXFNOTerminal, oErrorMessage.Msg.Trim)

                ' The MCX clauses follow the CU_ layout: position with BOD, all-client BOD
                ' position, client-wise trades, all trades, terminal summaries and summary, each
                ' on its own MCX form. UCX clauses are interleaved with them. Source order only
                ' decides the outcome where two constants share a value, so the interleaving does
                ' not change routing.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_SIDWITH_BODPOSN
                    ShowErrMsg(ofrmMCXClPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_SID_ALL_BODPOSN
                    ShowErrMsg(ofrmMCXAllClBODPosn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CL_WISE_TRD
                    ShowErrMsg(ofrmMCXClWiseTrades, oErrorMessage.Msg.Trim)
                ' UCX client-wise trades and UCX all trades each reach a UCX form of their own,
                ' separate from the MCX forms with similar names around them.
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_CL_WISE_TRD
                    ShowErrMsg(ofrmUCXClwiseTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_SID_ALL_TRADE
                    ShowErrMsg(ofrmUCXAllTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_TERMINAL_SUM
                    ShowErrMsg(ofrmUCXTerminalSummary, oErrorMessage.Msg.Trim)
                ' UCX_LATEST_SPAN reaches ofrmUCXLatestSpan. The latest-SPAN codes for MCX, NCDEX,
                ' ICEX, ACE and SPOT each reach a different form further down, so a SPAN error for
                ' one exchange never shows on another exchange's SPAN window.
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_LATEST_SPAN
                    ShowErrMsg(ofrmUCXLatestSpan, oErrorMessage.Msg.Trim)
                ' MCX_SID_ALL_TRADE sits after the UCX codes instead of beside the other MCX trade
                ' codes. Its place in the list does not change its target, ofrmMCXAllTrades,
                ' because no earlier constant in the table is equal to it.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_SID_ALL_TRADE
                    ShowErrMsg(ofrmMCXAllTrades, oErrorMessage.Msg.Trim)
                ' The banned-commodity trades and summary codes reach two separate forms,
                ' oFrmBanCommTrades here and oFrmBanCommSummary a few clauses down. Neither clause
                ' tests its form before the call, unlike the equity ban-list clauses near the end.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_GET_BAN_COMM_TRADES
                    ShowErrMsg(oFrmBanCommTrades, oErrorMessage.Msg.Trim)
                ' Live-margin codes are split by exchange. The MCXSX code reaches ofrmLiveMargin,
                ' and MCX and NCDEX each have a dedicated form, so an MCXSX margin error never
                ' appears on the MCX or NCDEX live-margin window.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_LIVE_MARGIN_MCXSX
                    ShowErrMsg(ofrmLiveMargin, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_LIVE_MARGIN
                    ShowErrMsg(ofrmMcxLiveMargin, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_LIVE_MARGIN
                    ShowErrMsg(ofrmNcdexLiveMargin, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_GET_BAN_COMM_SUMM
                    ShowErrMsg(oFrmBanCommSummary, oErrorMessage.Msg.Trim)
                ' MCX and UCX client-wise terminal summaries use separate forms. So do the plain
                ' MCX terminal summary and the MCX and UCX summary codes that follow.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CL_WISE_TER_SUM
                    ShowErrMsg(ofrmMCXClWiseTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_CL_WISE_TER_SUM
                    ShowErrMsg(ofrmUCXClwiseTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_TERMINAL_SUM
                    ShowErrMsg(ofrmMCXTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_SUMMARY
                    ShowErrMsg(ofrmMCXSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_SUMMARY
                    ShowErrMsg(ofrmUCXSummary, oErrorMessage.Msg.Trim)
                ' UCX_CL_WISE_TO is the one turnover code among the UCX clauses, and it reaches
                ' ofrmUCXClwiseTO.
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_CL_WISE_TO
                    ShowErrMsg(ofrmUCXClwiseTO, oErrorMessage.Msg.Trim)
                ' MCX_MARGIN_SHORTFALL goes to ofrmMCXMarginShortfall. NCDEX_MARGIN_SHORTFALL and
                ' MCXSX_COM_SUMMARY reach other shortfall forms further down, so each exchange's
                ' shortfall error stays on its own window.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_MARGIN_SHORTFALL
                    ShowErrMsg(ofrmMCXMarginShortfall, oErrorMessage.Msg.Trim)
                ' CDEQ_OPTION_MTM_REPORT reaches ofrmCurrencyM2MReport. CD_EQ_OPTION_MTM_REPORT
                ' further down reaches oFrmCDEqOptionMTMReport. The names differ only by one
                ' underscore, yet the two codes report on different windows.
                Case xCommonStruct.mdlStructures1.MessageCodes.CDEQ_OPTION_MTM_REPORT
                    ShowErrMsg(ofrmCurrencyM2MReport, oErrorMessage.Msg.Trim)
                ' Exchange-wise commodity codes from two families share
                ' ofrmCombinedScripWiseCommQty.
                Case xCommonStruct.mdlStructures1.MessageCodes.CC_EXCH_WISE_TRADES, xCommonStruct.mdlStructures1.MessageCodes.CL_EXCHANGE_WISE_TRD
                    ShowErrMsg(ofrmCombinedScripWiseCommQty, oErrorMessage.Msg.Trim)

                ' The two currency exchange-wise codes likewise share
                ' ofrmCombinedScripWiseCurrQty.
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_EXCHANGE_WISE_TRADES, xCommonStruct.mdlStructures1.MessageCodes.CURRENCY_CLWISE_EXCH_WISE_TRADES
                    ShowErrMsg(ofrmCombinedScripWiseCurrQty, oErrorMessage.Msg.Trim)


                ' COMMODITY_SUMMARY and COMBINED_COMMODITY_SUMMARY go to two ElmeVex summary
                ' forms, the plain one and the II one, so the two requests do not share a window.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMMODITY_SUMMARY
                    ShowErrMsg(ofrmElmeVexCommoditySummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_COMMODITY_SUMMARY
                    ShowErrMsg(ofrmElmeVexCommoditySummaryII, oErrorMessage.Msg.Trim)
                ' The MINEZO MCX summary and the MINEZO commodity margin report each reach a
                ' dedicated form.
                Case xCommonStruct.mdlStructures1.MessageCodes.MINEZO_MCX_SUMMARY
                    ShowErrMsg(ofrmKNAMCXSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MINEZO_COMM_MARGINREPORT
                    ShowErrMsg(ofrmMINEZOCommodityMarginReport, oErrorMessage.Msg.Trim)
                ' MCXSX_SUMMARY and MCX_NCDEX_SUMMARY share ofrmMCXNCDEXSummary, so both requests
                ' report their errors on one window.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_SUMMARY, xCommonStruct.mdlStructures1.MessageCodes.MCX_NCDEX_SUMMARY
                    ShowErrMsg(ofrmMCXNCDEXSummary, oErrorMessage.Msg.Trim)
                ' The NSE/BSE cash and FNO commodity summary codes share oFrmNseBseCommSummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_NSE_BSE_CASH_SUMMARY, xCommonStruct.mdlStructures1.MessageCodes.COMM_NSE_BSE_FNO_SUMMARY
                    ShowErrMsg(oFrmNseBseCommSummary, oErrorMessage.Msg.Trim)
                ' The two commodity all-summary codes, which differ only by the II suffix, share
                ' ofrmAllCommoditySummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMMODITY_ALLSUMMARY, xCommonStruct.mdlStructures1.MessageCodes.COMMODITY_ALLSUMMARYII
                    ShowErrMsg(ofrmAllCommoditySummary, oErrorMessage.Msg.Trim)
                ' CON_COMMODITY_MARGIN_SUMMARY has a currency counterpart,
                ' CON_CURRENCY_MARGIN_SUMMARY, which reaches ofrmCONCurrencyMarginReport instead
                ' of this form.
                Case xCommonStruct.mdlStructures1.MessageCodes.CON_COMMODITY_MARGIN_SUMMARY
                    ShowErrMsg(ofrmCONCommodityMarginSummary, oErrorMessage.Msg.Trim)
                ' Both commodity back-office codes reach ofrmCommodityClientBackOffDetails.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMMODITY_CLIENT_BACKOFFICE_DETAILS, xCommonStruct.mdlStructures1.MessageCodes.COMMODITY_CLIENT_BACKOFFICE
                    ShowErrMsg(ofrmCommodityClientBackOffDetails, oErrorMessage.Msg.Trim)

                ' Modified-trade codes are split per exchange: MCX and NCDEX commodity trades
                ' here, and NSESX and MCXSX currency trades just below. That gives four codes on
                ' four forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_MOD_MCX_TRADES
                    ShowErrMsg(ofrmCommModifiedMCXTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_MOD_NCDEX_TRADES
                    ShowErrMsg(ofrmCommModifiedNCDEXTrades, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_MODIFIED_NSESX_TRADES
                    ShowErrMsg(ofrmCurrModifiedNSESXTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_MODIFIED_MCXSX_TRADES
                    ShowErrMsg(ofrmCurrModifiedMCXSXTrades, oErrorMessage.Msg.Trim)

                ' The client-wise commodity, contract-wise commodity, contract-wise currency,
                ' member-wise commodity and member-wise currency position-limit codes each reach a
                ' separate form. Contract-wise and member-wise exist in both families, so the
                ' COMM_ or CURR_ prefix alone decides which window receives the text.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_CLWISE_POSNLIMIT
                    ShowErrMsg(ofrmCommClientWisePosnLimit, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_CONTRACT_WISE_POSNLIMIT
                    ShowErrMsg(ofrmContractWisePosnLimit, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_CONTRACT_WISE_POSNLIMIT
                    ShowErrMsg(oFrmCurrContactWisePosnLimit, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_MEMBER_WISE_POSNLIMIT
                    ShowErrMsg(ofrmMemberWisePosnLimit, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_MEMBER_WISE_POSNLIMIT
                    ShowErrMsg(oFrmCurrMemberWisePosnLimit, oErrorMessage.Msg.Trim)

                ' The latest-SPAN codes in this group cover MCX commodity, NSE currency, BSE
                ' currency and MCXSX currency, each on its own form.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_MCX_LATEST_SPAN_FILES
                    ShowErrMsg(ofrmMCXLatestSPAN, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CURRENCY_LATESTSPAN
                    ShowErrMsg(ofrmNSECurrencyLatestSpan, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_CURRENCY_LATESTSPAN
                    ShowErrMsg(ofrmBSESXLatestSpan, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_MCXSX_CURR_LATEST_SPAN
                    ShowErrMsg(ofrmMCXCurrencyLatestSpan, oErrorMessage.Msg.Trim)

                ' CL_COMBINED_CLPOSN reaches ofrmCombinedClientPosition. REP_COMBINED_CLPOSN,
                ' further down, goes to ofrmCombinedCLPosn, a different form despite the similar
                ' name.
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_COMBINED_CLPOSN
                    ShowErrMsg(ofrmCombinedClientPosition, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_DELIVERY_INTENTION_LIST
                    ShowErrMsg(ofrmDeliveryIntentionList, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBAL_COMM_M2M_REPORT
                    ShowErrMsg(ofrmGlobeCommodityM2MReport, oErrorMessage.Msg.Trim)
                ' The commodity TM report and its II code use two different forms,
                ' ofrmCommodityTMReport and oFrmCommodityTmReportNew. An error from one of them
                ' never reaches the other window.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMMODITY_TM_REPORT
                    ShowErrMsg(ofrmCommodityTMReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMMODITY_TM_REPORTII
                    ShowErrMsg(oFrmCommodityTmReportNew, oErrorMessage.Msg.Trim)

                ' The NCDEX clauses repeat the MCX layout: BOD position per client and for all
                ' clients, client-wise and all trades, terminal summaries and the summary, one
                ' form each.
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_SIDWITH_BODPOSN
                    ShowErrMsg(ofrmNCDEXClPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_SID_ALL_BODPOSN
                    ShowErrMsg(ofrmNCDEXAllClBODPosn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_CL_WISE_TRD
                    ShowErrMsg(ofrmNCDEXClWiseTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_SID_ALL_TRADE
                    ShowErrMsg(ofrmNCDEXAllTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_TERMINAL_SUM
                    ShowErrMsg(ofrmNCDEXTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_CL_WISE_TER_SUM
                    ShowErrMsg(ofrmNCDEXClWiseTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_SUMMARY
                    ShowErrMsg(ofrmNCDEXSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_LATEST_SPAN_FILES, xCommonStruct.mdlStructures1.MessageCodes.NCDEX_LATEST_SPAN_NEW
                    ' Both codes notify both forms, so the text reaches whichever SPAN window is
                    ' open, old or new. The calls run in order: if the first one raises, control
                    ' jumps to the Catch and ofrmNCDEXLatestSPANnew is never told.
                    ShowErrMsg(ofrmNCDEXLatestSPAN, oErrorMessage.Msg.Trim)
                    ShowErrMsg(ofrmNCDEXLatestSPANnew, oErrorMessage.Msg.Trim)
                ' The NSE and BSE commodity latest-SPAN codes each have their own _NEW form,
                ' separate from the two NCDEX SPAN forms just above.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_NSE_LATEST_SPAN_NEW
                    ShowErrMsg(ofrmNSECOMMLatestSPANnew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_BSE_LATEST_SPAN_NEW
                    ShowErrMsg(ofrmBSECOMMLatestSPANnew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_MARGIN_SHORTFALL
                    ShowErrMsg(ofrmNCDEXMarginShortfall, oErrorMessage.Msg.Trim)

                ' The ICEX clauses map eight codes to eight forms with no sharing, so each ICEX
                ' request reports only on its own window.
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_CL_POSN_WITH_BOD
                    ShowErrMsg(ofrmICEXCLPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_ALL_CL_POSN_WITH_BOD
                    ShowErrMsg(ofrmICEXAllCLPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_CL_WISE_TRADES
                    ShowErrMsg(ofrmICEXClWiseTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_ALL_TRADES
                    ShowErrMsg(ofrmICEXAllTrades, oErrorMessage.Msg.Trim)
                ' ICEX_CL_WISE_TERMINAL_TRD lands on a terminal summary form although its name
                ' ends in TRD. The form in the clause, not the code's name, decides which window
                ' answers.
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_CL_WISE_TERMINAL_TRD
                    ShowErrMsg(ofrmICEXClWiseTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_TERMINAL_TRD
                    ShowErrMsg(ofrmICEXTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_SUMMARY
                    ShowErrMsg(ofrmICEXSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ICEX_LATEST_SPAN
                    ShowErrMsg(ofrmICEXLatestSPAN, oErrorMessage.Msg.Trim)

                ' The ACE clauses use the same pattern as ICEX: eight codes on eight forms with no
                ' sharing.
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_CL_POSN_WITH_BOD
                    ShowErrMsg(ofrmACECLPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_ALL_CL_POSN_WITH_BOD
                    ShowErrMsg(ofrmACEAllCLPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_CL_WISE_TRADES
                    ShowErrMsg(ofrmACEClWiseTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_ALL_TRADES
                    ShowErrMsg(ofrmACEAllTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_CL_WISE_TERMINAL_TRD
                    ShowErrMsg(ofrmACEClWiseTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_TERMINAL_TRD
                    ShowErrMsg(ofrmACETerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_SUMMARY
                    ShowErrMsg(ofrmACESummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ACE_LATEST_SPAN
                    ShowErrMsg(ofrmACELatestSPAN, oErrorMessage.Msg.Trim)

                ' The SPOT clauses also put eight codes on eight forms. Here the latest-SPAN
                ' clause sits third instead of last, which does not change routing because the
                ' values differ.
                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmSPOTCLPosnWithBOD, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_ALL_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmSPOTAllCLPosnWithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_LATEST_SPAN
                    ShowErrMsg(ofrmSPOTLatestSPAN, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_CL_WISE_TRADES
                    ShowErrMsg(ofrmSPOTClWiseTrades, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_ALL_TRADES
                    ShowErrMsg(ofrmSPOTAllTrades, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_CL_WISE_TERMINAL_TRD
                    ShowErrMsg(ofrmSPOTClWiseTerminalSummary, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_TERMINAL_TRD
                    ShowErrMsg(ofrmSPOTTerminalSummary, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.SPOT_SUMMARY
                    ShowErrMsg(ofrmSPOTSummary, oErrorMessage.Msg.Trim)

                ' COM_INTR_COMBINED, spelled with one M, reaches ofrmCommCLIntradayCombined. The
                ' dealer-wise combined code reaches ofrmDealerwiseClCombined.
                Case xCommonStruct.mdlStructures1.MessageCodes.COM_INTR_COMBINED
                    ShowErrMsg(ofrmCommCLIntradayCombined, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_DEALERWISE_COMBINED
                    ShowErrMsg(ofrmDealerwiseClCombined, oErrorMessage.Msg.Trim)
                ' Both commodity arbitrage report-3 codes share ofrmCommArbitrageReport3. The
                ' equity ARBITRAGE_RPT3 further down uses ofrmArbitrageReport3, a different form.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_ARBITRAGE_REPORT3_I, _
                xCommonStruct.mdlStructures1.MessageCodes.COMM_ARBITRAGE_REPORT3_II
                    ShowErrMsg(ofrmCommArbitrageReport3, oErrorMessage.Msg.Trim)
                ' The commodity branch-wise cash and FNO summaries share one form, and the
                ' currency pair in the next clause shares another. Commodity and currency branch
                ' summaries therefore never appear on the same window.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_BRWISE_SUMMARY_CASH, _
                xCommonStruct.mdlStructures1.MessageCodes.COMM_BRWISE_SUMMARY_FNO
                    ShowErrMsg(ofrmCommBrWiseSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_BRWISE_SUMMARY_CASH, xCommonStruct.mdlStructures1.MessageCodes.CURR_BRWISE_SUMMARY_FNO
                    ShowErrMsg(ofrmCurrBrWiseSummary, oErrorMessage.Msg.Trim)

                ' The MCX currency clauses put seven codes on seven forms, all separate from the
                ' MCX commodity forms used earlier.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CURR_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmMCXCurrencyClPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CURR_ALL_CL_POSN_WITH_BOD
                    ShowErrMsg(ofrmMCXCurrencyAllClBODPosn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CURR_ALL_TRADES
                    ShowErrMsg(ofrmMCXCurrencyAllTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CURR_CL_WISE_TRADES
                    ShowErrMsg(ofrmMCXCurrencyClWiseTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CURR_TERMINAL_SUMMARY
                    ShowErrMsg(ofrmMCXCurrencyTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CURR_CL_WISE_TERMINAL_SUMM
                    ShowErrMsg(ofrmMCXCurrencyClWiseTerminalSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CURR_SUMMARY
                    ShowErrMsg(ofrmMCXCurrencySummary, oErrorMessage.Msg.Trim)

                ' The NSE currency party-wise code, spelled PARTIRWISE, reaches
                ' oFrmFRNSECurrClPosnWithBOD. The MCX one reaches ofrmFRMCXCurrClPosnwithBOD,
                ' which FR_MCX_PARTYWISE further down also targets.
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_NSE_PARTIRWISE
                    ShowErrMsg(oFrmFRNSECurrClPosnWithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_MCX_PARTYWISE
                    ShowErrMsg(ofrmFRMCXCurrClPosnwithBOD, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_ARBITRAGE_REPORTI_I, xCommonStruct.mdlStructures1.MessageCodes.COMM_ARBITRAGE_REPORTI_II
                    ShowErrMsg(ofrmCommArbitrageReportI, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_ARBITRAGE_REPORTI_I, xCommonStruct.mdlStructures1.MessageCodes.CURR_ARBITRAGE_REPORTI_II
                    ShowErrMsg(ofrmCurrArbritageI, oErrorMessage.Msg.Trim)

                ' CURR_LATEST_SPAN_FILES reaches ofrmCurrencyLatestSPAN. CURRENCY_LATESTSPAN,
                ' above, uses ofrmNSECurrencyLatestSpan, so the two currency SPAN codes report on
                ' different windows.
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_LATEST_SPAN_FILES
                    ShowErrMsg(ofrmCurrencyLatestSPAN, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CON_CURRENCY_MARGIN_SUMMARY
                    ShowErrMsg(ofrmCONCurrencyMarginReport, oErrorMessage.Msg.Trim)

                ' CURR_CL_POSN_WITH_BOD goes to the currency combined position form. The two
                ' CU_SID_ALL_CLPOSN codes that follow differ only by a TM suffix and reach
                ' ofrmClientpositionWithBOD and ofrmClientpositionWithBODTM.
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_CL_POSN_WITH_BOD
                    ShowErrMsg(ofrmCurrCombinedClPosition, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_ALL_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmClientpositionWithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_ALL_CLPOSN_WITH_BODTM
                    ShowErrMsg(ofrmClientpositionWithBODTM, oErrorMessage.Msg.Trim)
                ' The RMS and PLG fund-utilization codes share ofrmFundUtilization.
                Case xCommonStruct.mdlStructures1.MessageCodes.FUND_UTILIZATION_RMS, xCommonStruct.mdlStructures1.MessageCodes.FUND_UTILIZATION_PLG
                    ShowErrMsg(ofrmFundUtilization, oErrorMessage.Msg.Trim)
                ' STOCK_UPDATE_MSG is shown on ofrmStockUpdate. The CU_STOCK margin-updation codes
                ' near the end go only to the activity log and never reach a window.
                Case xCommonStruct.mdlStructures1.MessageCodes.STOCK_UPDATE_MSG
                    ShowErrMsg(ofrmStockUpdate, oErrorMessage.Msg.Trim)
                ' The NEW_REQ client position code has its own form, ofrmClientpositionWithBODNew,
                ' so errors from the new and the older position request appear on separate
                ' windows.
                Case xCommonStruct.mdlStructures1.MessageCodes.NEW_REQ_CU_SID_ALL_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmClientpositionWithBODNew, oErrorMessage.Msg.Trim)
                ' The NSE and BSE NBFC commodity position codes each reach their own
                ' client-position form.
                Case xCommonStruct.mdlStructures1.MessageCodes.NSE_NBFC_COMM_ALL_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmNseCommClientPosition, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_NBFC_COMM_ALL_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmBseCommClientPosition, oErrorMessage.Msg.Trim)
                ' This is the first of two clauses that end on ofrmUCXClPosnwithBOD. If that
                ' target changes, the UCX_SID_ALL_CLPOSN_BR clause has to change with it.
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_SID_ALL_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmUCXClPosnwithBOD, oErrorMessage.Msg.Trim)
                ' MCX_SID_ALL_CLPOSN_BRWISE reaches a branch-wise form of its own. The UCX branch
                ' code, by contrast, reuses the plain UCX position form.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_SID_ALL_CLPOSN_BRWISE
                    ShowErrMsg(ofrmMCXBRwiseCLPosnBOD, oErrorMessage.Msg.Trim)
                ' UCX_SID_ALL_CLPOSN_BR reaches ofrmUCXClPosnwithBOD, the form already used by
                ' UCX_SID_ALL_CLPOSN_WITH_BOD.
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_SID_ALL_CLPOSN_BR
                    ShowErrMsg(ofrmUCXClPosnwithBOD, oErrorMessage.Msg.Trim)
                ' DGCX_SID_ALL_CLPOSN_WITH_BOD reaches ofrmDGCXClientPosnBOD.
                ' DGCX_ALL_CLIENTPOSN_BOD further down goes to ofrmDGCXAllClientPosnBOD.
                Case xCommonStruct.mdlStructures1.MessageCodes.DGCX_SID_ALL_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmDGCXClientPosnBOD, oErrorMessage.Msg.Trim)
                ' These codes carry the CU_SID prefix yet reach NCDEX and NSESX forms. The
                ' exchange named at the end of each constant matches the window that receives its
                ' text.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_ALL_CLPOSN_NCDEX
                    ShowErrMsg(ofrmNCDEXClpositionWithBODNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_ALL_CLPOSN_NSESX
                    ShowErrMsg(ofrmNSESXClpositionWithBODNew, oErrorMessage.Msg.Trim)
                ' The BSESX codes for all-client position, client-wise trades, app position,
                ' scrip-wise market data and terminal summary each reach a separate BSESX form.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSESX_ALL_CLPOSN
                    ShowErrMsg(ofrmBSESXClientPosnBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSESX_ALL_CLTRADES
                    ShowErrMsg(ofrmBSESXClwiseTrade, oErrorMessage.Msg.Trim)
                ' BSESX_APP_POSN goes to ofrmBSESXAllBSESXClientPosnBOD, and
                ' BSESX_SCRIPWISE_MARKET goes to ofrmBSESXAllTrades, a trades form.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSESX_APP_POSN
                    ShowErrMsg(ofrmBSESXAllBSESXClientPosnBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSESX_SCRIPWISE_MARKET
                    ShowErrMsg(ofrmBSESXAllTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSESX_TERMINAL
                    ShowErrMsg(ofrmBSESXTerminalWiseSummary, oErrorMessage.Msg.Trim)
                ' CU_SID_ALL_CLPOSN_MCXSX reaches its MCXSX position form, and
                ' CC_ALLSEG_CLPOSN_WITH_BOD reaches the all-segments position form.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_ALL_CLPOSN_MCXSX
                    ShowErrMsg(ofrmMCXSXClpositionWithBODNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CC_ALLSEG_CLPOSN_WITH_BOD
                    ShowErrMsg(ofrmClientpositionWithBODAllSegments, oErrorMessage.Msg.Trim)
                ' The cash and FNO position codes come as a base code and a _NEW code, each on its
                ' own form. For example, CU_SID_CLPOSN_CASH reaches ofrmClientpositionCash and
                ' CU_SID_CLPOSN_CASH_NEW reaches ofrmClientpositionCashNew, so old and new
                ' requests never share a window.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_CLPOSN_CASH
                    ShowErrMsg(ofrmClientpositionCash, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_CLPOSN_CASH_NEW
                    ShowErrMsg(ofrmClientpositionCashNew, oErrorMessage.Msg.Trim)
                ' SLB_MARIGN_CLPOSN, spelled as it stands, reaches ofrmClientpositionSLBM.
                Case xCommonStruct.mdlStructures1.MessageCodes.SLB_MARIGN_CLPOSN
                    ShowErrMsg(ofrmClientpositionSLBM, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_CLPOSN_FNO
                    ShowErrMsg(ofrmClientpositionFNO, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_CLPOSN_FNO_NEW
                    ShowErrMsg(ofrmClientpositionFNONew, oErrorMessage.Msg.Trim)
                ' The intraday combined, cash and FNO codes follow the same base and _NEW pairing.
                ' CU_SID_INTRA_MCXSX_FNO sits between the FNO base and _NEW codes and has a form
                ' of its own.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRA_CO
                    ShowErrMsg(ofrmClientpositionIntraCombined, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRA_CO_NEW
                    ShowErrMsg(ofrmClpositionIntraCombinedNew, oErrorMessage.Msg.Trim)


                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRACASH
                    ShowErrMsg(ofrmClientpositionIntraCash, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRACASH_NEW
                    ShowErrMsg(ofrmClientpositionIntraCashNew, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRAFNO
                    ShowErrMsg(ofrmClientpositionIntraFNO, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRA_MCXSX_FNO
                    ShowErrMsg(ofrmClientpositionIntraMCXSXFNO, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRAFNO_NEW
                    ShowErrMsg(ofrmClientpositionIntraFNONew, oErrorMessage.Msg.Trim)

                ' The segment-wise intraday cash code and its _NEW code reach two separate forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRACASH_SW
                    ShowErrMsg(ofrmClientpositionIntraCashSegWise, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_SID_INTRACASH_SW_NEW
                    ShowErrMsg(ofrmClpositionIntraCashSegWiseNew, oErrorMessage.Msg.Trim)
                ' CLICOMBINE_EXCH reaches oFrmcliwntexchfo, a field named as it stands.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLICOMBINE_EXCH
                    ShowErrMsg(oFrmcliwntexchfo, oErrorMessage.Msg.Trim)

                ' Twelve peak-margin snapshot codes, covering all segments, currency, commodity,
                ' exchange-specific and USD variants, all reach ofrmClSnapShot. A comma list
                ' matches when MsgCd equals any member, and the order of the members does not
                ' matter.
                Case xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT, xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_ALLSEG, xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_CURRENCY, xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_COMM, xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_COMM_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_MCX, xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_NCDEX, xCommonStruct.mdlStructures1.MessageCodes.BO_PEAKMGN_SNAP_COMM_USD, xCommonStruct.mdlStructures1.MessageCodes.BO_PEAKMGN_SNAP_CURR_USD, _
                    xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_MCXSX, xCommonStruct.mdlStructures1.MessageCodes.BACK_OFFICE_PEAKMARGIN_SNAPSHOT_NSECURR, xCommonStruct.mdlStructures1.MessageCodes.BO_PEAKMGN_SNAP_ALLSEG_USD
                    ShowErrMsg(ofrmClSnapShot, oErrorMessage.Msg.Trim)
                ' ALL_POSN reaches oFrmAllPosn, which ALL_POSN_NSECURR near the end also uses.
                ' ALLPOSNNSECUR, spelled without underscores, reaches ofrmAllPosnNew1 instead. The
                ' two NSE currency spellings therefore report on different windows.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_POSN
                    ShowErrMsg(oFrmAllPosn, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_POSN_NEW
                    ShowErrMsg(ofrmAllPosnNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLPOSNNSECUR
                    ShowErrMsg(ofrmAllPosnNew1, oErrorMessage.Msg.Trim)

                ' The all-position codes for MCX, NSE commodity, BSE commodity, NCDEX, DGCX and
                ' UCX each have their own form. The offline MCX variant reaches
                ' ofrmMCXAllPosnNewoffline.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_MCX_POSN_NEW
                    ShowErrMsg(ofrmMCXAllPosnNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_NSE_BSE_COMM_POSN_NEW
                    ShowErrMsg(oFrmNseCommAllClientPosnWithBodNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_BSE_BSE_COMM_POSN_NEW
                    ShowErrMsg(oFrmBseCommAllClientPosnWithBodNew, oErrorMessage.Msg.Trim)
                ' BIZ_IPSTA_ALL_POSN reaches ofrmIpstaAllPosn. IPSTA_ALL_TRADES, further down,
                ' uses ofrmIpstaAllTrades.
                Case xCommonStruct.mdlStructures1.MessageCodes.BIZ_IPSTA_ALL_POSN
                    ShowErrMsg(ofrmIpstaAllPosn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_MCX_POSN_NEW_OFFLINE
                    ShowErrMsg(ofrmMCXAllPosnNewoffline, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DGCX_ALL_CLIENTPOSN_BOD
                    ShowErrMsg(ofrmDGCXAllClientPosnBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.UCX_ALL_CLIENTPOSN_BOD
                    ShowErrMsg(ofrmUCXAllClientPosnBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_NCDEX_POSN_NEW
                    ShowErrMsg(ofrmNCDEXAllPosnNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_SEGMENT_COMBINED_REPORT
                    ShowErrMsg(ofrmAllSegCombinedReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NBFC_ALL_POSN
                    ShowErrMsg(ofrmNBFCAllPosn, oErrorMessage.Msg.Trim)
                ' ALL_CASH and ALLCASHNSECU share oFrmAllCash. The paired _NSECU codes in the
                ' quantity clauses below follow the same one-form-per-pair rule.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_CASH, xCommonStruct.mdlStructures1.MessageCodes.ALLCASHNSECU
                    ShowErrMsg(oFrmAllCash, oErrorMessage.Msg.Trim)
                ' ALL_CASH_II has its own form, oFrmAllCashII, separate from the ALL_CASH pair
                ' just above.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_CASH_II
                    ShowErrMsg(oFrmAllCashII, oErrorMessage.Msg.Trim)
                ' ALL_FNO and ALL_MCXSX_FNO reach separate position forms, while the FNO quantity
                ' codes gather on oFrmAllFNOQty.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_FNO
                    ShowErrMsg(oFrmAllFno, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_MCXSX_FNO
                    ShowErrMsg(oFrmAllMCXSXFno, oErrorMessage.Msg.Trim)
                ' This is the first of the clauses feeding oFrmAllFNOQty. The ALLFNO_QTY and
                ' allmcxsxfnoqty clauses near the end use the same form.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_FNO_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALL_FNO_QTY_NSECU
                    ShowErrMsg(oFrmAllFNOQty, oErrorMessage.Msg.Trim)
                ' ALL_CASH_QTY reaches oFrmAllCashQty, the form that AllCashQty near the end also
                ' uses.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_CASH_QTY
                    ShowErrMsg(oFrmAllCashQty, oErrorMessage.Msg.Trim)
                ' The intraday quantity clauses here cover combined, cash, BSE, NSE, FNO and MCXSX
                ' FNO. Each pairs a base code with its _NSECU code on one form, six forms in all.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLINTRA_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALLINTRA_QTY_NSECU
                    ShowErrMsg(oFrmAllIntra, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLINTRACASH_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALLINTRACASH_QTY_NSECU
                    ShowErrMsg(oFrmAllIntraCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLINTRABSE_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALLINTRABSE_QTY_NSECU
                    ShowErrMsg(oFrmAllIntraBse, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLINTRANSE_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALLINTRANSE_QTY_NSECU
                    ShowErrMsg(oFrmAllIntraNse, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLINTRAFNO_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALLINTRAFNO_QTY_NSECU
                    ShowErrMsg(oFrmAllIntraFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAFNOMCXSX_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAFNOMCXSX_QTY_NSECU
                    ShowErrMsg(oFrmAllIntraMCXSXFNO, oErrorMessage.Msg.Trim)
                ' The option premium base code and its _NEW code reach two different forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.OPTION_PREMIUM
                    ShowErrMsg(ofrmOptionPremium, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OPTION_PREMIUM_NEW
                    ShowErrMsg(oFrmOptionPremiumNew, oErrorMessage.Msg.Trim)
                ' The collateral codes each reach their own form: cash base and _NEW, cash detail,
                ' holding detail, and FNO base and _NEW.
                Case xCommonStruct.mdlStructures1.MessageCodes.CASH_COLLATERALREP
                    ShowErrMsg(ofrmCashCollateralRep, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CASH_COLLATERALREP_NEW
                    ShowErrMsg(ofrmCashCollateralRepNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CASH_COLLATERAL_DETAIL
                    ShowErrMsg(ofrmCashCollateralDetail, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CASH_HOLDING_DETAIL
                    ShowErrMsg(ofrmCashHoldingDetail, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.FNO_COLLATERALREP
                    ShowErrMsg(ofrmFNOCollateralRep, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.FNO_COLLATERALREP_NEW
                    ShowErrMsg(oFrmFNOCollateralReportNEW, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.INTHEMONEY_I
                    ShowErrMsg(ofrmIntheMoneyOuttheMoneyI, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.INTHEMONEY_II
                    ShowErrMsg(ofrmIntheMoneyOuttheMoneyII, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_SEGMENT_CLPOSN
                    ShowErrMsg(ofrmAllSegClientPosn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.AR_CASH_FNO
                    ShowErrMsg(oFrmARCashFNOReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORT_II
                    ShowErrMsg(oFrmArbitrageReport2, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.AR_ALLSEGMENT_POSN
                    ShowErrMsg(oFrmARAllSegmentPosnReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORT_I, xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORT_I_NEW
                    ShowErrMsg(oFrmArbitrageReport1, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORT_I_SECTORWISE, xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORT_I_LIMIT_MARGIN
                    ShowErrMsg(oFrmArbitrageReportISectorWise, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DAYEND_MGN_REP
                    ShowErrMsg(ofrmDayEndMgnRep, oErrorMessage.Msg.Trim)
                ' These pairs are named ALL_INTRA…_QTY rather than ALLINTRA…_QTY, and they reach
                ' the oFrmAllIntraQty forms. For example, ALL_INTRACASH_QTY goes to
                ' oFrmAllIntraQtyCash, while ALLINTRACASH_QTY above goes to oFrmAllIntraCash. A
                ' new code has to join the clause whose form matches its request.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRACASH_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRACASH_QTY_NSECU
                    ShowErrMsg(oFrmAllIntraQtyCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAMCXSXCASH_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAMCXSXCASH_QTY_NSECU
                    ShowErrMsg(oFrmAllIntraQtyMCXSXCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAQTY_FNO, xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAQTY_FNO_NSECU
                    ShowErrMsg(oFrmAllIntraQtyFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAMCXSXFNOQTY, xCommonStruct.mdlStructures1.MessageCodes.ALL_INTRAMCXSXFNOQTY_NSECU
                    ShowErrMsg(oFrmAllIntraQtyMCXSXFNO, oErrorMessage.Msg.Trim)
                ' The dealer intraday codes marked WOPROD for cash, FNO and combined each have
                ' their own dealer form.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLNTINTRACASH_WOPROD
                    ShowErrMsg(oFrmCLIntraCashDealer, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLNTINTRAFNO_WOPROD
                    ShowErrMsg(oFrmCLIntraFNODealer, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLNTINTRA_WOPROD
                    ShowErrMsg(oFrmCLIntraCombinedDealer, oErrorMessage.Msg.Trim)
                ' The terminal-wise cash, FNO and combined summaries each reach their own form.
                Case xCommonStruct.mdlStructures1.MessageCodes.TERMINALWISE_CASHSUMM
                    ShowErrMsg(oFrmTerminalWiseCashSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TERMINALWISE_FNOSUMM
                    ShowErrMsg(oFrmTerminalWiseFNOSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TERMINALWISE_COMBINEDSUMM
                    ShowErrMsg(oFrmTerminalWiseCombinedSummary, oErrorMessage.Msg.Trim)
                ' The party-wise codes, spelled PARTIRWISE, for NSE, cash and FNO reach
                ' oFrmFRClPosnWithBOD, oFrmFRClPosnCash and oFrmFRClPosnFNO.
                Case xCommonStruct.mdlStructures1.MessageCodes.PARTIRWISE_NSE
                    ShowErrMsg(oFrmFRClPosnWithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.PARTIRWISE_CASH
                    ShowErrMsg(oFrmFRClPosnCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.PARTIRWISE_FNO
                    ShowErrMsg(oFrmFRClPosnFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.FR_INTRAPARTYWISE
                    ShowErrMsg(oFrmFRIntraClPosnCombined, oErrorMessage.Msg.Trim)
                ' FR_CL_POSN_WITH_BOD reaches oFrmFRIntraClPosnCash, and the same code with a 1
                ' suffix reaches oFrmFRIntraClPosnFNO. The BOD form oFrmFRClPosnWithBOD is fed by
                ' PARTIRWISE_NSE instead.
                Case xCommonStruct.mdlStructures1.MessageCodes.FR_CL_POSN_WITH_BOD
                    ShowErrMsg(oFrmFRIntraClPosnCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.FR_CL_POSN_WITH_BOD1
                    ShowErrMsg(oFrmFRIntraClPosnFNO, oErrorMessage.Msg.Trim)
                ' FR_MCX_PARTYWISE reaches ofrmFRMCXCurrClPosnwithBOD, shared with
                ' CURR_MCX_PARTYWISE.
                Case xCommonStruct.mdlStructures1.MessageCodes.FR_MCX_PARTYWISE
                    ShowErrMsg(ofrmFRMCXCurrClPosnwithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.REP_COMBINED_CLPOSN
                    ShowErrMsg(ofrmCombinedCLPosn, oErrorMessage.Msg.Trim)
                ' The combined FNO quantity pair shares ofrmCombinedFNOQty.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_FNO_QTY, xCommonStruct.mdlStructures1.MessageCodes.COMBINED_FNO_QTY_NSECU
                    ShowErrMsg(ofrmCombinedFNOQty, oErrorMessage.Msg.Trim)
                ' ALL_MCXSX_FNO_QTY and ALL_MCX_FNO_QTY share ofrmCombinedMCXSXFNOQty, and the
                ' cash pair two clauses down shares ofrmCombinedMCXSXCashQty. These forms are
                ' separate from oFrmAllFNOQty, which gathers the lower-case allmcxsxfnoqty codes.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_MCXSX_FNO_QTY, xCommonStruct.mdlStructures1.MessageCodes.ALL_MCX_FNO_QTY
                    ShowErrMsg(ofrmCombinedMCXSXFNOQty, oErrorMessage.Msg.Trim)
                ' COMBINED_CASH_QTY is one of two codes on ofrmCombinedCashQty. The other,
                ' COMBINED_QTY, sits after the MCXSX cash pair.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_CASH_QTY
                    ShowErrMsg(ofrmCombinedCashQty, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_CASH_MCXSX_QTY, xCommonStruct.mdlStructures1.MessageCodes.COMBINED_CASH_MCX_QTY
                    ShowErrMsg(ofrmCombinedMCXSXCashQty, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_QTY
                    ' COMBINED_QTY reaches ofrmCombinedCashQty, the same form as
                    ' COMBINED_CASH_QTY. If that form is replaced, both clauses must change
                    ' together.
                    ShowErrMsg(ofrmCombinedCashQty, oErrorMessage.Msg.Trim)
                ' ARBITRAGE_RPT3 and ARBITRAGE_RPT3_SEPARATE both reach ofrmArbitrageReport3, and
                ' their USD codes both reach ofrmArbitrageCurr3. The group-wise pair shares
                ' ofrmGroupWiseArbitrageReport. Each of these forms is named in two separate
                ' clauses, so changing a target means editing both.
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_RPT3
                    ShowErrMsg(ofrmArbitrageReport3, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_RPT3_USD
                    ShowErrMsg(ofrmArbitrageCurr3, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_ARBITRAGERPT3
                    ShowErrMsg(ofrmGroupWiseArbitrageReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_RPT3_SEPARATE
                    ' ARBITRAGE_RPT3_SEPARATE shares ofrmArbitrageReport3 with ARBITRAGE_RPT3.
                    ShowErrMsg(ofrmArbitrageReport3, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_RPTSEPARATE_USD
                    ' The separate USD code shares ofrmArbitrageCurr3 with ARBITRAGE_RPT3_USD.
                    ShowErrMsg(ofrmArbitrageCurr3, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_ARBITRAGERPT3_NEW
                    ' GRPWISE_ARBITRAGERPT3_NEW shares ofrmGroupWiseArbitrageReport with the base
                    ' group-wise code.
                    ShowErrMsg(ofrmGroupWiseArbitrageReport, oErrorMessage.Msg.Trim)
                ' ARBITRAGE_RPT4 reaches oFrmArbitrageReport4, and ARBITRAGE_RPTDETAIL is the code
                ' that reaches oFrmArbitrageReport5.
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_RPT4
                    ShowErrMsg(oFrmArbitrageReport4, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_RPTDETAIL
                    ShowErrMsg(oFrmArbitrageReport5, oErrorMessage.Msg.Trim)
                ' Three spellings of the report-6 code reach oFrmArbitrageReport6.
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_RPT6, xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGERPT6, xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGERPT6_NEWSCRIPWISE_NEW
                    ShowErrMsg(oFrmArbitrageReport6, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_NETPOSN
                    ShowErrMsg(oFrmNetPosition, oErrorMessage.Msg.Trim)

                ' BR_NETMARGIN reaches g_ofrmNetMarginAllBranchWise. Although its field has a g_
                ' prefix, it passes through the same module helper as the other forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_NETMARGIN
                    ShowErrMsg(g_ofrmNetMarginAllBranchWise, oErrorMessage.Msg.Trim)

                ' The branch-wise CM obligation codes, for all branches and for one branch code,
                ' share oFrmBrObligation.
                Case xCommonStruct.mdlStructures1.MessageCodes.BRWISE_OBLIGATION_CM_ALL, xCommonStruct.mdlStructures1.MessageCodes.BRWISE_OBLIGATION_CM_BRCODE
                    ShowErrMsg(oFrmBrObligation, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.SUMMARY_REPORT_I, xCommonStruct.mdlStructures1.MessageCodes.SUMMARY_REPORT_II
                    ShowErrMsg(oFrmSummaryReport, oErrorMessage.Msg.Trim)

                ' The M2M XRM base code and its _NEW code reach two separate forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_XRM
                    ShowErrMsg(oFrmXM2MReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_XRM_NEW
                    ShowErrMsg(oFrmXM2MReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.PAYTM_ONLINE_RISK_REPORT_FREE
                    ShowErrMsg(ofrmPaytmOnlineRiskReportNew, oErrorMessage.Msg.Trim)
                ' The base, _NEW, day-end and day-end _NEW ENRICHM2M codes each reach a separate
                ' form, and CASH_MARGINREP sits among them on a form of its own.
                ' ENRICHM2M_LIQUORM2M, near the end, goes to oFrmRiskMonitoring instead.
                Case xCommonStruct.mdlStructures1.MessageCodes.ENRICHM2M
                    ShowErrMsg(oFrmEnrichM2MReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ENRICHM2M_NEW
                    ShowErrMsg(oFrmEnrichM2MReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CASH_MARGINREP
                    ShowErrMsg(oFrmElmeVexCashFNOMarginCoverReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ENRICHM2M_DAYEND
                    ShowErrMsg(oFrmErichDayEndM2MReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ENRICHM2M_DAYEND_NEW
                    ShowErrMsg(oFrmErichDayEndM2MReportNew, oErrorMessage.Msg.Trim)
                ' DEALER_WISE_TERNOVER_REPORT, spelled as it stands, reaches
                ' ofrmDealerWiseTurnover.
                Case xCommonStruct.mdlStructures1.MessageCodes.DEALER_WISE_TERNOVER_REPORT
                    ShowErrMsg(ofrmDealerWiseTurnover, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.RALDAVEL_OPTION_FNO_MTM_II, xCommonStruct.mdlStructures1.MessageCodes.RALDAVEL_OPTION_FNO_MTM_II_NEW
                    ' The two codes share one clause, and MsgCd is tested again to pick the form.
                    ' RALDAVEL_OPTION_FNO_MTM_II goes to oFrmRaldavelOptionFNOM2M, and every other
                    ' code in the clause, here only the _NEW one, goes to the New form. Adding a
                    ' third code to this Case would send it to the New form.
                    If xCommonStruct.mdlStructures1.MessageCodes.RALDAVEL_OPTION_FNO_MTM_II = oErrorMessage.MsgCd Then
                        ShowErrMsg(oFrmRaldavelOptionFNOM2M, oErrorMessage.Msg.Trim)
                    Else
                        ShowErrMsg(oFrmRaldavelOptionFNOM2MNew, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.ALVOMEX_COMB_M2M_REPORT, xCommonStruct.mdlStructures1.MessageCodes.ALVOMEX_COMB_M2M_REPORT_NEW
                    ' This uses the same split as the Raldavel clause. The base code reaches
                    ' oFrmAlvomexCombinedM2MReport, and any other code in the clause reaches
                    ' oFrmAlvomexCombinedM2MReportNew.
                    If xCommonStruct.mdlStructures1.MessageCodes.ALVOMEX_COMB_M2M_REPORT = oErrorMessage.MsgCd Then
                        ShowErrMsg(oFrmAlvomexCombinedM2MReport, oErrorMessage.Msg.Trim)
                    Else
                        ShowErrMsg(oFrmAlvomexCombinedM2MReportNew, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_SEGMENT_GGROSS_MARGIN
                    ShowErrMsg(oFrmAllSegmentGrossMargin, oErrorMessage.Msg.Trim)
                ' GLOBE_CLWISE_SCRIPWISE_PORTFOLIO reaches oFrmGlobeClWiseScripWisePortfolio.
                ' CL_SCRIPWISE_PORTFOLIO_NEW near the end reaches oFrmClWiseScripWisePortfolioNew.
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_CLWISE_SCRIPWISE_PORTFOLIO
                    ShowErrMsg(oFrmGlobeClWiseScripWisePortfolio, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALVOMEX_M2M_RPT3, xCommonStruct.mdlStructures1.MessageCodes.ALVOMEX_M2M_RPT3_NEW
                    ' This is the same split again. ALVOMEX_M2M_RPT3 goes to
                    ' oFrmAlvomexM2MReportIII and the _NEW code to oFrmAlvomexM2MReportIIINew.
                    If xCommonStruct.mdlStructures1.MessageCodes.ALVOMEX_M2M_RPT3 = oErrorMessage.MsgCd Then
                        ShowErrMsg(oFrmAlvomexM2MReportIII, oErrorMessage.Msg.Trim)
                    Else
                        ShowErrMsg(oFrmAlvomexM2MReportIIINew, oErrorMessage.Msg.Trim)
                    End If
                ' Both NB outstanding codes, including the _DAT one, share oFrmDebitDetailsNB.
                Case xCommonStruct.mdlStructures1.MessageCodes.NB_OUTSTANDINGS, xCommonStruct.mdlStructures1.MessageCodes.NB_OUTSTANDINGS_DAT
                    ShowErrMsg(oFrmDebitDetailsNB, oErrorMessage.Msg.Trim)
                ' The M2M_FNO_SUMMARY numbers do not follow the form names. SUMMARY reaches
                ' oFrmM2MFnoSummary, 2 reaches oFrmFNOM2MSummaryIII, 3 reaches
                ' oFrmM2MFnoSummaryAnt and 4 reaches ofrmFNOSummaryDetail. Then 5 reaches
                ' oFrmM2MFnoSummaryV, 6 oFrmScripWiseMgn, 7 oFrmM2MBSEFnoSummaryV, 8
                ' ofrmFNOSummaryVenDetail and 9 ofrmFNOSummaryAntDetail.
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY
                    ShowErrMsg(oFrmM2MFnoSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY3
                    ShowErrMsg(oFrmM2MFnoSummaryAnt, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY2
                    ShowErrMsg(oFrmFNOM2MSummaryIII, oErrorMessage.Msg.Trim)
                ' The MCXSX and BSE counterparts of SUMMARY2 each reach their own III form.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_FNO_SUMMARY2
                    ShowErrMsg(oFrmMCXSXFNOM2MSummaryIII, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_FNO_SUMMARY2
                    ShowErrMsg(oFrmFNOBSEM2MSummaryIII, oErrorMessage.Msg.Trim)
                ' OnlineM2M_FNO_SUMMARY reaches oFrmMTMFNOSummary, a form separate from every
                ' numbered M2M_FNO_SUMMARY target.
                Case xCommonStruct.mdlStructures1.MessageCodes.OnlineM2M_FNO_SUMMARY
                    ShowErrMsg(oFrmMTMFNOSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALVOMEX_M2M_FNO_SUMMARY2
                    ShowErrMsg(oFrmAlvomexFNOM2MSummaryIII, oErrorMessage.Msg.Trim)
                ' The SUMMARY5 pair, split over a continuation line, reaches oFrmM2MFnoSummaryV.
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY5, _
                        xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY5_1
                    ShowErrMsg(oFrmM2MFnoSummaryV, oErrorMessage.Msg.Trim)
                ' BSE_FNO_SUMMARY3 and BSE_FNO_SUMMARY5 sit in two clauses with the same target,
                ' ofrmDGCXSummaryI. Changing that form means editing both clauses.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_FNO_SUMMARY3
                    ShowErrMsg(ofrmDGCXSummaryI, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_FNO_SUMMARY5
                    ShowErrMsg(ofrmDGCXSummaryI, oErrorMessage.Msg.Trim)
                ' The MCXSX SUMMARY5 pair reaches its own form, oFrmMCXSXM2MFnoSummaryV.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_FNO_SUMMARY5, xCommonStruct.mdlStructures1.MessageCodes.MCXSX_FNO_SUMMARY5_1
                    ShowErrMsg(oFrmMCXSXM2MFnoSummaryV, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY4
                    ShowErrMsg(ofrmFNOSummaryDetail, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY9
                    ShowErrMsg(ofrmFNOSummaryAntDetail, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY8
                    ShowErrMsg(ofrmFNOSummaryVenDetail, oErrorMessage.Msg.Trim)
                ' M2M_FNO_SUMMARY6 and MCXSXFNO_SUMMARY6 reach separate scrip-wise margin forms.
                ' The scrip-client-wise margin codes just below follow the same NSE and MCXSX
                ' split.
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY6
                    ShowErrMsg(oFrmScripWiseMgn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSXFNO_SUMMARY6
                    ShowErrMsg(oFrmMCXSXFNOScripWiseMgn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_SUMMARY_SCRIP_CLWISE
                    ShowErrMsg(oFrmScripClMgn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSXFNO_SCRIP_CL_MARG
                    ShowErrMsg(oFrmMCXSXFNOScripClMgn, oErrorMessage.Msg.Trim)
                ' MARGIN_CL_WISE reaches oFrmClientMargin, and SHORT_SCRIP_WISE reaches
                ' oFrmClientWiseScripMargin.
                Case xCommonStruct.mdlStructures1.MessageCodes.MARGIN_CL_WISE
                    ShowErrMsg(oFrmClientMargin, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SHORT_SCRIP_WISE
                    ShowErrMsg(oFrmClientWiseScripMargin, oErrorMessage.Msg.Trim)
                ' The index and scrip history codes share oFrmHistory.
                Case xCommonStruct.mdlStructures1.MessageCodes.HISTORY_INDEX_DATA, xCommonStruct.mdlStructures1.MessageCodes.HISTORY_SCRIP_DATA
                    ShowErrMsg(oFrmHistory, oErrorMessage.Msg.Trim)
                ' The latest-SPAN codes for BSE FNO, NSE and MCXSX FNO each have their own form.
                ' LATEST_SPAN_FILES is the NSE one.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_FNO_LATEST_SPAN
                    ShowErrMsg(oFrmBSEFNOLatestSPAN, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.LATEST_SPAN_FILES
                    ShowErrMsg(oFrmLatestSPAN, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_FNO_SPANFILES
                    ShowErrMsg(oFrmMCXSXFNOLatestSPAN, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CALC_FNO_MARGIN, xCommonStruct.mdlStructures1.MessageCodes.CALC_FNO_MARGIN_V2, xCommonStruct.mdlStructures1.MessageCodes.CALC_FNO_MARGIN_NEW, xCommonStruct.mdlStructures1.MessageCodes.NB_SBX_CALC_FNO_MARGIN_V1
                    ' Four margin-calculator codes share ofrmMarginCalc and call its own
                    ' ShowErrMsg. The text is shown only while the form exists and is not
                    ' disposed; otherwise it is dropped without reaching Case Else.
                    If Not IsNothing(ofrmMarginCalc) AndAlso Not ofrmMarginCalc.IsDisposed Then
                        ofrmMarginCalc.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If

                Case xCommonStruct.mdlStructures1.MessageCodes.CALC_FNO_MARGIN_EXP, xCommonStruct.mdlStructures1.MessageCodes.CALC_INDEX_MARGIN_EXP
                    ' The FNO and index expiry codes go to ofrmMgnCalcNew under the same live-form
                    ' test. A closed calculator leaves no trace of the error.
                    If Not IsNothing(ofrmMgnCalcNew) AndAlso Not ofrmMgnCalcNew.IsDisposed Then
                        ofrmMgnCalcNew.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.CALC_COMM_MARGIN_EXP, xCommonStruct.mdlStructures1.MessageCodes.CALC_COMM_MARGIN_EXP_II
                    ' Both commodity expiry codes reach ofrmMgnCalcComm, guarded the same way.
                    If Not IsNothing(ofrmMgnCalcComm) AndAlso Not ofrmMgnCalcComm.IsDisposed Then
                        ofrmMgnCalcComm.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.CALC_CURR_MARGIN_EXP, xCommonStruct.mdlStructures1.MessageCodes.CALC_CURR_MARGIN_EXP_II
                    ' Both currency expiry codes reach ofrmMgnCalcCurr. When that form is not
                    ' live, the text is discarded.
                    If Not IsNothing(ofrmMgnCalcCurr) AndAlso Not ofrmMgnCalcCurr.IsDisposed Then
                        ofrmMgnCalcCurr.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If
                ' The MCXSX commodity expiry pair goes to ofrmMgnCalcCurr, the currency calculator
                ' used by the CALC_CURR codes, and not to ofrmMgnCalcComm, which takes the other
                ' commodity expiry codes. Counting the MCXSX currency pair below, three clauses
                ' send their text to this form behind the same guard.
                Case xCommonStruct.mdlStructures1.MessageCodes.CALC_COMM_MARGIN_MCXSX_EXP, xCommonStruct.mdlStructures1.MessageCodes.CALC_COMM_MARGIN_MCXSX_EXP_II
                    If Not IsNothing(ofrmMgnCalcCurr) AndAlso Not ofrmMgnCalcCurr.IsDisposed Then
                        ofrmMgnCalcCurr.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.CALC_CURR_MARGIN_MCXSX_EXP, xCommonStruct.mdlStructures1.MessageCodes.CALC_CURR_MARGIN_MCXSX_EXP_II
                    ' The MCXSX currency expiry codes use the same currency calculator form and
                    ' the same guard as the currency codes above.
                    If Not IsNothing(ofrmMgnCalcCurr) AndAlso Not ofrmMgnCalcCurr.IsDisposed Then
                        ofrmMgnCalcCurr.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If
                ' MCXSX_COM_SUMMARY reaches oFrmMarginShortfall, and MARGIN_SHORTFALL_BULK reaches
                ' oFrmFamilyWiseMarginShortfall. MARGIN_SHORTFALL_REPORT_NEW further down uses
                ' oFrmMarginShortfallNew.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_COM_SUMMARY
                    ShowErrMsg(oFrmMarginShortfall, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MARGIN_SHORTFALL_BULK
                    ShowErrMsg(oFrmFamilyWiseMarginShortfall, oErrorMessage.Msg.Trim)
                ' SBX_NSE_FNO_COMB and COMB_MARGIN_MONITOR share oFrmCombMgnMonitor.
                Case xCommonStruct.mdlStructures1.MessageCodes.SBX_NSE_FNO_COMB, xCommonStruct.mdlStructures1.MessageCodes.COMB_MARGIN_MONITOR
                    ShowErrMsg(oFrmCombMgnMonitor, oErrorMessage.Msg.Trim)

                ' Both BSE cash trade codes reach oFrmBseCashTrades.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_CASH_TRADES, xCommonStruct.mdlStructures1.MessageCodes.BSE_CASH_TRADES_NIT
                    ShowErrMsg(oFrmBseCashTrades, oErrorMessage.Msg.Trim)

                ' SELF_TRADES reaches ofrmSelfTrades. The commodity and currency exchange-wise
                ' self-trade codes further down use separate forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.SELF_TRADES
                    ShowErrMsg(ofrmSelfTrades, oErrorMessage.Msg.Trim)

                ' The NSE cash, MCXSX cash, NSE FNO, BSE FNO and MCXSX FNO trade codes have one
                ' form each. The BSE cash pair above shares a single form.
                Case xCommonStruct.mdlStructures1.MessageCodes.NSE_CASH_TRADES
                    ShowErrMsg(oFrmNseCashTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_CASH_TRADES
                    ShowErrMsg(oFrmMCXSXCashTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.IPSTA_ALL_TRADES
                    ShowErrMsg(ofrmIpstaAllTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NSE_FNO_TRADES
                    ShowErrMsg(oFrmNseFNOTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DEALER_TRADE_DETAILS
                    ShowErrMsg(oFrmDealerTradeDetails, oErrorMessage.Msg.Trim)
                ' RMS_TYPE_REPORT_COMM reaches oFrmCommRMSReport. Its NSE and BSE variants in the
                ' next clause reach oFrmDealerTradeDetails, the form used by DEALER_TRADE_DETAILS,
                ' so errors for those two codes appear on the dealer trade window.
                Case xCommonStruct.mdlStructures1.MessageCodes.RMS_TYPE_REPORT_COMM
                    ShowErrMsg(oFrmCommRMSReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.RMS_TYPE_REPORT_COMM_NSE, xCommonStruct.mdlStructures1.MessageCodes.RMS_TYPE_REPORT_COMM_BSE
                    ShowErrMsg(oFrmDealerTradeDetails, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_FNO_TRADES
                    ShowErrMsg(oFrmBseFNOTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_FNO_TRADES
                    ShowErrMsg(oFrmMCXSXFNOTrades, oErrorMessage.Msg.Trim)
                ' The total turnover codes for BSE cash, NSE cash, MCXSX cash, NSE FNO and MCXSX
                ' FNO come first. They are followed by overall cash, scrip-wise combined, total,
                ' currency and commodity turnover, ten codes on ten forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.TOT_BSE_CASH_TURNOVER
                    ShowErrMsg(ofrmTBSECashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TOT_NSE_CASH_TURNOVER
                    ShowErrMsg(ofrmTNSECashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TOT_MCXSX_CASH_TURNOVER
                    ShowErrMsg(ofrmMCXSXCashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TOT_NSE_FNO_TURNOVER
                    ShowErrMsg(ofrmTNSEFNOTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TOT_MCXSX_FNO_TURNOVER
                    ShowErrMsg(ofrmMCXSXFNOTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OVERALL_CASH_TO
                    ShowErrMsg(ofrmOverallCashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SCRIWISE_COMBI_TO
                    ShowErrMsg(ofrmScripWiseCombinedTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TOT_TURNOVER
                    ShowErrMsg(ofrmTotalTurnover, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CURRENCY_TOT_TURNOVER
                    ShowErrMsg(ofrmCurrTurnOver, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_TOT_TURNOVER
                    ShowErrMsg(ofrmCommTurnOver, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TRD_W_PAN
                    ShowErrMsg(ofrmTrdWTPANNo, oErrorMessage.Msg.Trim)
                ' The market-wide, trading-member and client-wise position-limit codes reach three
                ' forms. MARTET_WIDE_POSN_LIMIT_NEW further down reaches ofrmMarketWidePosnLimit1
                ' instead of this market-wide form.
                Case xCommonStruct.mdlStructures1.MessageCodes.MARKET_WIDE_POSN_LIMIT
                    ShowErrMsg(ofrmMarketWidePosnLimit, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADING_MEMBER_POSN_LIMIT
                    ShowErrMsg(ofrmTradingMemberPosnLimit, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENT_WISE_POSN_LIMIT
                    ShowErrMsg(ofrmClientWisePosnLimit, oErrorMessage.Msg.Trim)
                ' Trading member I, II and III each have their own form.
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADING_MEMBERI
                    ShowErrMsg(ofrmTradingMemberI, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADING_MEMBERII
                    ShowErrMsg(ofrmTradingMemberII, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADING_MEMBERIII
                    ShowErrMsg(ofrmTradingMemberIII, oErrorMessage.Msg.Trim)
                ' The FNO scrip-wise market position pair shares one form. The BSE scrip-data pair
                ' in the next clause shares ofrmFNOScripWiseData.
                Case xCommonStruct.mdlStructures1.MessageCodes.FNO_SCRIPWISE_MKT_POSN, xCommonStruct.mdlStructures1.MessageCodes.FNO_SCRIPWISE_MKT_POSN_II
                    ShowErrMsg(ofrmFNOScripWiseMktPosn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_SCRIP_DATA, xCommonStruct.mdlStructures1.MessageCodes.BSE_SCRIP_DATA_II
                    ShowErrMsg(ofrmFNOScripWiseData, oErrorMessage.Msg.Trim)
                ' The customer BC, NC, MCXSX cash and ND trade codes reach their own forms.
                ' BSE_FNO_SUM reaches ofrmCustBDTrades and MCXSX_FNO_SUM reaches
                ' oFrmCustMCXSXFNOTrades, both trade forms, despite SUM in the code names.
                Case xCommonStruct.mdlStructures1.MessageCodes.CUST_BC_TRADES
                    ShowErrMsg(ofrmCustBCTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CUST_NC_TRADES
                    ShowErrMsg(ofrmCustNCTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CUST_MCXSX_CASH_TRADES
                    ShowErrMsg(ofrmCustMCXSXCashTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CUST_ND_TRADES
                    ShowErrMsg(ofrmCustNDTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_FNO_SUM
                    ShowErrMsg(ofrmCustBDTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_FNO_SUM
                    ShowErrMsg(oFrmCustMCXSXFNOTrades, oErrorMessage.Msg.Trim)
                ' The client-wise CLW_ and trading-member TM_ turnover codes alternate by
                ' exchange, each on its own form. TM_MCX_CASH_TO and TM_MCX_FNO_TO reach the MCXSX
                ' forms oFrmTMMCXSXCashTO and oFrmTMMCXSXFNOTO. TM_MCX_COMM_TO reaches
                ' oFrmTMMCXCommTO.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_BSE_CASH_TO
                    ShowErrMsg(oFrmClwiseTOverBCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_BSE_CASH_TO
                    ShowErrMsg(oFrmTMBSECashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_MCX_COMM_TO
                    ShowErrMsg(oFrmClwiseTOverMCX, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_MCX_COMM_TO
                    ShowErrMsg(oFrmTMMCXCommTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_SPOT_TO
                    ShowErrMsg(oFrmClwiseTOverSPOT, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_COMBINED_COMM_TO
                    ShowErrMsg(oFrmClwiseCombinedCommTOver, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_MCX_CURR_TO
                    ShowErrMsg(oFrmClwiseTOverMCXCurr, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_MCX_CURR_CASH_TO
                    ShowErrMsg(oFrmTMMCXCurrTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_NSE_CURR_TO
                    ShowErrMsg(oFrmClwiseTOverNSECurr, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_NSE_CURR_CASH_TO
                    ShowErrMsg(oFrmTMNSECurrTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_COMBINED_CURR_TO
                    ShowErrMsg(oFrmClwiseTOverCombinedCurr, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_NCDEX_COMM_TO
                    ShowErrMsg(oFrmClwiseTOverNCDEX, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_NCDEX_COMM_TO
                    ShowErrMsg(oFrmTMNCDEXCommTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_NSE_CASH_TO
                    ShowErrMsg(oFrmClwiseTOverNCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_NSE_CASH_TO
                    ShowErrMsg(oFrmTMNSECashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_MCXSX_CASH_TO
                    ShowErrMsg(oFrmClwiseTOverMCXSXCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_MCX_CASH_TO
                    ShowErrMsg(oFrmTMMCXSXCashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_FNO_TO
                    ShowErrMsg(oFrmCLwiseTOverFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_NSE_FNO_TO
                    ShowErrMsg(oFrmTMNSEFNOTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_MCXSX_FNO_TO
                    ShowErrMsg(oFrmCLwiseTOverMCXSXFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_MCX_FNO_TO
                    ShowErrMsg(oFrmTMMCXSXFNOTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_CASH_TO
                    ShowErrMsg(oFrmClwiseTOverCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_OVERALL_CASH_TO
                    ShowErrMsg(oFrmTMOverallCashTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_COMBINED_TO
                    ShowErrMsg(oFrmCLwiseTOverCombined, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TM_COMBINED_TO
                    ShowErrMsg(oFrmTMCombinedTO, oErrorMessage.Msg.Trim)
                ' The group-wise turnover codes for BSE cash, NSE cash, MCXSX cash, NSE FNO, MCXSX
                ' FNO, overall cash and combined each reach their own form. The three branch
                ' commodity summary codes sit among them.
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_TOVER_BSE_CASH
                    ShowErrMsg(oFrmGrpwiseTOverBCash, oErrorMessage.Msg.Trim)
                ' The branch-wise commodity summaries for MCX, NCDEX and MCX plus NCDEX reach
                ' three separate forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_COMMODITY_SUMMARY_MCX
                    ShowErrMsg(oFrmBranchWiseMCXCommodityTurnOver, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_COMMODITY_SUMMARY_NCDEX
                    ShowErrMsg(oFrmBranchWiseNCDEXCommodityTurnOver, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_COMMODITY_SUMMARY_MCXNCDEX
                    ShowErrMsg(oFrmBranchWiseMCXNCDEXCommodityTurnOver, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_TOVER_NSE_CASH
                    ShowErrMsg(oFrmGrpwiseTOverNCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_TOVER_MCXSX_CASH
                    ShowErrMsg(oFrmGrpwiseTOverMCXSXCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_TOVER_NFNO
                    ShowErrMsg(oFrmGrpwiseTOverNFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_TOVER_MCXSX_FNO
                    ShowErrMsg(oFrmGrpwiseTOverMCXSXFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_TOVER_OCASH
                    ShowErrMsg(oFrmGrpwiseTOverOCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GRPWISE_TOVER_COMBI
                    ShowErrMsg(oFrmGrpwiseTOverCombined, oErrorMessage.Msg.Trim)
                ' The BSE cash, NSE cash and NSE FNO summary codes each reach their own form.
                ' BSECOMBSE_SUMMARY, the combined BSE and NSE cash code, reaches ofrmNBCashSumm.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSECASH_SUMMARY
                    ShowErrMsg(ofrmBCashSumm, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NSECASH_SUMMARY
                    ShowErrMsg(ofrmNCashSumm, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NSEFNO_SUMMARY
                    ShowErrMsg(ofrmNFNOSumm, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSECOMBSE_SUMMARY
                    ShowErrMsg(ofrmNBCashSumm, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SBX_SCRIPWISE_CASH_SUMMARY
                    ShowErrMsg(ofrmScripwiseCashSumm, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_CASH_FO_SUMMARY
                    ' One summary code reaches two windows, ofrmCombinedSumm and then
                    ' ofrmCombinedSummCashFONew. An exception from the first call skips the
                    ' second.
                    ShowErrMsg(ofrmCombinedSumm, oErrorMessage.Msg.Trim)
                    ShowErrMsg(ofrmCombinedSummCashFONew, oErrorMessage.Msg.Trim)
                ' COMBINED_SUMMARY reaches ofrmCombinedSummNew alone, whereas
                ' COMBINED_CASH_FO_SUMMARY just above notifies two forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_SUMMARY
                    ShowErrMsg(ofrmCombinedSummNew, oErrorMessage.Msg.Trim)
                ' The BSE, NSE and MCXSX cash terminal-wise codes come first, then combined
                ' BSE-NSE and overall combined. Then come the client-wise CL_ variants for BSE
                ' cash, NSE cash, MCXSX cash, NSE FNO and MCXSX FNO, ten codes on ten forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_CASH_TERMINALWISE
                    ShowErrMsg(ofrmBCashTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NSE_CASH_TERMINALWISE
                    ShowErrMsg(ofrmNCashTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_CASH_TERMINALWISE
                    ShowErrMsg(ofrmMCXSXCashTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMB_BSENSE_TERMINALWISE
                    ShowErrMsg(ofrmNBCashTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_TERMINALWISE
                    ShowErrMsg(ofrmCombinedTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_BSECASH_TERMINALWISE
                    ShowErrMsg(ofrmCLWiseBCashTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_NSECASH_TERMINALWISE
                    ShowErrMsg(ofrmCLWiseNCashTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_MCXSXCASH_TERMINALWISE
                    ShowErrMsg(ofrmCLWiseMCXSXCashTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_NSEFNO_TERMINALWISE
                    ShowErrMsg(ofrmCLWiseNFNOTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_MCXSXFNO_TERMINALWISE
                    ShowErrMsg(ofrmCLWiseMCXSXFNOTerminal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NEW_CLIENT
                    ShowErrMsg(ofrmNewClient, oErrorMessage.Msg.Trim)
                ' The NSE and BSE branch-wise summary codes share ofrmBrWiseCashSummary. The FNO,
                ' MCX and M2M pairs below each have one form per pair.
                Case xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_NSE, xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_BSE
                    ShowErrMsg(ofrmBrWiseCashSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_NFNO, xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_BFNO
                    ShowErrMsg(ofrmBrWiseFNOSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_NFNO_MCX, xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_BFNO_MCX
                    ShowErrMsg(ofrmBrWiseMCXSXFNOSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_NFNO_M2M, xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SUMMARY_BFNO_M2M
                    ShowErrMsg(ofrmBrWiseFNOM2MSummary, oErrorMessage.Msg.Trim)
                ' CLIENTWISE_EXCHWISE_SUMM and its COMM_ code share ofrmClientExchSummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENTWISE_EXCHWISE_SUMM, xCommonStruct.mdlStructures1.MessageCodes.COMM_CLIENTWISE_EXCHWISE_SUMM
                    ShowErrMsg(ofrmClientExchSummary, oErrorMessage.Msg.Trim)
                ' The back-office client detail code and its _NEW code share
                ' oFrmClientBackOfficeDetails. The NBFC pair below goes to a separate form.
                Case xCommonStruct.mdlStructures1.MessageCodes.BO_CLIENT_DETAILS, xCommonStruct.mdlStructures1.MessageCodes.BO_CLIENT_DETAILS_NEW
                    ShowErrMsg(oFrmClientBackOfficeDetails, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BO_CLIENT_DETAILS_NBFC, xCommonStruct.mdlStructures1.MessageCodes.BO_CLIENT_DETAILS_NBFC_NEW
                    ShowErrMsg(oFrmClientBackOfficeDetailsNBFC, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DELIVERY_INTRADAY_TURNOVER
                    ShowErrMsg(ofrmDeliveryIntradayTurnOver, oErrorMessage.Msg.Trim)
                ' The client-wise P&L codes for cash, FNO and combined reach three separate forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_CASH_PL
                    ShowErrMsg(ofrmCLWiseCashPL, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_FNO_PL
                    ShowErrMsg(ofrmCLWiseFNOPL, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLW_COMBI_PL
                    ShowErrMsg(ofrmCLWiseCFPL, oErrorMessage.Msg.Trim)
                ' OUTSTANDING_DETAILS_COMMCASHFO reaches ofrmClientData.
                Case xCommonStruct.mdlStructures1.MessageCodes.OUTSTANDING_DETAILS_COMMCASHFO
                    ShowErrMsg(ofrmClientData, oErrorMessage.Msg.Trim)
                ' The trade exception codes form two sets: rejected, cancelled and modified, and
                ' an F-suffixed set reaching ofrmRejFTrd, ofrmCanFTrd and ofrmModFTrd. That makes
                ' six codes on six forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.REJECTION_TRADES
                    ShowErrMsg(ofrmRejTrd, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CANCEL_TRADES
                    ShowErrMsg(ofrmCanTrd, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MODIFICATION_TRADES
                    ShowErrMsg(ofrmModTrd, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.REJECTIONF_TRADES
                    ShowErrMsg(ofrmRejFTrd, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CANCELF_TRADES
                    ShowErrMsg(ofrmCanFTrd, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MODIFICATIONF_TRADES
                    ShowErrMsg(ofrmModFTrd, oErrorMessage.Msg.Trim)
                ' GIVEUP_APPLIED and GIVEUP_REJECTED reach separate forms. GIVEUP_REJECTED_ALL
                ' near the end also reaches ofrmGiveUpRej.
                Case xCommonStruct.mdlStructures1.MessageCodes.GIVEUP_APPLIED
                    ShowErrMsg(ofrmGiveUpApp, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GIVEUP_REJECTED
                    ShowErrMsg(ofrmGiveUpRej, oErrorMessage.Msg.Trim)
                ' SCRIP_SID_LONGSHORT and SCRIP_SIDWISE_LONGSHORT differ only by WISE, yet reach
                ' oFrmLongShort and oFrmLongShortScrip. The MCXSX pair mirrors them on two MCXSX
                ' forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.SCRIP_SID_LONGSHORT
                    ShowErrMsg(oFrmLongShort, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_SCRIPSID_LONGSHORT
                    ShowErrMsg(oFrmMCXSXLongShort, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SCRIP_SIDWISE_LONGSHORT
                    ShowErrMsg(oFrmLongShortScrip, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_SCRIPWISE_LONGSHORT
                    ShowErrMsg(oFrmMCXSXLongShortScrip, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.JMCL_SCRIPWISE_EQT_REPORT
                    ShowErrMsg(oFrmJMClScripWiseEqtReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.JMCL_SCRIPWISE_EQT_CREDIT_REPORT
                    ShowErrMsg(oFrmJMClScripWiseEqtReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.JM_CASH_REPORT
                    ShowErrMsg(oFrmJMCashReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.JM_FNOMAR_REPORT_NEW
                    ShowErrMsg(oFrmJMMarginReportNEW, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.STRESS_POINT
                    ShowErrMsg(oFrmStressPoint, oErrorMessage.Msg.Trim)
                ' These constants use mixed case. VB identifiers are not case-sensitive, so the
                ' casing has no effect on matching.
                Case xCommonStruct.mdlStructures1.MessageCodes.Gb_UIdWise_TOver_Rpt
                    ShowErrMsg(oFrmGlobeUserIdwiseTO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.Max_Mgn_Utilization
                    ShowErrMsg(oFrmGlobeMaxMgnUtilization, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MappedData_new
                    ShowErrMsg(oFrmMappedDataNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.JM_CASH_REPORT_NEW_NEW
                    ShowErrMsg(oFrmJMCashReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NEW_JM_CASH_REPORT_NEW
                    ' NEW_JM_CASH_REPORT_NEW reaches oFrmJMCashReportNew, the same form as
                    ' JM_CASH_REPORT_NEW_NEW just above.
                    ShowErrMsg(oFrmJMCashReportNew, oErrorMessage.Msg.Trim)


                ' The own-market position codes for cash, FNO, MCXSX cash, MCXSX FNO, MCX, UCX and
                ' NCDEX each reach one form. The UCX one is ofrmMrktPosnUCX.
                Case xCommonStruct.mdlStructures1.MessageCodes.OUR_MARKET_POSN_CASH
                    ShowErrMsg(oFrmOurMktPosnCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OUR_MARKET_POSN_FNO
                    ShowErrMsg(oFrmOurMktPosnFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MARKET_POSN_MCXSX_CASH
                    ShowErrMsg(oFrmOurMktPosnMCXSXCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MARKET_POSN_MCXSX_FNO
                    ShowErrMsg(oFrmOurMktPosnMCXSXFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OUR_MARKET_POSN_MCX
                    ShowErrMsg(oFrmOurMktPosnMCX, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OUR_MARKET_POSN_UCX
                    ShowErrMsg(ofrmMrktPosnUCX, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OUR_MARKET_POSN_NCDEX
                    ShowErrMsg(oFrmOurMktPosnNCDEX, oErrorMessage.Msg.Trim)
                ' CROSS_TRADES and its _NSECU code share ofrmCrossTrades.
                Case xCommonStruct.mdlStructures1.MessageCodes.CROSS_TRADES, xCommonStruct.mdlStructures1.MessageCodes.CROSS_TRADES_NSECU
                    ShowErrMsg(ofrmCrossTrades, oErrorMessage.Msg.Trim)
                ' Commodity and currency cross trades and self trades each get their own form. In
                ' each case a branch-wise code and a client-wise code share that form.
                Case xCommonStruct.mdlStructures1.MessageCodes.CROSS_TRADES_COMM_EXCH_WISE_BR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.CROSS_TRADES_COMM_EXCH_WISE_CL_NSE_BSE
                    ShowErrMsg(ofrmCommCrossTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CROSS_TRADES_CURR_EXCH_WISE_BR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.CROSS_TRADES_CURR_EXCH_WISE_CL_NSE_BSE
                    ShowErrMsg(ofrmCurrCrossTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SELF_TRADES_COMM_EXCH_WISE_BR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.SELF_TRADES_COMM_EXCH_WISE_CL_NSE_BSE
                    ShowErrMsg(ofrmCommSelfTrades, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SELF_TRADES_CURR_EXCH_WISE_BR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.SELF_TRADES_CURR_EXCH_WISE_CL_NSE_BSE
                    ShowErrMsg(ofrmCurrSelfTrades, oErrorMessage.Msg.Trim)

                ' BULK_DEAL reaches ofrmBulkDeal. MARKET_BULK_DEALS and LIVE_MARKET_BULK_DEALS
                ' further down reach other forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.BULK_DEAL
                    ShowErrMsg(ofrmBulkDeal, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.STAKE_REPORT
                    ShowErrMsg(ofrmStakeReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.FIRST_TRADE
                    ShowErrMsg(ofrmFirstTrade, oErrorMessage.Msg.Trim)
                ' The client-wise and plain scrip-wise open-interest codes share
                ' ofrmScripWiseOpenInterest. OPENINTEREST and OPENINTEREST_COMM each use a form of
                ' their own.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLWISE_SCRIPWISE_OPEN_INTR, xCommonStruct.mdlStructures1.MessageCodes.SCRIPWISE_OPEN_INTR
                    ShowErrMsg(ofrmScripWiseOpenInterest, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BAN_SECURITIES, xCommonStruct.mdlStructures1.MessageCodes.BAN_SECURITIES_NSE
                    ' Unlike most branches, the ban-list cases test the form before handing it to
                    ' the module ShowErrMsg, so that helper never receives a Nothing or disposed
                    ' form here. When ofrmBanScrips is not live, the text is dropped. Both
                    ' BAN_SECURITIES codes land on this one form.
                    If Not IsNothing(ofrmBanScrips) AndAlso Not ofrmBanScrips.IsDisposed Then
                        ShowErrMsg(ofrmBanScrips, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_BAN_SECURITIES, xCommonStruct.mdlStructures1.MessageCodes.MCXSX_BAN_SECURITIES_NSE
                    ' The MCXSX ban list is guarded the same way and is shared by its two codes.
                    If Not IsNothing(ofrmMCXSXBanScrips) AndAlso Not ofrmMCXSXBanScrips.IsDisposed Then
                        ShowErrMsg(ofrmMCXSXBanScrips, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.BAN_SCRIPS_TRADES
                    ' The ban-scrip trades form receives the text only while it is live; otherwise
                    ' the error vanishes without a box.
                    If Not IsNothing(ofrmBanScripsTrades) AndAlso Not ofrmBanScripsTrades.IsDisposed Then
                        ShowErrMsg(ofrmBanScripsTrades, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_BAN_SCRIPS_TRADES
                    If Not IsNothing(ofrmMCXSXBanScripsTrades) AndAlso Not ofrmMCXSXBanScripsTrades.IsDisposed Then
                        ShowErrMsg(ofrmMCXSXBanScripsTrades, oErrorMessage.Msg.Trim)
                    End If
                ' BAN_SCRIPS_SUMMARY and MCXSX_BAN_SCRIPS_SUMMARY reach separate summary forms
                ' under the live-form test. GET_OBSERVATION_POINT sits between them.
                Case xCommonStruct.mdlStructures1.MessageCodes.BAN_SCRIPS_SUMMARY
                    If Not IsNothing(ofrmBanScripsummary) AndAlso Not ofrmBanScripsummary.IsDisposed Then
                        ShowErrMsg(ofrmBanScripsummary, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.GET_OBSERVATION_POINT
                    ' GET_OBSERVATION_POINT is answered on oFrmbanscrippro under the same
                    ' live-form test as the ban lists.
                    If Not IsNothing(oFrmbanscrippro) AndAlso Not oFrmbanscrippro.IsDisposed Then
                        ShowErrMsg(oFrmbanscrippro, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_BAN_SCRIPS_SUMMARY
                    If Not IsNothing(ofrmMCXSXBanScripsummary) AndAlso Not ofrmMCXSXBanScripsummary.IsDisposed Then
                        ShowErrMsg(ofrmMCXSXBanScripsummary, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.ILLIQUIDSCRIP, xCommonStruct.mdlStructures1.MessageCodes.ILLIQUIDSCRIPII
                    ' Both illiquid-scrip codes share ofrmIlliquidScrips, shown only while that
                    ' form is live.
                    If Not IsNothing(ofrmIlliquidScrips) AndAlso Not ofrmIlliquidScrips.IsDisposed Then
                        ShowErrMsg(ofrmIlliquidScrips, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.BMESCRIPSTRADES, xCommonStruct.mdlStructures1.MessageCodes.ILLIQUID_SCRIPS_TRADES
                    ' BMESCRIPSTRADES and ILLIQUID_SCRIPS_TRADES both fill
                    ' ofrmIlliquidScripsTrades behind the same guard.
                    If Not IsNothing(ofrmIlliquidScripsTrades) AndAlso Not ofrmIlliquidScripsTrades.IsDisposed Then
                        ShowErrMsg(ofrmIlliquidScripsTrades, oErrorMessage.Msg.Trim)
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.ILLIQUID_SCRIPS, xCommonStruct.mdlStructures1.MessageCodes.ILLIQUID_SCRIPS_NSE_CM
                    ' The NSE illiquid codes go to their own form, ofrmIlliquidScripsNSE, not to
                    ' ofrmIlliquidScrips above.
                    If Not IsNothing(ofrmIlliquidScripsNSE) AndAlso Not ofrmIlliquidScripsNSE.IsDisposed Then
                        ShowErrMsg(ofrmIlliquidScripsNSE, oErrorMessage.Msg.Trim)
                    End If
                ' The MCXSX illiquid pair reaches ofrmIlliquidScripsMCXSX, apart from the NSE and
                ' plain illiquid forms above.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_ILLIQUIDSCRIP, xCommonStruct.mdlStructures1.MessageCodes.MCXSX_ILLIQUIDSCRIPII
                    If Not IsNothing(ofrmIlliquidScripsMCXSX) AndAlso Not ofrmIlliquidScripsMCXSX.IsDisposed Then
                        ShowErrMsg(ofrmIlliquidScripsMCXSX, oErrorMessage.Msg.Trim)
                    End If
                ' The illiquid summary pair is not wrapped in a live-form test. The form goes
                ' straight to the module ShowErrMsg, unlike the other illiquid clauses just above.
                Case xCommonStruct.mdlStructures1.MessageCodes.ILLIQUID_SCRIPS_SUMMARY1, xCommonStruct.mdlStructures1.MessageCodes.ILLIQUID_SCRIPS_SUMMARY2
                    ShowErrMsg(ofrmIlliquidScripsummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADES_DIFF
                    ShowErrMsg(ofrmTradesDifference, oErrorMessage.Msg.Trim)
                ' The three BSE group-wise cash quantity codes share ofrmBSEGrpWiseCashQty.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_GRPWISE_CASH_QTY, xCommonStruct.mdlStructures1.MessageCodes.BSE_GRPWISE_CASH_QTY_II, xCommonStruct.mdlStructures1.MessageCodes.BSE_GRPWISE_CASH_QTY_III
                    ShowErrMsg(ofrmBSEGrpWiseCashQty, oErrorMessage.Msg.Trim)

                ' Three ledger-balance codes, including the USD one, share one history form. The
                ' currency, MCXSX, MCX and NCDEX trios below follow the same pattern, one form per
                ' trio.
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_LED_BAL, xCommonStruct.mdlStructures1.MessageCodes.BR_LED_BAL_COMM, xCommonStruct.mdlStructures1.MessageCodes.BR_LED_BAL_COMM_USD
                    ShowErrMsg(ofrmBrWiseLedBalHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_CURR_NSE, xCommonStruct.mdlStructures1.MessageCodes.BRLEDBAL_CURR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.BRLEDBAL_CURR_USD
                    ShowErrMsg(ofrmCurrBrWiseLedBalHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_MCXSX_CURR, xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_MCXSX_CURR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_MCXSX_CURR_USD
                    ShowErrMsg(ofrmMCXCurrBrWiseLedBalHistory, oErrorMessage.Msg.Trim)
                ' The MCX ledger trio reaches ofrmMCXCurrBrWiseLedBalHistory, the same form as the
                ' MCXSX trio just above.
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_MCX_CURR, xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_MCX_CURR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_MCX_CURR_USD
                    ShowErrMsg(ofrmMCXCurrBrWiseLedBalHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_NCDEX_CURR, xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_NCDEX_CURR_NSE_BSE, xCommonStruct.mdlStructures1.MessageCodes.BR_LEDBAL_NCDEX_CURR_USD
                    ShowErrMsg(ofrmNCDEXBrWiseLedBalHistory, oErrorMessage.Msg.Trim)
                ' Each exchange family has its own client ledger-balance history form: base, NSE
                ' currency, MCX currency through NSEMCXSX_CL_HIS_NEW, MCX and NCDEX.
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_LED_BAL_HIS
                    ShowErrMsg(ofrmClientLedBalHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NSECURR_CL_LD_HIS
                    ShowErrMsg(ofrmCurrClientLedBalHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NSEMCXSX_CL_HIS_NEW
                    ShowErrMsg(ofrmMCXCurrClientLedBalHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CL_LD_HIS
                    ShowErrMsg(ofrmMCXClientLedBalHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_CL_LD_BAL_HIS
                    ShowErrMsg(ofrmNCDEXClientLedBalHistory, oErrorMessage.Msg.Trim)

                ' The base and BSE outstanding-history codes share ofrmClientPosnHistory.
                Case xCommonStruct.mdlStructures1.MessageCodes.CL_OUTSTN_HIS, xCommonStruct.mdlStructures1.MessageCodes.CL_OUTSTN_HIS_BSE
                    ShowErrMsg(ofrmClientPosnHistory, oErrorMessage.Msg.Trim)
                ' The outstanding and position history codes for NSE currency, MCX currency, MCX
                ' and NCDEX each reach one form.
                Case xCommonStruct.mdlStructures1.MessageCodes.NSECURR_CL_OUTSTN_HIS
                    ShowErrMsg(ofrmNseCurrClientPosnHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXCURR_CL_OUTSTN_HIS
                    ShowErrMsg(ofrmMCXCurrClientPosnHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CL_POSN_HIS
                    ShowErrMsg(ofrmMCXClientPosnHistory, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_CL_POSN_HIS
                    ShowErrMsg(ofrmNCDEXClientPosnHistory, oErrorMessage.Msg.Trim)

                ' MCX_CL_POSN_HIS_DATA reaches ofrmMcxClPosnHistoryData, separate from
                ' ofrmMCXClientPosnHistory used by MCX_CL_POSN_HIS.
                Case xCommonStruct.mdlStructures1.MessageCodes.MCX_CL_POSN_HIS_DATA
                    ShowErrMsg(ofrmMcxClPosnHistoryData, oErrorMessage.Msg.Trim)
                ' The NCDEX position-history code and its COMM variant share
                ' ofrmNCDEXClPosnHistoryData.
                Case xCommonStruct.mdlStructures1.MessageCodes.NCDEX_CL_POSN_HIS_DATA, xCommonStruct.mdlStructures1.MessageCodes.NCDEX_CL_POSN_HIS_DATA_COMM
                    ShowErrMsg(ofrmNCDEXClPosnHistoryData, oErrorMessage.Msg.Trim)

                ' OPENINTEREST reaches ofrmOpenInterest, and TOTALSECURITY reaches
                ' oFrmTotalSecuritiesNewreport.
                Case xCommonStruct.mdlStructures1.MessageCodes.OPENINTEREST
                    ShowErrMsg(ofrmOpenInterest, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TOTALSECURITY
                    ShowErrMsg(oFrmTotalSecuritiesNewreport, oErrorMessage.Msg.Trim)
                ' Arbitrage reports VI and VII reach their own forms. Reports VIII and IX follow
                ' near the end.
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORTVI
                    ShowErrMsg(oFrmArbitrageReportVI, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORTVII
                    ShowErrMsg(oFrmArbitrageReportVII, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_PRDTYPEWISE_COMBINED_COMM
                    ShowErrMsg(oFrmEVNOBEXCombinedCommodity, oErrorMessage.Msg.Trim)
                ' CRCRT_OBSV and CRCRT_OBSV_NEW share ofrmCircuitObservation, while
                ' CIRCUIT_OBSERVATION and CRCRT_OBSV_NewT7 go to the II form below.
                Case xCommonStruct.mdlStructures1.MessageCodes.CRCRT_OBSV, xCommonStruct.mdlStructures1.MessageCodes.CRCRT_OBSV_NEW
                    ShowErrMsg(ofrmCircuitObservation, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CIRCUIT_OBSERVATION, xCommonStruct.mdlStructures1.MessageCodes.CRCRT_OBSV_NewT7
                    ShowErrMsg(ofrmCircuitObservationII, oErrorMessage.Msg.Trim)
                ' The naked short sell codes cover cash and FNO. The FNO _NEW code reaches
                ' oFrmNakedShortMCXSXFNO, the MCXSX form.
                Case xCommonStruct.mdlStructures1.MessageCodes.NAKED_SHORT_SELL_CASH
                    ShowErrMsg(oFrmNakedShortCash, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NAKED_SHORT_SELL_FNO
                    ShowErrMsg(oFrmNakedShortFNO, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NAKED_SHORT_SELL_FNO_NEW
                    ShowErrMsg(oFrmNakedShortMCXSXFNO, oErrorMessage.Msg.Trim)
                ' Combined commodity short, traded commodity shortfall and combined currency short
                ' each reach a separate form.
                Case xCommonStruct.mdlStructures1.MessageCodes.CMB_COMM_SHORT
                    ShowErrMsg(ofrmCombinedCommodityShort, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADEDCOMMODITYSHORTFALL
                    ShowErrMsg(ofrmCommMgnShortFall, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CMB_CURR_SHORT
                    ShowErrMsg(oFrmCombinedCurrenyShort, oErrorMessage.Msg.Trim)
                ' The currency market-wide and client-wise position limits reach two currency
                ' forms, apart from the equity position-limit forms above.
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_MARKET_WIDE_POSLIMIT
                    ShowErrMsg(oFrmCurrencyMarketWidePosition, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_CL_WISE_POSNLIMIT
                    ShowErrMsg(oFrmCurrClientWisePosnLimit, oErrorMessage.Msg.Trim)
                ' The market data codes from MARKET_TURNOVER through LIVE_MARKET_BULK_DEALS each
                ' reach one form, and none of them share.
                Case xCommonStruct.mdlStructures1.MessageCodes.MARKET_TURNOVER
                    ShowErrMsg(oFrmMarketTurnOver, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DERIVATIVE_TRENDS
                    ShowErrMsg(oFrmDerivativesTrends, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.UNSUAL_VOLUME
                    ShowErrMsg(oFrmUnusualVolumeStocks, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.STOCK_TRENDS
                    ShowErrMsg(oFrmStockTrends, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.STOCK_HIGH_LOW
                    ShowErrMsg(oFrmStockHighLow, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GAINERS_LOSERS
                    ShowErrMsg(oFrmMarketGainersLosers, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CIRCUIT_FILTER
                    ShowErrMsg(oFrmCircutFilterSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.INVESTOR_CATEGORY
                    ShowErrMsg(oFrmInvestorCategorywiseTurnover, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADING_HIGHLIGHT
                    ShowErrMsg(oFrmTradingHighlights, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MARKET_BULK_DEALS
                    ShowErrMsg(oFrmMarketBulkDeals, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MARKET_BLOCK_DEALS
                    ShowErrMsg(oFrmMarketBlockDeals, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.LIVE_MARKET_BULK_DEALS
                    ShowErrMsg(oFrmLiveMarketBulkDeals, oErrorMessage.Msg.Trim)
                ' The ABN_MONEY_POSN codes for FNO, M2M, BOD margin and cash-FNO, and
                ' ALP_CONSOLIDATED_POSN, each reach one ALM form.
                Case xCommonStruct.mdlStructures1.MessageCodes.ABN_MONEY_POSN_FNO
                    ShowErrMsg(oFrmALMFnoReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ABN_MONEY_POSN_M2M
                    ShowErrMsg(oFrmALMm2mReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ABN_MONEY_POSN_BODMargin
                    ShowErrMsg(oFrmALMBODMarginReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ABN_MONEY_POSN_CASHFNO
                    ShowErrMsg(oFrmALMCashFNOReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALP_CONSOLIDATED_POSN
                    ShowErrMsg(oFrmALMConsolidatedReport, oErrorMessage.Msg.Trim)
                ' The CON consolidated position base code and its _NEW code reach two separate
                ' forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.CON_CONSOLIDATED_POSN
                    ShowErrMsg(oFrmCONConsolidatedReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CON_CONSOLIDATED_POSN_NEW
                    ShowErrMsg(oFrmCONConsolidatedReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALM_FNO_SHORT
                    ShowErrMsg(oFrmALMFNOShortage, oErrorMessage.Msg.Trim)
                ' The combined consolidated position base code and its _NEW code reach two MINEZO
                ' forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_CONSOLIDATED_POSN
                    ShowErrMsg(oFrmMINEZOCombConsolidatedReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_CONSOLIDATED_POSN_NEW
                    ShowErrMsg(oFrmMINEZOCombConsolidatedReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SHORT_MARGIN
                    ShowErrMsg(oFrmShortMarginReport, oErrorMessage.Msg.Trim)
                ' The MINEZO M2M summary base and _NEW codes reach two KNA M2M forms.
                ' MINEZO_M2M_SUMMARY_II reaches oFrmKNARMSSnapShotNew.
                Case xCommonStruct.mdlStructures1.MessageCodes.MINEZO_M2M_SUMMARY
                    ShowErrMsg(oFrmKNAM2MSummReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MINEZO_M2M_SUMMARY_NEW
                    ShowErrMsg(oFrmKNAM2MSummReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MINEZO_M2M_SUMMARY_II
                    ShowErrMsg(oFrmKNARMSSnapShotNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_RMS_SNAPSHOT
                    ShowErrMsg(oFrmCommRMSSnapShot, oErrorMessage.Msg.Trim)
                ' EVNOBEX_FNO_REPORT reaches oFrmBPTFNOReportNew, and EVNOBEX_CASH_REPORT reaches
                ' oFrmEVNOBEXCashReportNew.
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_FNO_REPORT
                    ShowErrMsg(oFrmBPTFNOReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_CASH_REPORT
                    ShowErrMsg(oFrmEVNOBEXCashReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.XTS_SV_DATA
                    ShowErrMsg(oFrmSurveillanceData, oErrorMessage.Msg.Trim)
                ' OPTION_GREEKS reaches oFrmOptionGreeks, and OPTION_GREEKS_NEW reaches
                ' oFrmoptionGreek. VB identifiers ignore case, so the trailing s is what keeps
                ' these two fields apart.
                Case xCommonStruct.mdlStructures1.MessageCodes.OPTION_GREEKS
                    ShowErrMsg(oFrmOptionGreeks, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OPTION_GREEKS_NEW
                    ShowErrMsg(oFrmoptionGreek, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.AGRINONAGRI_REPORT
                    ShowErrMsg(oFrmAgriNonAgriRiskReport, oErrorMessage.Msg.Trim)
                ' The EVNOBEX position-detail and traded-client codes each reach their own form.
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_POSN_REPORT_DETAIL_II
                    ShowErrMsg(oFrmEVNOBEXPosnDetails, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_TRADED_CLNT_DTLS
                    ShowErrMsg(oFrmEVNOBEXTradedClientDetails, oErrorMessage.Msg.Trim)
                ' The currency traded-client code reuses oFrmEVNOBEXTradedClientDetails from the
                ' clause above.
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_TRADED_CLNT_DTLS_Currency
                    ShowErrMsg(oFrmEVNOBEXTradedClientDetails, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_RMS_REPORT
                    ShowErrMsg(ofrmBPTRMSReport, oErrorMessage.Msg.Trim)
                ' FINANCIAL_OBLI_COMM and SECURITY_OBLI_COMM reach two separate obligation forms.
                ' The bill details and client margin monitor codes sit between them.
                Case xCommonStruct.mdlStructures1.MessageCodes.FINANCIAL_OBLI_COMM
                    ShowErrMsg(oFrmFinancialObli, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.VEN_BILL_DETAILS
                    ShowErrMsg(ofrmVenBillDetails, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_MARGIN_MONITOR_CLIENT
                    ShowErrMsg(ofrmMgnMonitorClient, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SECURITY_OBLI_COMM
                    ShowErrMsg(oFrmSecurityObli, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NBFC_RISK_REPORT
                    ShowErrMsg(oFrmNBFCRiskReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_SEG_BR_WISE_TO
                    ShowErrMsg(oFrmAllSegBranchWiseTO, oErrorMessage.Msg.Trim)
                ' GALVETRO_REPORT is the first of two codes on oFrmGalvetroReport. The other is
                ' AR_GALVETRO_REPORT.
                Case xCommonStruct.mdlStructures1.MessageCodes.GALVETRO_REPORT
                    ShowErrMsg(oFrmGalvetroReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CD_EQ_OPTION_MTM_REPORT
                    ShowErrMsg(oFrmCDEqOptionMTMReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.AR_GALVETRO_REPORT
                    ' AR_GALVETRO_REPORT shares oFrmGalvetroReport with GALVETRO_REPORT.
                    ShowErrMsg(oFrmGalvetroReport, oErrorMessage.Msg.Trim)
                ' BAN_COMMODITY reaches oFrmTradedBanComm, apart from the COMM_GET_BAN_COMM forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.BAN_COMMODITY
                    ShowErrMsg(oFrmTradedBanComm, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_CURRENCY_REPORT
                    ShowErrMsg(oFrmCurrencyCombinedReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_COMBINED_REPORT
                    ShowErrMsg(oFrmEVNOBEXCombinedReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_COMBINED_CASHFNO_MCX_REPORT
                    ShowErrMsg(oFrmBPTMCXNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.VEN_MARGIN_SHORT_REPORT
                    ShowErrMsg(oFrmVenMarginshortfall, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MAPPED_CLIENT_LIST
                    ShowErrMsg(ofrmMappedClients, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MARGIN_SHORTFALL_REPORT_NEW
                    ShowErrMsg(oFrmMarginShortfallNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_NCDEX
                    ShowErrMsg(oFrmBPTNCDEX, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.SHI_SUMMARY_REPORT
                    ShowErrMsg(oFrmSHISummaryReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EQUITY_RMS_REPORT
                    ShowErrMsg(oFrmEquityRMSReport, oErrorMessage.Msg.Trim)
                ' The GLOBE M2M, combined commodity FNO M2M base and _NEW, SMS and exchange ledger
                ' codes each reach their own form.
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_M2M_REPORT
                    ShowErrMsg(oFrmGlobeM2MReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_COMM_FNO_M2M_REPORT
                    ShowErrMsg(oFrmGlobeCombinedSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_SMS_REPORT
                    ShowErrMsg(oFrmGlobeSMSReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_COMM_FNO_M2M_REPORT_NEW
                    ShowErrMsg(oFrmGlobeCombinedSummaryNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_EXCH_LEDGER_REPORT
                    ShowErrMsg(oFrmGlobeExchangeWiseMarginReport, oErrorMessage.Msg.Trim)
                ' The Dorlalix summary and FNO M2M summary codes, each with a base and a _NEW, use
                ' four forms. ALMETIA_FNO_SUMMARY sits among them on oFrmKYNFNOM2MSummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.DORLALIX_SUMARY_REPORT
                    ShowErrMsg(oFrmDorlalixSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DORLALIX_SUMARY_REPORT_NEW
                    ShowErrMsg(oFrmDorlalixSummaryNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DORLALIX_FNO_M2M_SUMMARY
                    ShowErrMsg(oFrmDorlalixFNOM2MSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ALMETIA_FNO_SUMMARY
                    ShowErrMsg(oFrmKYNFNOM2MSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.DORLALIX_FNO_M2M_SUMMARY_NEW
                    ShowErrMsg(oFrmDorlalixFNOM2MSummaryNew, oErrorMessage.Msg.Trim)
                ' VEN_COMBINED_POSN reaches oFrmVENCombinedReport and _NEW reaches
                ' oFrmVENCombinedReportII. _NEW2 and _NEW3 both reach oFrmVenNakedShortSell.
                Case xCommonStruct.mdlStructures1.MessageCodes.VEN_COMBINED_POSN
                    ShowErrMsg(oFrmVENCombinedReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_COMBINED_M2M
                    ShowErrMsg(oFrmCommodityCombinedM2M, oErrorMessage.Msg.Trim)
                ' CLIENT_POSITION_REPORT reaches oFrmCombinedReportIIDorlalixNew.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENT_POSITION_REPORT
                    ShowErrMsg(oFrmCombinedReportIIDorlalixNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.VEN_COMBINED_POSN_NEW
                    ShowErrMsg(oFrmVENCombinedReportII, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.VEN_COMBINED_POSN_NEW2
                    ShowErrMsg(oFrmVenNakedShortSell, oErrorMessage.Msg.Trim)
                ' VEN_COMBINED_POSN_NEW3 reaches oFrmVenNakedShortSell, as VEN_COMBINED_POSN_NEW2
                ' does.
                Case xCommonStruct.mdlStructures1.MessageCodes.VEN_COMBINED_POSN_NEW3
                    ShowErrMsg(oFrmVenNakedShortSell, oErrorMessage.Msg.Trim)
                ' The opening bell summary base code and its _NEW code reach two separate forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.OPENING_BELL_SUMMARY
                    ShowErrMsg(oFrmOpeningBellSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.OPENING_BELL_SUMMARY_NEW
                    ShowErrMsg(oFrmOpeningBellSummaryNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.VEN_REAL_TIME_RISK_REPORT
                    ShowErrMsg(oFrmEmkeyRealTimeRiskReport, oErrorMessage.Msg.Trim)
                ' COMM_SMS_DATA reaches oFrmDayEndSMSSummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_SMS_DATA
                    ShowErrMsg(oFrmDayEndSMSSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_POSN_REPORT_DETAIL
                    ShowErrMsg(oFrmCommPosnDetails, oErrorMessage.Msg.Trim)
                ' The consortium detail, overall cash summary and margin report codes each reach a
                ' form of their own.
                Case xCommonStruct.mdlStructures1.MessageCodes.CONSORTIUM_DETAIL_REPORT
                    ShowErrMsg(oFrmConsortiumDetailReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CONSORTIUM_OVERALL_CASH_SUMMARY
                    ShowErrMsg(oFrmConsortiumOverAllCashSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CONSORTIUM_MARGIN_REPORT
                    ShowErrMsg(oFrmConsortiumMarginReport, oErrorMessage.Msg.Trim)
                ' The GLOBE exchange debit check, client obligation details and client ledger
                ' summary each have a base and a _NEW code on separate forms. The stock payout and
                ' currency M2M codes follow.
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_EXCH_DEBIT_CHECK
                    ShowErrMsg(oFrmGlobeExchDebitChkReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_EXCH_DEBIT_CHECK_NEW
                    ShowErrMsg(oFrmGlobeExchDebitChkReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_CL_WISE_OBL_DETAILS
                    ShowErrMsg(oFrmGlobeClWiseOblDetails, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_CL_WISE_OBL_DETAILS_NEW
                    ShowErrMsg(oFrmGlobeClWiseOblDetailsNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_CL_LEDGER_SUMMARY
                    ShowErrMsg(oFrmGlobeClLedgerSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_CL_LEDGER_SUMMARY_NEW
                    ShowErrMsg(oFrmGlobeClLedgerSummaryNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_STK_PAYOUT_REPORT
                    ShowErrMsg(oFrmGlobeStockPayoutReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_CURR_M2M_SUMM
                    ShowErrMsg(oFrmGlobeCurrencyM2MSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBE_CURR_M2M_SUMM_NEW
                    ShowErrMsg(oFrmGlobeCurrencyM2MSummaryNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NB_MAR_DET
                    ShowErrMsg(oFrmNBMgnData, oErrorMessage.Msg.Trim)
                ' All four ELMEVEX codes reach oFrmElmeVexPriviNex.
                Case xCommonStruct.mdlStructures1.MessageCodes.ELMEVEX_MAAL_PHODO1, xCommonStruct.mdlStructures1.MessageCodes.ELMEVEX_MAAL_PHODO2, xCommonStruct.mdlStructures1.MessageCodes.ELMEVEX_MAAL_PHODO3, xCommonStruct.mdlStructures1.MessageCodes.ELMEVEX_MAAL_PHODO4
                    ShowErrMsg(oFrmElmeVexPriviNex, oErrorMessage.Msg.Trim)
                ' TRADE_FILE reaches ofrmTradeFile. So do the four branch-wise summary codes for
                ' BSE cash, NSE cash, MCXSX cash and NSE FNO below, which makes five codes across
                ' five clauses on one form.
                Case xCommonStruct.mdlStructures1.MessageCodes.TRADE_FILE
                    ShowErrMsg(ofrmTradeFile, oErrorMessage.Msg.Trim)
                ' MARTET_WIDE_POSN_LIMIT_NEW, spelled as it stands, reaches
                ' ofrmMarketWidePosnLimit1.
                Case xCommonStruct.mdlStructures1.MessageCodes.MARTET_WIDE_POSN_LIMIT_NEW
                    ShowErrMsg(ofrmMarketWidePosnLimit1, oErrorMessage.Msg.Trim)
                ' These four clauses each target ofrmTradeFile. Putting their codes in one comma
                ' list would route them in the same way.
                Case xCommonStruct.mdlStructures1.MessageCodes.BSE_CASH_BRWISE_SUMM
                    ShowErrMsg(ofrmTradeFile, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NSE_CASH_BRWISE_SUMM
                    ShowErrMsg(ofrmTradeFile, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.MCXSX_CASH_BRWISE_SUMM
                    ShowErrMsg(ofrmTradeFile, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.NFO_BRWISE_SUMM
                    ShowErrMsg(ofrmTradeFile, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.EVNOBEX_COMBINED_SEGWISE_PNL_REPORT
                    ' This code is answered through ofrmClientRT's own ShowErrMsg, and only while
                    ' that form exists and is not disposed. The form itself is not cleared, unlike
                    ' the risk-level codes further down.
                    If Not IsNothing(ofrmClientRT) AndAlso Not ofrmClientRT.IsDisposed Then
                        ofrmClientRT.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If
                ' AZCAT_REPORT and BILL_DETAILS_DAILY each reach a dedicated form.
                Case xCommonStruct.mdlStructures1.MessageCodes.AZCAT_REPORT
                    ShowErrMsg(ofrmAZCat, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BILL_DETAILS_DAILY
                    ShowErrMsg(ofrmBillDetails, oErrorMessage.Msg.Trim)
                ' The pledge company, pay-in/payout, control statement and commodity control
                ' statement codes each reach one form. The other pledge codes near the end use g_
                ' prefixed fields.
                Case xCommonStruct.mdlStructures1.MessageCodes.PLEDGE_COMPANY
                    ShowErrMsg(oFrmCompanyWisePosition, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.PLEDGE_PAYPAYOUT
                    ShowErrMsg(oFrmExchWisePayInPayout, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.PLEDGE_CONTROLSTATEMENT
                    ShowErrMsg(oFrmControlStatement, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.PLEDGE_CONTROLSTATEMENT_COMM
                    ShowErrMsg(oFrmControlStatementComm, oErrorMessage.Msg.Trim)
                ' GIVEUP_REJECTED_ALL shares ofrmGiveUpRej with GIVEUP_REJECTED.
                Case xCommonStruct.mdlStructures1.MessageCodes.GIVEUP_REJECTED_ALL
                    ShowErrMsg(ofrmGiveUpRej, oErrorMessage.Msg.Trim)

                ' AllCashQty reaches oFrmAllCashQty, the same form as ALL_CASH_QTY. Because both
                ' clauses pick the same form, the routing stays the same even if the two constants
                ' share a value and only the earlier clause ever matches.
                Case xCommonStruct.mdlStructures1.MessageCodes.AllCashQty
                    ShowErrMsg(oFrmAllCashQty, oErrorMessage.Msg.Trim)
                ' ALLFNO_QTY and allfnoqty_nsecurr reach oFrmAllFNOQty, the same form already used
                ' by ALL_FNO_QTY and ALL_FNO_QTY_NSECU.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLFNO_QTY, xCommonStruct.mdlStructures1.MessageCodes.allfnoqty_nsecurr
                    ShowErrMsg(oFrmAllFNOQty, oErrorMessage.Msg.Trim)
                ' The MCXSX and MCX FNO quantity codes in this clause also land on oFrmAllFNOQty.
                ' That makes six codes across three clauses for one form, and a change of target
                ' has to cover all three.
                Case xCommonStruct.mdlStructures1.MessageCodes.allmcxsxfnoqty, xCommonStruct.mdlStructures1.MessageCodes.allmcxfnoqty_nsecurr
                    ShowErrMsg(oFrmAllFNOQty, oErrorMessage.Msg.Trim)

                ' ALLINTRAFNO_QTY_NSECURR goes to oFrmAllIntraQtyFNO, the form shared with
                ' ALL_INTRAQTY_FNO. The similarly named ALLINTRAFNO_QTY_NSECU belongs to a
                ' different clause and reaches oFrmAllIntraFNO instead.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALLINTRAFNO_QTY_NSECURR
                    ShowErrMsg(oFrmAllIntraQtyFNO, oErrorMessage.Msg.Trim)
                ' ALL_POSN_NSECURR shares oFrmAllPosn with ALL_POSN, in a separate clause.
                Case xCommonStruct.mdlStructures1.MessageCodes.ALL_POSN_NSECURR
                    ShowErrMsg(oFrmAllPosn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.TotalTrades
                    ' TotalTrades uses the form's own ShowErrMsg behind the same live-form test.
                    ' When the form is closed, the error is dropped.
                    If Not IsNothing(ofrmTotalTrades) AndAlso Not ofrmTotalTrades.IsDisposed Then
                        ofrmTotalTrades.ShowErrMsg(oErrorMessage.Msg.Trim)
                    End If

                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENT_RT_RISKLVL_HIGH
                    ' A risk-level code carries no text to show. Msg is never read, and the code
                    ' alone makes ofrmClientRT run ClearRiskyClient with the literal "HIGH". Only
                    ' Nothing is checked, so a form object that is still referenced receives the
                    ' call even after its window has closed.
                    If Not IsNothing(ofrmClientRT) Then
                        ofrmClientRT.ClearRiskyClient("HIGH")
                    End If

                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENT_RT_RISKLVL_LOW
                    ' This is the same reset on ofrmClientRT with the "LOW" selector. The server
                    ' text is again ignored, and nothing is written to the activity log or shown
                    ' in a box.
                    If Not IsNothing(ofrmClientRT) Then
                        ofrmClientRT.ClearRiskyClient("LOW")
                    End If
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENT_RT_MCX_RISKLVL_HIGH
                    ' This is the commodity counterpart on ofrmClientRTCOmm, a separate form from
                    ' ofrmClientRT. A HIGH code for one family never clears the list held by the
                    ' other.
                    If Not IsNothing(ofrmClientRTCOmm) Then
                        ofrmClientRTCOmm.ClearRiskyClient("HIGH")
                    End If

                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENT_RT_MCX_RISKLVL_LOW
                    ' This passes the "LOW" selector to ofrmClientRTCOmm. Like the other three
                    ' risk-level branches it tests only for Nothing, and Msg is unused.
                    If Not IsNothing(ofrmClientRTCOmm) Then
                        ofrmClientRTCOmm.ClearRiskyClient("LOW")
                    End If

                ' These four margin-updation codes and UNSELECT_ALL_CLIENT have no report window.
                ' Their text goes to the activity log with the same time-of-day prefix as
                ' NEW_REQ_RESULT_ERRMSG at the top of the Select, so a change to that prefix
                ' format has to be made in both places.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_STOCK_ALL_INCURR_MARGIN_UPDATION_USD, xCommonStruct.mdlStructures1.MessageCodes.CU_STOCK_ALL_INCURR_MARGIN_UPDATION, _
                    xCommonStruct.mdlStructures1.MessageCodes.CU_STOCK_ALL_INCOMM_MARGIN_UPDATION, xCommonStruct.mdlStructures1.MessageCodes.CU_STOCK_ALL_INCOMM_MARGIN_UPDATION_USD, xCommonStruct.mdlStructures1.MessageCodes.UNSELECT_ALL_CLIENT
                    ' The two False arguments match the NEW_REQ_RESULT_ERRMSG call, so these
                    ' entries go to the activity log with the same settings. ToString() and
                    ' ToString are the same call in VB.
                    ShowActivity(Now.TimeOfDay.ToString() & ": " & oErrorMessage.Msg.Trim, False, False)
                ' The two branch summary codes sit in separate clauses that both reach
                ' oFrmBranchWiseSummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.BRNCH_SUM_NSENSECOMB
                    ShowErrMsg(oFrmBranchWiseSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BRNCH_SUM_BSENSECOMB
                    ShowErrMsg(oFrmBranchWiseSummary, oErrorMessage.Msg.Trim)
                ' The NCMB BOD position codes, single client and all clients, reach two separate
                ' forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.NCMB_CL_POS_BODNEW
                    ShowErrMsg(ofrmNCMBCLPosnWithBOD, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.AllNCMB_CL_POS_BOD
                    ShowErrMsg(ofrmNCMBAllCLPosnWithBOD, oErrorMessage.Msg.Trim)

                ' MarginShortfall_COMBINED_REPORT reaches g_ofrmDevXReportMarginShortFallCurrFO
                ' through the module helper, like the other form fields.
                Case xCommonStruct.mdlStructures1.MessageCodes.MarginShortfall_COMBINED_REPORT
                    ShowErrMsg(g_ofrmDevXReportMarginShortFallCurrFO, oErrorMessage.Msg.Trim)

                ' ENRICHM2M_LIQUORM2M reaches oFrmRiskMonitoring. The comparison and commodity
                ' risk-monitoring codes that follow each have their own form.
                Case xCommonStruct.mdlStructures1.MessageCodes.ENRICHM2M_LIQUORM2M
                    ShowErrMsg(oFrmRiskMonitoring, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.REQ_RISK_MONITORING_COMPARISION
                    ShowErrMsg(oFrmRiskMonitoringComparison, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.REQ_RISK_MONITORING_COMMODITY
                    ShowErrMsg(oFrmRiskMonitoringCommodity, oErrorMessage.Msg.Trim)

                ' The MCX, DGCX and NCDEX commodity M2M summaries each reach a separate form.
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_SUMMARY_MCXCOMM
                    ShowErrMsg(ofrmCommMcxM2MSummary, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_SUMMARY_DGCX_SUMM
                    ShowErrMsg(ofrmCommDGCXM2MSummary, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_SUMMARY_NCDEXCOMM
                    ShowErrMsg(ofrmCommNcdexM2MSummary, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CAPITAL_MANAGEMENT
                    ShowErrMsg(ofrmCapitalManagement, oErrorMessage.Msg.Trim)

                ' The TM report codes for all segments and for currency reach two forms. The TM
                ' position codes for currency and commodity that follow reach two more.
                Case xCommonStruct.mdlStructures1.MessageCodes.REQ_TM_REPORT_ALL_SEGMENT_DATA
                    ShowErrMsg(oFrmTMReport, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.REQ_TM_REPORT_CURRENCY_DATA
                    ShowErrMsg(ofrmCurrencyTMReport, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CURR_CL_POSN_WITH_BOD_TM
                    ShowErrMsg(ofrmCurrClPosnBODTM, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_CL_POSN_WITH_BOD_TM
                    ShowErrMsg(ofrmComClPosnBODTM, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.CL_SCRIPWISE_PORTFOLIO_NEW
                    ShowErrMsg(oFrmClWiseScripWisePortfolioNew, oErrorMessage.Msg.Trim)
                ' REQ_RISK_REPORT, FNO_M2M_SUMMARY_REPORTII and the two commodity risk report
                ' codes each reach one form.
                Case xCommonStruct.mdlStructures1.MessageCodes.REQ_RISK_REPORT
                    ShowErrMsg(ofrmRiskReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.FNO_M2M_SUMMARY_REPORTII
                    ShowErrMsg(ofrmFNOM2MSummaryNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_RISK_REPORT
                    ShowErrMsg(ofrmCommodityRiskReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.COMM_RISK_REPORT_ALL
                    ShowErrMsg(ofrmAllCommodityRiskReport, oErrorMessage.Msg.Trim)
                ' The three GLOBAL M2M _NEW codes, for equity, currency and commodity, reach three
                ' separate forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBAL_M2M_NEW
                    ShowErrMsg(ofrmGlobeM2MReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBALCURR_M2M_NEW
                    ShowErrMsg(ofrmCurrencyM2MReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.GLOBECOMM_M2M_NEW
                    ShowErrMsg(ofrmCommodityM2MReportNew, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORTVIII
                    ShowErrMsg(oFrmArbitrageReportVIII, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.ARBITRAGE_REPORTIX
                    ShowErrMsg(oFrmArbitrageReportIX, oErrorMessage.Msg.Trim)
                ' PAY_IN_PAYOUT reaches oFrmExchangeWisePayInOutCashSegment. PLEDGE_PAYPAYOUT
                ' above reaches oFrmExchWisePayInPayout, a different form.
                Case xCommonStruct.mdlStructures1.MessageCodes.PAY_IN_PAYOUT
                    ShowErrMsg(oFrmExchangeWisePayInOutCashSegment, oErrorMessage.Msg.Trim)
                ' The NSEMCX currency and equity summary codes share ofrmNSEMCXSummary.
                Case xCommonStruct.mdlStructures1.MessageCodes.NSEMCXCD_SUMMARY, xCommonStruct.mdlStructures1.MessageCodes.NSEMCXEQ_SUMMARY
                    ShowErrMsg(ofrmNSEMCXSummary, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.RISK_MONITOR_SUMMARY
                    ShowErrMsg(oFrmRiskMonitoringSummary, oErrorMessage.Msg.Trim)
                ' This is a bare literal with an empty body. A code equal to 407 is consumed
                ' silently: no window is updated, no activity line is written and no message box
                ' appears. Because this clause sits above the ones that follow, a named constant
                ' further down with the same value would never be matched.
                Case 407
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_ALL_SEGMENT_REPORTMSG
                    ShowErrMsg(oFrmAllSegmentM2MReport, oErrorMessage.Msg.Trim)

                ' LIVE_LIMIT_ALL_BODMGN and FO_SUMMARY_MESSAGECODE each reach a dedicated form.
                Case xCommonStruct.mdlStructures1.MessageCodes.LIVE_LIMIT_ALL_BODMGN
                    ShowErrMsg(oFrmAllSegBODLiveMarginLimit, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.FO_SUMMARY_MESSAGECODE
                    ShowErrMsg(oFrmFOSummary, oErrorMessage.Msg.Trim)
                ' REQ_REMARKS_EXCEPTION is the first of two codes on oFrmZoneRemarks.
                Case xCommonStruct.mdlStructures1.MessageCodes.REQ_REMARKS_EXCEPTION
                    ShowErrMsg(oFrmZoneRemarks, oErrorMessage.Msg.Trim)
                ' The _NEW remarks code reaches oFrmZoneRemarks, the same form as
                ' REQ_REMARKS_EXCEPTION just above.
                Case xCommonStruct.mdlStructures1.MessageCodes.REQ_REMARKS_EXCEPTION_NEW
                    ShowErrMsg(oFrmZoneRemarks, oErrorMessage.Msg.Trim)

                ' The client-wise and branch-or-zone-wise uncovered M2M reports reach two separate
                ' forms.
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_CLWISE_UNCOVERED_REPORT
                    ShowErrMsg(oFrmClientWiseUncoveredReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_BRZONEWISE_UNCOVERED_REPORT
                    ShowErrMsg(oFrmBranchORZoneWiseUncoveredReport, oErrorMessage.Msg.Trim)

                ' The client-wise scrip-wise VaR margin, client exposure and branch-wise scrip
                ' concentration codes each reach a form of their own.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLWISE_SCRIPWISE_VARMARGIN_REPORT
                    ShowErrMsg(oFrmClientWiseScripWiseVarMgn, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.CLWISE_EXPOSURE_REPORT
                    ShowErrMsg(oFrmClientExposureReport, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.BRWISE_SCRIPCONCEN_REPORT
                    ShowErrMsg(oFrmBranchWiseScripConcentrationReport, oErrorMessage.Msg.Trim)
                ' M2M_FNO_BSESUMMARY and M2M_FNO_SUMMARY7 share oFrmM2MBSEFnoSummaryV.
                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_BSESUMMARY, xCommonStruct.mdlStructures1.MessageCodes.M2M_FNO_SUMMARY7
                    ShowErrMsg(oFrmM2MBSEFnoSummaryV, oErrorMessage.Msg.Trim)
                ' CLIENT_POSITION_NEW reaches ofrmClientpositionMCXSXFNO, not the intraday form
                ' ofrmClientpositionIntraMCXSXFNO used by CU_SID_INTRA_MCXSX_FNO.
                Case xCommonStruct.mdlStructures1.MessageCodes.CLIENT_POSITION_NEW
                    ShowErrMsg(ofrmClientpositionMCXSXFNO, oErrorMessage.Msg.Trim)

                ' Seventeen dashboard codes, spread over several continuation lines, all reach
                ' ofrmRMDashBoardNew. A new dashboard request code has to join this list, or it
                ' falls to Case Else.
                Case xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_LIQUORM2MREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_MGNMISREPREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_BRWISEMGNMISREPREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_CLWISEMGNMISREPREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_ENRICHEDM2MMISREPREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_ALLSEGSTTMISREPREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_AlLSEGALMMISREPREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_ALLSEGXSPANMISREPREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_ALLSEGMEGAMISREPREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_ALLSEGCASHXSPANMISREPREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_ALLSEGOPTIONMISREPREQ, _
                      xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_M2MCURRENCYREPREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_COMMBRWISEMARGINMISREPREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_COMMCLWISEMARGINMISREPREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_COMMO_ENRICHEDM2MMISREPREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_COMMTRADEOVERREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_COMMMARGINREQ
                    ShowErrMsg(ofrmRMDashBoardNew, oErrorMessage.Msg.Trim)
                ' The equity and currency jobber codes share ofrmJobberDB.
                Case xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_JOBBERREQ, xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_CURRJOBBERREQ
                    ShowErrMsg(ofrmJobberDB, oErrorMessage.Msg.Trim)

                ' Three dashboard MIS codes reach g_ofrmRMMisReport rather than the dashboard form
                ' above.
                Case xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_CURRALLPOSNREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_M2MSUMMARYSCRIPWISEREQ, _
                     xCommonStruct.mdlStructures1.MessageCodes.RMS_DAH_MSG_CD_M2MSUMMARYCLWISEREQ
                    ShowErrMsg(g_ofrmRMMisReport, oErrorMessage.Msg.Trim)

                ' GREEKCALREQ reaches oFrmGreekCalculator, separate from both option greeks
                ' windows.
                Case xCommonStruct.mdlStructures1.MessageCodes.GREEKCALREQ
                    ShowErrMsg(oFrmGreekCalculator, oErrorMessage.Msg.Trim)

                ' The three pledge codes here each reach a different g_ prefixed pledge report
                ' form.
                Case xCommonStruct.mdlStructures1.MessageCodes.PLEDGE_VENBR_COMPANY
                    ShowErrMsg(g_ofrmPledgeReportI, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.PLEDGE_COMPANY_BRCODE
                    ShowErrMsg(g_ofrmPledgereport, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.PLEDGE_SCRIP_BOD
                    ShowErrMsg(g_ofrmPledgereportIV, oErrorMessage.Msg.Trim)


                Case xCommonStruct.mdlStructures1.MessageCodes.OPENINTEREST_COMM
                    ShowErrMsg(oFrmOpenInterestComm, oErrorMessage.Msg.Trim)

                ' CU_GALVETRO reaches its own risk report form, not oFrmGalvetroReport, which
                ' GALVETRO_REPORT and AR_GALVETRO_REPORT share.
                Case xCommonStruct.mdlStructures1.MessageCodes.CU_GALVETRO
                    ShowErrMsg(oFrmJMRiskReport, oErrorMessage.Msg.Trim)
                ' The release report and its _NEW code go to two different forms, g_oFrmReport3
                ' and ofrmReport4, so an error appears only on the window that matches the request
                ' code.
                Case xCommonStruct.mdlStructures1.MessageCodes.req_CU_RELEASE_REPORT
                    ShowErrMsg(g_oFrmReport3, oErrorMessage.Msg.Trim)
                Case xCommonStruct.mdlStructures1.MessageCodes.req_CU_RELEASE_REPORT_NEW
                    ShowErrMsg(ofrmReport4, oErrorMessage.Msg.Trim)
                ' COMBINED_REPORT_CL_RES reaches oFrmCombinedReport, and M2M_T7_Result_Details
                ' below reaches ofrmM2MNewT7Details.
                Case xCommonStruct.mdlStructures1.MessageCodes.COMBINED_REPORT_CL_RES
                    ShowErrMsg(oFrmCombinedReport, oErrorMessage.Msg.Trim)

                Case xCommonStruct.mdlStructures1.MessageCodes.M2M_T7_Result_Details
                    ShowErrMsg(ofrmM2MNewT7Details, oErrorMessage.Msg.Trim)
                ' Any code not listed above ends here, including a MessageCodes member added later
                ' without its own clause. The text is shown as received, without the Trim that
                ' every other branch applies. MsgBox is modal, so this call does not return until
                ' the user closes the box. A new report request therefore needs its own Case
                ' above; otherwise its server errors pop up here instead of appearing on its
                ' window.
                Case Else
                    ' With only a prompt given, MsgBox shows an OK button alone and uses the
                    ' application title as its caption.
                    MsgBox(oErrorMessage.Msg)
            End Select

        Catch ex As Exception
            ' GetCurrentMethod hands this method's reflection info to ErrorLog_Common, so the
            ' entry names PerformErrorAction as its source. The exception is not rethrown.
            ' Whatever the branch had not yet done is skipped, and the caller cannot tell that the
            ' message went undisplayed.
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#End Region
End Module
End Namespace
