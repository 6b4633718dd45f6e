Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports UTIL

Namespace xHawkEyeClient
Partial Module mdlRes_HawkEye
    ''' <summary>
    ''' Routes one server reply to the report handler for its message code, then hands the same
    ''' reply to the combined report. Bytes2Process is an array, so every handler and
    ''' CombinedReportHawkEye work on the same buffer. A handler that writes into it changes what
    ''' later handlers and the combined report read. Nothing is returned. Success or failure shows
    ''' only through the handlers' own effects and the error log.
    ''' </summary>
    Public Sub ProcessDataHawkEye(ByVal Bytes2Process() As Byte, ByVal iMsgCode As xCommonStruct.mdlStructures1.MessageCodes)

        ' One Try covers the whole dispatch. If a handler throws, control jumps straight to the
        ' Catch. That branch's g_LastKeyPressAt update is skipped, and CombinedReportHawkEye is
        ' never called for that reply. The exception is logged and not rethrown, so the caller
        ' sees a normal return.
        Try

            ' The case labels, MessageCodes names or plain integers, are matched by value. Select
            ' Case runs only the first branch whose label matches. A code added here that is
            ' already listed further down would therefore leave one of the two branches
            ' unreachable, so search the whole list before adding a code. Most branches call their
            ' handler only while the report's form variable is not Nothing. A reply that arrives
            ' when that window is not open is dropped here without error. It still reaches the
            ' combined report after the Select.
            Select Case iMsgCode

                ' Codes TradeFileBroadCastResp and CurrentRateResp further down are gated on this same form, so three message
                ' codes feed ofrmClientpositionWithBOD.
                Case MessageCodes.ClientPositionWithBOD
                    If ofrmClientpositionWithBOD IsNot Nothing Then
                        Call ProcessClientPositionDataResponse(Bytes2Process)
                    End If
                    ' This sits outside the If, so any reply with this code counts as activity
                    ' even when the window is closed and the data is discarded. Most branches
                    ' follow this pattern.
                    g_LastKeyPressAt = Now

                ' The form variable here carries the g_ prefix, unlike most of the report forms
                ' checked in this Select.
                Case MessageCodes.VarMargin
                    ' The gate tests this single variable. A VarMargin reply received while it is
                    ' Nothing still updates the timestamp and still reaches the combined report,
                    ' but no report handler sees it.
                    If g_ofrmVarMarginBSE_NSE IsNot Nothing Then

                        Call ProcessVarMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The margin difference report has the common shape: one code, one form variable,
                ' one handler, and the timestamp set after the If whether or not the handler ran.
                Case MessageCodes.margindifferencereport
                    If g_ofrmMarginDiffReport IsNot Nothing Then

                        Call ProcessMarginDifferencereportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' ClientPositionWithBODTM has its own form and handler, separate from
                ' ClientPositionWithBOD. A reply of one code never reaches the other's window
                ' through this Select.
                Case MessageCodes.ClientPositionWithBODTM
                    If ofrmClientpositionWithBODTM IsNot Nothing Then

                        Call ProcessClientPositionDataResponseTM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This code is gated on ofrmCLPosnBODTM, not on ofrmClientpositionWithBODTM from
                ' the branch above. The two windows are fed independently, and either can be open
                ' without the other.
                Case MessageCodes.CmpCLPosnBODTMNEW
                    If ofrmCLPosnBODTM IsNot Nothing Then

                        Call ProcessCLPosnBODTMNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes clientAmountDetails, clientAmountDetailsNO and ClientRemarkSegment all feed ofrmFundUtilization, each through its own
                ' handler.
                Case MessageCodes.clientAmountDetails
                    ' Only the bytes are passed, so the three handlers that serve
                    ' ofrmFundUtilization cannot tell from their arguments which code arrived.
                    ' Each code has its own handler for that reason.
                    If ofrmFundUtilization IsNot Nothing Then
                        Call ProcessclientAmountDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.clientAmountDetailsNO
                    ' Same form check as clientAmountDetails. If ofrmFundUtilization closes
                    ' between the two replies, this second one is dropped, while the first may
                    ' already have been shown.
                    If ofrmFundUtilization IsNot Nothing Then
                        Call ProcessclientAmountDetailsNOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The scrip-name reply is gated on ofrmStockUpdate, not on a report form of the
                ' same name.
                Case MessageCodes.GetScripNames
                    ' If ofrmStockUpdate is Nothing, nothing is done with the scrip names here.
                    ' The reply still passes through to CombinedReportHawkEye below, which
                    ' receives every reply that does not throw.
                    If ofrmStockUpdate IsNot Nothing Then
                        Call ProcessGetScripNamesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' CurrClPosnBODTM and the integer case 934 below follow the same one-form,
                ' one-handler pattern, each with its own form variable.
                Case MessageCodes.CurrClPosnBODTM
                    If ofrmCurrClPosnBODTM IsNot Nothing Then

                        Call ProcessCurrClientPositionDataResponseTM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' With Option Strict Off, the integer label is compared with the numeric value of
                ' iMsgCode. A reply whose code equals 934 lands here, as it would under a named
                ' member of equal value.
                Case 934
                    If ofrmComClPosnBODTM IsNot Nothing Then

                        Call ProcessCommClientPositionDataResponseTM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The client position family starts here: cash, FNO, intra combined, intra cash,
                ' intra cash segment-wise and intra FNO. Each code has its own form variable and
                ' its own handler, and none of these six variables is shared with another code.
                Case MessageCodes.ClientPositionCash
                    If ofrmClientpositionCash IsNot Nothing Then
                        Call ProcessClientPositionCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionFNO
                    ' The FNO position handler runs only while ofrmClientpositionFNO is set. A
                    ' closed window drops the reply, but the reply is still counted as activity.
                    If ofrmClientpositionFNO IsNot Nothing Then
                        Call ProcessClientPositionFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionIntraCombined
                    ' Intra combined positions use ofrmClientpositionIntraCombined.
                    ' ClPositionIntraCombinedNew, much further down, uses a different variable and
                    ' a different handler.
                    If ofrmClientpositionIntraCombined IsNot Nothing Then
                        Call ProcessClientPositionIntraCombined(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionIntraCash
                    ' ofrmClientpositionIntraCash is tested here. ClientPositionIntraCashNew later
                    ' in the Select has its own variable, so the old and new windows do not
                    ' receive each other's replies.
                    If ofrmClientpositionIntraCash IsNot Nothing Then
                        Call ProcessClientPositionIntraCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The code name and the handler name differ. ProcessCRTIntCashSegmentWise is what
                ' runs for ClientPositionIntraCashSegWise, gated on
                ' ofrmClientpositionIntraCashSegWise.
                Case MessageCodes.ClientPositionIntraCashSegWise
                    If ofrmClientpositionIntraCashSegWise IsNot Nothing Then

                        Call ProcessCRTIntCashSegmentWise(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionIntraFNO
                    ' The FNO intra position window gets this reply only while its variable is
                    ' set. The timestamp update below runs in either case.
                    If ofrmClientpositionIntraFNO IsNot Nothing Then
                        Call ProcessClientPositionIntraFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes AllPosn and AllPosnUni go to the same handler under the same form check. A change to
                ' one branch must be made to the other, or the two codes will be handled
                ' differently.
                Case MessageCodes.AllPosn
                    ' If oFrmAllPosn is Nothing, neither AllPosn nor AllPosnUni reaches
                    ' ProcessAlClientsPosn, and both codes still record activity.
                    If oFrmAllPosn IsNot Nothing Then

                        ' Only the byte array is passed. ProcessAlClientsPosn therefore receives
                        ' nothing from this Select that distinguishes an AllPosn reply from an
                        ' AllPosnUni one.
                        Call ProcessAlClientsPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code AllPosn.
                Case MessageCodes.AllPosnUni
                    If oFrmAllPosn IsNot Nothing Then

                        Call ProcessAlClientsPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' AllCash has no paired code in this Select. Its one branch is the only route to
                ' ProcessAllClientsCash here.
                Case MessageCodes.AllCash
                    If oFrmAllCash IsNot Nothing Then

                        Call ProcessAllClientsCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' AllFno likewise has a single branch, gated on oFrmAllFno. That variable is
                ' separate from oFrmAllIntraFNO used by the intra FNO pair further down.
                Case MessageCodes.AllFno
                    If oFrmAllFno IsNot Nothing Then

                        Call ProcessAllClientsFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes AllIntra and AllIntraUNi share this handler and form.
                Case MessageCodes.AllIntra
                    If oFrmAllIntra IsNot Nothing Then

                        ' As with the position pair, only the bytes reach ProcessAllClientsIntra.
                        ' The two codes are not told apart by anything this method passes.
                        Call ProcessAllClientsIntra(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code AllIntra.
                Case MessageCodes.AllIntraUNi
                    If oFrmAllIntra IsNot Nothing Then

                        Call ProcessAllClientsIntra(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes AllIntraCash and AllIntraCashUni share this handler and form.
                Case MessageCodes.AllIntraCash
                    ' The cash intra handler runs for AllIntraCash only while oFrmAllIntraCash is
                    ' set. Its Uni twin in the next branch tests the same variable.
                    If oFrmAllIntraCash IsNot Nothing Then

                        Call ProcessAllClientsIntraCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This branch mirrors AllIntraCash. Editing one of them without the other makes
                ' the two codes behave differently for the same window.
                Case MessageCodes.AllIntraCashUni
                    If oFrmAllIntraCash IsNot Nothing Then

                        Call ProcessAllClientsIntraCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes AllIntraBse and AllIntraBseUni share this handler and form.
                Case MessageCodes.AllIntraBse
                    ' The intra pair for this segment tests oFrmAllIntraBse. Both codes in the
                    ' pair call ProcessAllClientsIntraBSE.
                    If oFrmAllIntraBse IsNot Nothing Then

                        Call ProcessAllClientsIntraBSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Mirror of AllIntraBse. Keep the two branches identical unless the codes are
                ' meant to diverge.
                Case MessageCodes.AllIntraBseUni
                    If oFrmAllIntraBse IsNot Nothing Then

                        Call ProcessAllClientsIntraBSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes AllIntraNse and AllIntraNseUni share this handler and form. Note that the paired code here
                ' is AllIntraNseUni, not AllIntraBseUni.
                Case MessageCodes.AllIntraNse
                    ' This pair tests oFrmAllIntraNse, a different variable from the pair above.
                    ' The two segments therefore have independent windows.
                    If oFrmAllIntraNse IsNot Nothing Then

                        Call ProcessAllClientsIntraNSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Mirror of AllIntraNse, with the same form check and handler.
                Case MessageCodes.AllIntraNseUni
                    If oFrmAllIntraNse IsNot Nothing Then

                        Call ProcessAllClientsIntraNSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The FNO intra pair is gated on oFrmAllIntraFNO. AllIntraFno and AllIntraFnoUni
                ' both call ProcessAllIntraFno... rather, ProcessAllClientsIntraFNO, with nothing
                ' else passed.
                Case MessageCodes.AllIntraFno
                    If oFrmAllIntraFNO IsNot Nothing Then

                        Call ProcessAllClientsIntraFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code AllIntraFno.
                Case MessageCodes.AllIntraFnoUni
                    ' Mirror of AllIntraFno. If oFrmAllIntraFNO is Nothing, both codes are dropped
                    ' without error.
                    If oFrmAllIntraFNO IsNot Nothing Then

                        Call ProcessAllClientsIntraFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes AllCashQty and ClientWiseCashQty both go to ProcessAllClCashQtyResponse under oFrmAllCashQty.
                Case MessageCodes.AllCashQty

                    ' Both quantity codes call the same handler with only the bytes. Nothing here
                    ' tells the handler whether the all-clients code or the client-wise code
                    ' arrived.
                    If oFrmAllCashQty IsNot Nothing Then

                        Call ProcessAllClCashQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Mirror of AllCashQty under oFrmAllCashQty. If that window is closed, the reply
                ' is discarded but still counted as activity.
                Case MessageCodes.ClientWiseCashQty
                    If oFrmAllCashQty IsNot Nothing Then

                        Call ProcessAllClCashQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Four codes feed ProcessAllClFNOQtyResponse under oFrmAllFNOQty: AllFNOQty, AllFNOQtyUni, ClientwiseFNOQty
                ' and ClientwiseFNOQtyUni. The last two are handled much further down, so all four branches need
                ' to be kept in step.
                Case MessageCodes.AllFNOQty
                    ' Four codes converge on ProcessAllClFNOQtyResponse. Because only the bytes
                    ' are passed, the handler sees the four codes alike unless the byte layouts
                    ' themselves differ.
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.AllFNOQtyUni
                    ' Same check and handler as AllFNOQty. The two client-wise codes at the far
                    ' end of the Select repeat this shape.
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes AllCLIntraQtyCash and AllCLIntraQtyCashUni share this handler and form.
                Case MessageCodes.AllCLIntraQtyCash
                    ' The intra cash quantity pair is gated on oFrmAllIntraQtyCash. This is a
                    ' separate window from oFrmAllCashQty used above.
                    If oFrmAllIntraQtyCash IsNot Nothing Then

                        Call ProcessAllClIntraQtyCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Mirror of AllCLIntraQtyCash. Keep the two branches in step.
                Case MessageCodes.AllCLIntraQtyCashUni
                    If oFrmAllIntraQtyCash IsNot Nothing Then

                        Call ProcessAllClIntraQtyCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes AllCLIntraQtyFNO and AllCLIntraQtyFNOUni share this handler and form.
                Case MessageCodes.AllCLIntraQtyFNO
                    ' The intra FNO quantity pair tests oFrmAllIntraQtyFNO. Its handler name,
                    ' ProcessAllIntraQtyFNO, lacks the Cl found in the cash pair's handler.
                    If oFrmAllIntraQtyFNO IsNot Nothing Then

                        Call ProcessAllIntraQtyFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Mirror of AllCLIntraQtyFNO under the same form and handler.
                Case MessageCodes.AllCLIntraQtyFNOUni
                    If oFrmAllIntraQtyFNO IsNot Nothing Then

                        Call ProcessAllIntraQtyFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Arbitrage codes start here. Each summary code has its own form variable. Several
                ' of these forms are reused further down by detail or file codes, so closing one
                ' window can silence more than one code.
                Case MessageCodes.ArbitrageCashFNOPosn
                    If oFrmARCashFNOReport IsNot Nothing Then

                        Call ProcessArbitrageCashFNOPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The all-segment arbitrage position reply reaches its handler only while
                ' oFrmARAllSegmentPosnReport is set.
                Case MessageCodes.ArbitrageAllSegmentPosn
                    If oFrmARAllSegmentPosnReport IsNot Nothing Then

                        Call ProcessArbitrageAllSegmentPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The integer label 35 is matched numerically against iMsgCode. The window it
                ' feeds, oFrmArbitrageReport1, is also the gate for ArbitrageReport1Details and
                ' ArbitrageReport1File, so all three codes depend on that one window.
                Case 35

                    If oFrmArbitrageReport1 IsNot Nothing Then
                        Call ProcessArbitRepI(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The sector-wise arbitrage summary uses oFrmArbitrageReportISectorWise, which
                ' ArbitrageReportISectorWiseDetails below also tests.
                Case MessageCodes.ArbitrageReportISectorWise
                    If oFrmArbitrageReportISectorWise IsNot Nothing Then

                        Call ProcessArbitRepISectorWise(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This is the detail reply for the window used by code 35. This branch leaves
                ' g_LastKeyPressAt unchanged, unlike its neighbours.
                Case MessageCodes.ArbitrageReport1Details
                    ' If oFrmArbitrageReport1 was closed after the summary arrived, the detail
                    ' reply is dropped here. Because this branch also skips the timestamp, it
                    ' leaves no trace apart from the combined report.
                    If oFrmArbitrageReport1 IsNot Nothing Then

                        Call ProcessArbritageReportIDetailsResponse(Bytes2Process)
                    End If

                ' This is the detail reply for the sector-wise window that code ArbitrageReportISectorWise fills.
                Case MessageCodes.ArbitrageReportISectorWiseDetails
                    ' A detail reply for the sector-wise report is processed only while the
                    ' summary window is still open. The window is not reopened for it.
                    If oFrmArbitrageReportISectorWise IsNot Nothing Then

                        Call ProcessArbritageReportISecWiseDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' ArbitrageReport2 has one form and one handler. No other code in this Select
                ' tests oFrmArbitrageReport2.
                Case MessageCodes.ArbitrageReport2
                    If oFrmArbitrageReport2 IsNot Nothing Then

                        Call ProcessArbitrageReport2(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' ofrmArbitrageReport3 gates both this summary code and ArbitrageReport3Details
                ' further down.
                Case MessageCodes.ArbitrageReport3
                    If ofrmArbitrageReport3 IsNot Nothing Then

                        Call ProcessArbitrageReport3Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' ofrmArbitrageCurr3 is the gate here and for ArbitrageCurr3Details.
                Case MessageCodes.ArbitrageCurr3
                    If ofrmArbitrageCurr3 IsNot Nothing Then

                        Call ProcessArbitrageCurr3Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The integer label 860 is compared with iMsgCode's value. Its window variable,
                ' ofrmGroupWiseArbitrageReport, is also tested by grWiseArbitrageReportIIIDetails.
                Case 860
                    If ofrmGroupWiseArbitrageReport IsNot Nothing Then

                        Call ProcessGrpWiseArbitrageReport3Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Detail replies such as ArbitrageReport3Details, ArbitrageCurr3Details and grWiseArbitrageReportIIIDetails reach their handler only while the
                ' same form as the matching summary code is open.
                Case MessageCodes.ArbitrageReport3Details
                    ' The detail handler assumes nothing from this method beyond the bytes.
                    ' Whether summary rows exist in the window is left to the handler.
                    If ofrmArbitrageReport3 IsNot Nothing Then

                        Call ProcessArbitrageReport3DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ArbitrageCurr3Details
                    ' The currency detail reply follows the same gating as its summary code,
                    ' ArbitrageCurr3.
                    If ofrmArbitrageCurr3 IsNot Nothing Then

                        Call ProcessArbitrageCurr3DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.grWiseArbitrageReportIIIDetails
                    ' Group-wise arbitrage details go through
                    ' ProcessGrpWiseArbitrageReport3DetResponse. Its form is the same one that the
                    ' integer case 860 fills.
                    If ofrmGroupWiseArbitrageReport IsNot Nothing Then

                        Call ProcessGrpWiseArbitrageReport3DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' ArbitrageReport4 and ArbitrageReport5 each have a form used by no other code in
                ' this Select.
                Case MessageCodes.ArbitrageReport4
                    If oFrmArbitrageReport4 IsNot Nothing Then

                        Call ProcessArbitrageReport4Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' A reply for report 5 while oFrmArbitrageReport5 is Nothing is ignored, apart
                ' from the timestamp and the combined report.
                Case MessageCodes.ArbitrageReport5
                    If oFrmArbitrageReport5 IsNot Nothing Then

                        Call ProcessArbitrageReport5Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ArbitrageTradesData
                    ' Trade rows for the arbitrage window are handled here. The summary code for
                    ' the same window comes next and calls a different handler.
                    If oFrmArbitrageReport6 IsNot Nothing Then

                        Call ProcessArbitrageTradesDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes ArbitrageTradesData and ArbitrageTradesSummary both feed oFrmArbitrageReport6, one with trade rows and one
                ' with a summary.
                Case MessageCodes.ArbitrageTradesSummary
                    If oFrmArbitrageReport6 IsNot Nothing Then

                        Call ProcessArbitrageTradesSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Dealer-wise codes start here. Net position and turnover each use their own form
                ' variable.
                Case MessageCodes.DealerWiseNetPosnReport
                    If oFrmDealerWiseNetPosnReport IsNot Nothing Then

                        Call ProcessDealerNetPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The turnover form variable begins with ofrm, lower-case o and f, unlike the oFrm
                ' prefix on the net position form. Visual Basic names are not case-sensitive, so
                ' only the spelling after the prefix tells the two apart.
                Case MessageCodes.DealerWiseTurnover
                    If ofrmDealerWiseTurnover IsNot Nothing Then

                        Call ProcessDealerWiseTurnoverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The dealer intra codes come in three branches: cash, FNO and combined. Each has
                ' its own form and handler.
                Case MessageCodes.ClIntraCashDealer
                    If oFrmCLIntraCashDealer IsNot Nothing Then

                        Call ProcessClIntCashDealer(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The FNO dealer intra reply is handled only while oFrmCLIntraFNODealer is set.
                Case MessageCodes.ClIntraFNODealer
                    If oFrmCLIntraFNODealer IsNot Nothing Then

                        Call ProcessClIntFNODealer(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The combined dealer intra reply uses oFrmCLIntraCombinedDealer and
                ' ProcessClIntCombinedDealer.
                Case MessageCodes.ClIntraCombinedDealer
                    If oFrmCLIntraCombinedDealer IsNot Nothing Then

                        Call ProcessClIntCombinedDealer(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The terminal-wise summaries come in three branches, cash, FNO and combined, with
                ' one form each and no sharing.
                Case MessageCodes.TerminalWiseCashSummary
                    If oFrmTerminalWiseCashSummary IsNot Nothing Then

                        Call ProcessTerminalWiseCashSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The FNO terminal-wise summary reaches its handler only while its own window is
                ' open.
                Case MessageCodes.TerminalWiseFNOSummary
                    If oFrmTerminalWiseFNOSummary IsNot Nothing Then

                        Call ProcessTerminalWiseFNOSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The combined terminal-wise summary is the last of the three. Its form variable
                ' is tested nowhere else.
                Case MessageCodes.TerminalWiseCombinedSummary
                    If oFrmTerminalWiseCombinedSummary IsNot Nothing Then

                        Call ProcessTerminalWiseCombinedSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Six family-report codes follow. Each has a form variable starting oFrmFR and a
                ' handler starting ProcessFamRep, and no two of these codes share a form.
                Case MessageCodes.FamRepClPosnWithBOD
                    If oFrmFRClPosnWithBOD IsNot Nothing Then

                        Call ProcessFamRepClPosnWithBOD(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The family cash position code uses oFrmFRClPosnCash.
                Case MessageCodes.FamRepClPosnCash
                    If oFrmFRClPosnCash IsNot Nothing Then

                        Call ProcessFamRepClPosnCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The family FNO position code uses oFrmFRClPosnFNO.
                Case MessageCodes.FamRepClPosnFNO
                    If oFrmFRClPosnFNO IsNot Nothing Then

                        Call ProcessFamRepClPosnFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The family intra combined code uses oFrmFRIntraClPosnCombined.
                Case MessageCodes.FamRepIntraClPosnCombined
                    If oFrmFRIntraClPosnCombined IsNot Nothing Then

                        Call ProcessFamRepIntraClPosnCombined(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The family intra cash code uses oFrmFRIntraClPosnCash.
                Case MessageCodes.FamRepIntraClPosnCash
                    If oFrmFRIntraClPosnCash IsNot Nothing Then

                        Call ProcessFamRepIntraClPosnCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The family intra FNO code is the last of the six. A reply for it is dropped
                ' while oFrmFRIntraClPosnFNO is Nothing.
                Case MessageCodes.FamRepIntraClPosnFNO
                    If oFrmFRIntraClPosnFNO IsNot Nothing Then

                        Call ProcessFamRepIntraClPosnFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' OptionPremium feeds ofrmOptionPremium. OptionPremiumNew, further down, feeds
                ' oFrmOptionPremiumNew with its own handler.
                Case MessageCodes.OptionPremium
                    If ofrmOptionPremium IsNot Nothing Then

                        Call ProcessOptionPremiumResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.IntheMoneyOuttheMoneyI
                    If ofrmIntheMoneyOuttheMoneyI IsNot Nothing Then

                        Call ProcessInMoneyOutMoneyIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Report II uses ofrmIntheMoneyOuttheMoneyII and ProcessInMoneyOutMoneyIIResponse.
                Case MessageCodes.IntheMoneyOuttheMoneyII
                    If ofrmIntheMoneyOuttheMoneyII IsNot Nothing Then

                        Call ProcessInMoneyOutMoneyIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Cash collateral uses ofrmCashCollateralRep. The New and Detail variants later in
                ' the Select have their own forms.
                Case MessageCodes.CashCollateralReport
                    If ofrmCashCollateralRep IsNot Nothing Then

                        Call ProcessCashCollateralDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' FNO collateral uses ofrmFNOCollateralRep. FNOCollateralReportNew has a separate
                ' form and also calls ProcessDTNew.
                Case MessageCodes.FNOCollateralReport
                    If ofrmFNOCollateralRep IsNot Nothing Then

                        Call ProcessFNOCollateralDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The all-segment client position reply is gated on ofrmAllSegClientPosn.
                Case MessageCodes.AllSegClientPosn
                    If ofrmAllSegClientPosn IsNot Nothing Then

                        Call ProcessAllSegClientPosnDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The combined client position with BOD reply is gated on ofrmCombinedCLPosn.
                Case MessageCodes.CombinedClPositionBOD
                    If ofrmCombinedCLPosn IsNot Nothing Then

                        Call ProcessClCombinedPositionBODResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The integer label 453 is matched numerically. It shares ofrmCombinedFNOQty with
                ' CombinedFNOQtyDetails but calls a different handler,
                ' ProcessIntScripWiseFNOQtyResponse.
                Case 453
                    If ofrmCombinedFNOQty IsNot Nothing Then

                        Call ProcessIntScripWiseFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CombinedFNOQtyDetails
                    ' With ofrmCombinedFNOQty open, this details code and the integer case above
                    ' both reach the window, through different handlers.
                    If ofrmCombinedFNOQty IsNot Nothing Then
                        Call ProcessCombinedFNOQty(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The integer label 455 pairs with CombinedCashQtyDetails on ofrmCombinedCashQty.
                ' The handler, ProcessIntScripWiseCashQtyResponse, differs from those the details
                ' branch calls.
                Case 455
                    If ofrmCombinedCashQty IsNot Nothing Then

                        Call ProcessIntScripWiseCashQtyResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                ' The two If blocks are independent. The summary handler runs first, then the
                ' details handler, on the same reply. Either, both or neither may run, depending
                ' on which windows are open. Both run before the timestamp update.
                Case MessageCodes.CombinedCashQtyDetails
                    If ofrmCombinedCashQty IsNot Nothing Then

                        Call ProcessCombinedCashQty(Bytes2Process)
                    End If
                    ' This check uses ofrmCombinedCashQtyDetails, a different variable from the If
                    ' above. The details window can therefore be filled without the summary window
                    ' open, and the reverse also holds.
                    If ofrmCombinedCashQtyDetails IsNot Nothing Then

                        Call ProcessCombinedCashQtyDetails(Bytes2Process)
                    End If

                    g_LastKeyPressAt = Now

                ' The branch-wise net position code is gated on oFrmNetPosition, although the
                ' handler is named for net margin.
                Case MessageCodes.NetPositionBranchWise
                    If oFrmNetPosition IsNot Nothing Then

                        Call ProcessNetMarginBrResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' BranchObligation and BrObligationUni both test oFrmBrObligation but call
                ' differently named handlers. The two codes are therefore not interchangeable,
                ' unlike the Uni pairs above.
                Case MessageCodes.BranchObligation
                    If oFrmBrObligation IsNot Nothing Then

                        Call ProcessBranchObligationResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' A BrObligationUni reply goes to ProcessBrObligationResponse, not to
                ' ProcessBranchObligationResponse used by the branch above.
                Case MessageCodes.BrObligationUni
                    If oFrmBrObligation IsNot Nothing Then

                        Call ProcessBrObligationResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' SummaryReport and SummaryReportPer share oFrmSummaryReport but use separate
                ' handlers. Closing the window silences both.
                Case MessageCodes.SummaryReport
                    If oFrmSummaryReport IsNot Nothing Then

                        Call ProcessSummaryReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The Per variant of the summary report reaches ProcessSummaryReportPerResponse
                ' only while oFrmSummaryReport is set.
                Case MessageCodes.SummaryReportPer
                    If oFrmSummaryReport IsNot Nothing Then

                        Call ProcessSummaryReportPerResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                ' This branch leaves g_LastKeyPressAt unchanged.
                Case MessageCodes.NetMarginAllBranchWise
                    ' The gate here is g_ofrmNetMarginAllBranchWise, with the g_ prefix. Since the
                    ' branch records no activity, a reply here changes nothing but the window, and
                    ' the combined report still follows.
                    If g_ofrmNetMarginAllBranchWise IsNot Nothing Then
                        Call ProcessNetMarginAllBrResponse(Bytes2Process)
                    End If

                ' XM2MReport and XM2MReportNew have separate forms and handlers.
                Case MessageCodes.XM2MReport
                    If oFrmXM2MReport IsNot Nothing Then

                        Call ProcessXM2MReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The New variant uses oFrmXM2MReportNew and ProcessXM2MReportResponseNew.
                Case MessageCodes.XM2MReportNew
                    If oFrmXM2MReportNew IsNot Nothing Then

                        Call ProcessXM2MReportResponseNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' M2M FNO summaries start here. Each summary variant tests its own form.
                Case MessageCodes.M2MFNOSummaryI
                    If oFrmM2MFnoSummary IsNot Nothing Then

                        Call ProcessM2MFnoSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Summary II is gated on oFrmM2MFnoSummaryAnt, and its detail code
                ' M2MFNOSummaryAntDet is dispatched without any form check further down.
                Case MessageCodes.M2MFNOSummaryII
                    If oFrmM2MFnoSummaryAnt IsNot Nothing Then

                        Call ProcessM2MFnoSummaryAnt(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Summary III uses oFrmFNOM2MSummaryIII. The handler name is spelled Repsonse and
                ' must be called exactly as written.
                Case MessageCodes.FNOM2MSummaryIII
                    If oFrmFNOM2MSummaryIII IsNot Nothing Then

                        Call ProcessFNOM2MSummaryIIIRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This summary III variant for the other segment has its own form and handler,
                ' spelled the same way.
                Case MessageCodes.FNOBSEM2MSummaryIII
                    If oFrmFNOBSEM2MSummaryIII IsNot Nothing Then

                        Call ProcessFNOBSEM2MSummaryIIIRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' MTMFNOSUMMARY is gated on oFrmMTMFNOSummary.
                Case MessageCodes.MTMFNOSUMMARY
                    If oFrmMTMFNOSummary IsNot Nothing Then

                        Call ProcessMTMFNOSUMMARYRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This summary III variant has its own form and handler. A reply for it is dropped
                ' while the form is Nothing.
                Case MessageCodes.AlvomexFNOM2MSummaryIII
                    If oFrmAlvomexFNOM2MSummaryIII IsNot Nothing Then

                        Call ProcessAlvomexFNOM2MSummaryIIIRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The integer label 197 is matched against iMsgCode's value. oFrmM2MFnoSummaryV,
                ' tested here, is also the first of the two forms that FNOM2MSummaryVDetail
                ' checks.
                Case 197
                    If oFrmM2MFnoSummaryV IsNot Nothing Then

                        Call ProcessM2MFnoSummaryV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' PhysicalDelivery and PhysicalDeliveryDetails share oFrmPhysicalDelivery, each
                ' through its own handler.
                Case MessageCodes.PhysicalDelivery
                    If oFrmPhysicalDelivery IsNot Nothing Then

                        Call ProcessPhysicalDelivery(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.PhysicalDeliveryDetails
                    ' The details reply follows the summary code's gate. If the window is gone,
                    ' the details are discarded.
                    If oFrmPhysicalDelivery IsNot Nothing Then

                        Call ProcessPhysicalDeliveryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' DGCXSummary and DGCXSummarydetails, near the end of the Select, both test
                ' oFrmDGCXSummaryI.
                Case MessageCodes.DGCXSummary
                    If oFrmDGCXSummaryI IsNot Nothing Then

                        Call ProcessDGCXSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This summary V variant tests oFrmM2MBSEFnoSummaryV. FNOM2MBSESummaryVDetail
                ' later in the Select uses the same variable.
                Case MessageCodes.FNOM2MBSEFnoSummaryV
                    If oFrmM2MBSEFnoSummaryV IsNot Nothing Then

                        Call ProcessM2MBSEFnoSummaryV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' No form check is made. The handler is called for every FileDetails reply, whether or not
                ' any report window is open. The same holds for M2MFNOSummaryDet, M2MFNOSummaryAntDet and M2MFNOSummaryVenDet below.
                Case MessageCodes.FileDetails
                    ' Because there is no gate, an exception in ProcessfileDetail can occur with
                    ' no report window open, and it would skip the combined report for this reply.
                    Call ProcessfileDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.M2MFNOSummaryDet
                    ' The FNO summary detail is handled with no window check, unlike its summary
                    ' code M2MFNOSummaryI, which needs oFrmM2MFnoSummary.
                    Call ProcessFNOSummDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.M2MFNOSummaryAntDet
                    ' This detail code is dispatched unconditionally, whereas its summary code
                    ' needs oFrmM2MFnoSummaryAnt.
                    Call ProcessFNOSummAntDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.M2MFNOSummaryVenDet
                    ' This detail code is also dispatched without a form check. The handler alone
                    ' decides what to do with it.
                    Call ProcessFNOSummVenDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case MessageCodes.ScripWiseMgn
                    If oFrmScripWiseMgn IsNot Nothing Then
                        Call ProcessScripMargin(Bytes2Process)
                    End If

                ' The scrip client-wise margin code is gated on oFrmScripClMgn and does record
                ' activity, unlike ScripWiseMgn just above.
                Case MessageCodes.ScripClientWiseMgn
                    If oFrmScripClMgn IsNot Nothing Then

                        Call ProcessScripClientMargin(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The latest SPAN reply is gated on oFrmLatestSPAN.
                Case MessageCodes.LatestSPAN
                    If oFrmLatestSPAN IsNot Nothing Then

                        Call ProcessLatestSPAN(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This SPAN variant for the other segment has its own form variable.
                Case MessageCodes.BSEFNOLatestSPAN
                    If oFrmBSEFNOLatestSPAN IsNot Nothing Then

                        Call ProcessBSEFNOLatestSPAN(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Called with no form check, like the margin-calculation codes that follow, from
                ' MgnHistory through MarginCalcMCXCurrNew.
                Case 176
                    Call ProcessClientMargin(Bytes2Process)
                    g_LastKeyPressAt = Now

                ' ClientWiseScripMargin keeps the usual gate, on oFrmClientWiseScripMargin, even
                ' though the integer case before it and the margin-calculation codes after it have
                ' none.
                Case MessageCodes.ClientWiseScripMargin
                    If oFrmClientWiseScripMargin IsNot Nothing Then

                        Call ProcessClientWiseScripMargin(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.MgnHistory
                    ' From here to MarginCalcMCXCurrNew, each code calls its handler
                    ' unconditionally. The handlers run even when no margin window is open.
                    Call ProcessMgnHistory(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MgnHistoryDetails
                    ' Margin history details are dispatched with no form check, like MgnHistory.
                    Call ProcessMgnHistoryDetails(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginCalc
                    ' The margin calculation position reply goes straight to
                    ' ProcessMarginPosition.
                    Call ProcessMarginPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginCalcNew
                    ' The New calculation reply goes straight to ProcessMarginNewPosition.
                    Call ProcessMarginNewPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginCalcScripData
                    ' Scrip data for the margin calculator is passed on unconditionally.
                    Call ProcessMarginScrip(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginCalcExpiry
                    ' Expiry data for the margin calculator is passed on unconditionally.
                    Call ProcessMarginExpiry(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginCalcStPrice
                    ' Strike price data for the margin calculator goes to ProcessScripStPrice with
                    ' no gate.
                    Call ProcessScripStPrice(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginActualCalc
                    ' The actual-margin result goes to ProcessActualMargin with no gate.
                    Call ProcessActualMargin(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginActualCalcNew
                    ' The New actual-margin result goes to ProcessActualMarginNew with no gate.
                    Call ProcessActualMarginNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                ' Codes MarginActualCalcNewComm to MarginCalcNCDEXCommNew, MarginActualCalcNewMCXCurr and MarginCalcMCXCurrNew are all dispatched with no form check, one
                ' handler per code.
                Case MessageCodes.MarginActualCalcNewComm
                    ' The commodity variants come in pairs: an actual-calculation code and a
                    ' position code, with a separate handler for each.
                    Call ProcessMgnCalcMCXNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginCalcMCXCommNew
                    Call ProcessMarginNewMCXCommPosition(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginActualCalcNewNSEECurr
                    ' The currency actual-calculation code calls ProcessMgnCalcNSECurrNew.
                    Call ProcessMgnCalcNSECurrNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginCalcNSECurrNew
                    ' Its position counterpart calls ProcessMarginNewNSECurrPosition.
                    Call ProcessMarginNewNSECurrPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginActualCalcNewNCDEXComm
                    ' The next commodity pair starts here, with one handler per code and no gate.
                    Call ProcessMgnCalcNCDEXNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginCalcNCDEXCommNew
                    Call ProcessMarginNewNCDEXCommPosition(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginActualCalcNewMCXCurr
                    ' The last unconditional pair begins with this actual-calculation code.
                    Call ProcessMgnCalcMCXCurrNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginCalcMCXCurrNew
                    ' This is the last branch of the unconditional margin-calculation run. The
                    ' branches after it return to form-gated dispatch.
                    Call ProcessMarginNewMCXCurrPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                ' MarginShortfall is gated on oFrmMarginShortfall. MarginShortfallReply, much
                ' further down, uses a different form, oFrmMarginShortfallReply.
                Case MessageCodes.MarginShortfall
                    If oFrmMarginShortfall IsNot Nothing Then

                        Call ProcessMarginShortfallResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The family-wise shortfall reply has its own form, oFrmFamilyWiseMarginShortfall.
                Case MessageCodes.FamilyWiseMarginShortfall
                    If oFrmFamilyWiseMarginShortfall IsNot Nothing Then

                        Call ProcessFamilyWiseMarginShortfallResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' CombMgnMonitor and CombMgnMonitorDetails share oFrmCombMgnMonitor.
                Case MessageCodes.CombMgnMonitor
                    If oFrmCombMgnMonitor IsNot Nothing Then

                        Call ProcessCombMgnMonitorResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CombMgnMonitorDetails
                    ' The details reply is processed only while the monitor window set by the
                    ' summary code is still open.
                    If oFrmCombMgnMonitor IsNot Nothing Then

                        Call ProcessCombMgnMonitorDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The trade listings start here. This cash trades window is also the target of
                ' TradesBSECashIlliquidscrips further down.
                Case MessageCodes.TradesBSECash
                    If oFrmBseCashTrades IsNot Nothing Then

                        Call ProcessTradesBSECashRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TradesNSECash
                    ' NSE cash trades use oFrmNseCashTrades. No other code tests that variable.
                    If oFrmNseCashTrades IsNot Nothing Then

                        Call ProcessTradesNSECashRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The SLBM trades code has its own window and handler.
                Case MessageCodes.SLBM_Trades
                    If oFrmSLBMTrades IsNot Nothing Then

                        Call ProcessTradesSLBMRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' NSE FNO trades use oFrmNseFNOTrades. The BSE FNO counterpart comes a few
                ' branches later.
                Case MessageCodes.TradesNSEFno
                    If oFrmNseFNOTrades IsNot Nothing Then

                        Call ProcessTradesNSEFnoRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' DealerTradeDetails and DealerTradeDetailsUpdate both test
                ' oFrmDealerTradeDetails. A full listing and an update therefore reach the same
                ' window through different handlers.
                Case MessageCodes.DealerTradeDetails
                    If oFrmDealerTradeDetails IsNot Nothing Then

                        Call ProcessDealerTradeDetailsRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' CommRMSReport is gated on oFrmCommRMSReport.
                Case MessageCodes.CommRMSReport
                    If oFrmCommRMSReport IsNot Nothing Then

                        Call ProcessCommRMSReportRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes DealerTradeDetails and DealerTradeDetailsUpdate both feed oFrmDealerTradeDetails, through different
                ' handlers.
                Case MessageCodes.DealerTradeDetailsUpdate
                    ' If the dealer trade window is closed, updates are dropped. Nothing here
                    ' queues them for later.
                    If oFrmDealerTradeDetails IsNot Nothing Then

                        Call ProcessDealerTradeDetailsUpdateRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This handler has a dealer-trade name but is gated on oFrmEVNOBEXTradedClientDetails.
                Case MessageCodes.DealerTradeDetailsUpdateNew
                    ' Although the code and handler names suggest dealer trades, the gate is a
                    ' different window. oFrmDealerTradeDetails being open does not let this reply
                    ' through.
                    If oFrmEVNOBEXTradedClientDetails IsNot Nothing Then

                        Call ProcessDealerTradeDetailsUpdateResNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The BSE FNO trades reply is gated on oFrmBseFNOTrades.
                Case MessageCodes.TradesBSEFno
                    If oFrmBseFNOTrades IsNot Nothing Then

                        Call ProcessTradesBSEFnoRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code TradesBSECash, so both codes end up in the same BSE cash
                ' trades window.
                Case MessageCodes.TradesBSECashIlliquidscrips
                    If oFrmBseCashTrades IsNot Nothing Then

                        Call ProcessTradesBSECashRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Total turnover codes follow, each with its own form variable and handler.
                Case MessageCodes.TotalBSECashTO
                    If ofrmTBSECashTO IsNot Nothing Then

                        Call ProcessTotalBSECashTORes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The NSE cash total turnover code uses ofrmTNSECashTO and a handler whose name
                ' ends in Response, where its neighbours end in Res.
                Case MessageCodes.TotalNSECashTO
                    If ofrmTNSECashTO IsNot Nothing Then

                        Call ProcessTotalNSECashTOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The NSE FNO total turnover code uses ofrmTNSEFNOTO.
                Case MessageCodes.TotalNSEFNOTO
                    If ofrmTNSEFNOTO IsNot Nothing Then
                        Call ProcessTotalNSEFNOTORes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The overall cash turnover code uses ofrmOverallCashTO. OverallCashsummaryNew,
                ' much later, uses a different window.
                Case MessageCodes.OverallCashTO
                    If ofrmOverallCashTO IsNot Nothing Then

                        Call ProcessOverallCashTORes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Scrip-wise combined turnover is gated on ofrmScripWiseCombinedTO.
                Case MessageCodes.ScripWiseCombinedTO
                    If ofrmScripWiseCombinedTO IsNot Nothing Then

                        Call ProcessScripWiseCombinedTOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' TotalTurnover is gated on ofrmTotalTurnover.
                Case MessageCodes.TotalTurnover
                    If ofrmTotalTurnover IsNot Nothing Then

                        Call ProcessTotalTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Currency turnover is gated on ofrmCurrTurnOver.
                Case MessageCodes.CurrTurnOver
                    If ofrmCurrTurnOver IsNot Nothing Then

                        Call ProcessCurrTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Commodity turnover is gated on ofrmCommTurnOver.
                Case MessageCodes.CommTurnOver
                    If ofrmCommTurnOver IsNot Nothing Then

                        Call ProcessCommTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Trades without PAN are gated on ofrmTrdWTPANNo.
                Case MessageCodes.TradesWTPANNo
                    If ofrmTrdWTPANNo IsNot Nothing Then

                        Call ProcessTradesWTPANNoResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' MarketWidePosnLimit uses ofrmMarketWidePosnLimit. MarketWidePosnLimit1 near the
                ' end uses ofrmMarketWidePosnLimit1 and a handler without the Process prefix.
                Case MessageCodes.MarketWidePosnLimit
                    If ofrmMarketWidePosnLimit IsNot Nothing Then

                        Call ProcessMarketWidePosnLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The trading member position limit reply is gated on ofrmTradingMemberPosnLimit.
                Case MessageCodes.TradingMemberPosnLimit
                    If ofrmTradingMemberPosnLimit IsNot Nothing Then

                        Call ProcessTradingMemberLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The client-wise position limit reply uses ofrmClientWisePosnLimit.
                ' CurrClientWisePosnLimit has a separate form.
                Case MessageCodes.ClientWisePosnLimit
                    If ofrmClientWisePosnLimit IsNot Nothing Then

                        Call ProcessClientWisePosnLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Trading member reports I, II and III each have their own form variable.
                Case MessageCodes.TradingMemberI
                    If ofrmTradingMemberI IsNot Nothing Then

                        Call ProcessTradingMemberIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Report II, gated on ofrmTradingMemberII.
                Case MessageCodes.TradingMemberII
                    If ofrmTradingMemberII IsNot Nothing Then

                        Call ProcessTradingMemberIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Report III, gated on ofrmTradingMemberIII.
                Case MessageCodes.TradingMemberIII
                    If ofrmTradingMemberIII IsNot Nothing Then

                        Call ProcessTradingMemberIIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' FNOScripWiseMktPosn and its details code share ofrmFNOScripWiseMktPosn.
                Case MessageCodes.FNOScripWiseMktPosn
                    If ofrmFNOScripWiseMktPosn IsNot Nothing Then

                        Call ProcessFNOScripWiseMktPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.FNOScripWiseMktPosnDetails
                    ' The details reply is processed only while the summary window is still set.
                    If ofrmFNOScripWiseMktPosn IsNot Nothing Then

                        Call ProcessFNOScripWiseMktPosnDetailsResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                ' FNOScripWiseData and FNOScripWisePosnDetails share ofrmFNOScripWiseData.
                Case MessageCodes.FNOScripWiseData
                    If ofrmFNOScripWiseData IsNot Nothing Then

                        Call ProcessFNOScripWiseDataResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.FNOScripWisePosnDetails
                    ' The position details for the scrip-wise data window follow the same gate as
                    ' the data code above.
                    If ofrmFNOScripWiseData IsNot Nothing Then

                        Call ProcessFNOScripWisePosnDetailsResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                ' The customer trades codes follow, each with its own form: BC, NC and ND here,
                ' then a BD window under a differently named code.
                Case MessageCodes.CustBCTrades
                    If ofrmCustBCTrades IsNot Nothing Then

                        Call ProcessCustBCResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CustNCTrades
                    ' NC trades are gated on ofrmCustNCTrades.
                    If ofrmCustNCTrades IsNot Nothing Then

                        Call ProcessCustNCResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CustNDTrades
                    ' ND trades are gated on ofrmCustNDTrades.
                    If ofrmCustNDTrades IsNot Nothing Then

                        Call ProcessCustNDResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.rptRT_CLBSEFNO_Current
                    ' The code is rptRT_CLBSEFNO_Current, but the gate is ofrmCustBDTrades and the
                    ' handler is ProcessCustBDResponse. Search by code name alone would not find
                    ' this window.
                    If ofrmCustBDTrades IsNot Nothing Then

                        Call ProcessCustBDResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Client-wise turnover codes start here. Each code names its own form, and none of
                ' these forms is shared within this group.
                Case MessageCodes.CLwiseTOverBCash
                    If oFrmClwiseTOverBCash IsNot Nothing Then
                        Call ProcessCLWiseTOverBCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CLwiseTOverMcx
                    ' The commodity client-wise turnover form is oFrmClwiseTOverMCX.
                    If oFrmClwiseTOverMCX IsNot Nothing Then
                        Call ProcessCLWiseTOverMCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CLwiseTOverSPOT
                    ' The spot variant uses oFrmClwiseTOverSPOT.
                    If oFrmClwiseTOverSPOT IsNot Nothing Then
                        Call ProcessCLWiseTOverSPOT(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CLwiseCombinedCommTOver
                    ' The combined commodity variant uses oFrmClwiseCombinedCommTOver.
                    If oFrmClwiseCombinedCommTOver IsNot Nothing Then
                        Call ProcessCLWiseCombinedCommTOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CLwiseTOvernseCurr
                    ' The currency variant uses oFrmClwiseTOverNSECurr, while the code is spelled
                    ' CLwiseTOvernseCurr. Names are matched without regard to case in Visual
                    ' Basic.
                    If oFrmClwiseTOverNSECurr IsNot Nothing Then
                        Call ProcessCLWiseTOverNSECurr(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CLwiseTOverMcxCurr
                    ' The other currency variant uses oFrmClwiseTOverMCXCurr.
                    If oFrmClwiseTOverMCXCurr IsNot Nothing Then
                        Call ProcessCLWiseTOverMCXCurr(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CLwiseTOverCombinedCurr
                    ' The combined currency variant uses oFrmClwiseTOverCombinedCurr.
                    If oFrmClwiseTOverCombinedCurr IsNot Nothing Then
                        Call ProcessCLWiseTOverCombinedCurr(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CLwiseTOverNcdex
                    ' The NCDEX variant uses oFrmClwiseTOverNCDEX.
                    If oFrmClwiseTOverNCDEX IsNot Nothing Then
                        Call ProcessCLWiseTOverNcdex(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CLwiseTOverNCash
                    ' The NSE cash variant uses oFrmClwiseTOverNCash.
                    If oFrmClwiseTOverNCash IsNot Nothing Then

                        Call ProcessCLWiseTOverNCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CLwiseTOverFNO
                    ' This code is CLwiseTOverFNO, and its handler is ProcessCLWiseTOverNSEFNO.
                    If oFrmCLwiseTOverFNO IsNot Nothing Then

                        Call ProcessCLWiseTOverNSEFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CLwiseTOverOCash
                    ' The code is CLwiseTOverOCash, but the gate is oFrmClwiseTOverCash, without
                    ' the O. Keep that mapping if either name changes.
                    If oFrmClwiseTOverCash IsNot Nothing Then

                        Call ProcessCLWiseTOverOCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CLwiseTOverCombined
                    ' The combined client-wise turnover reply goes to
                    ' ProcessCLWiseTOverByCombined.
                    If oFrmCLwiseTOverCombined IsNot Nothing Then

                        Call ProcessCLWiseTOverByCombined(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GrpwiseTOverBCash
                    ' Group-wise turnover codes begin. Branch-wise commodity turnover codes sit
                    ' between the first group code and the rest.
                    If oFrmGrpwiseTOverBCash IsNot Nothing Then

                        Call ProcessGrpWiseTOverBCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BranchWiseMCXCommodityTurnOver
                    ' The three branch-wise commodity turnover codes each have their own form, one
                    ' per exchange and one combined.
                    If oFrmBranchWiseMCXCommodityTurnOver IsNot Nothing Then

                        Call ProcessBranchWiseMCXCommodityTurnOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BranchWiseNCDEXCommodityTurnOver
                    ' The second branch-wise commodity code, gated on its own form.
                    If oFrmBranchWiseNCDEXCommodityTurnOver IsNot Nothing Then

                        Call ProcessBranchWiseNCDEXCommodityTurnOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BranchWiseMCXNCDEXCommodityTurnOver
                    ' The combined branch-wise commodity code, gated on its own form.
                    If oFrmBranchWiseMCXNCDEXCommodityTurnOver IsNot Nothing Then

                        Call ProcessBranchWiseMCXNCDEXCommodityTurnOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GrpwiseTOverNCash
                    ' Group-wise turnover resumes with the NSE cash code.
                    If oFrmGrpwiseTOverNCash IsNot Nothing Then

                        Call ProcessGrpWiseTOverNCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GrpwiseTOverNFNO
                    ' The group-wise NFNO code is gated on oFrmGrpwiseTOverNFNO.
                    If oFrmGrpwiseTOverNFNO IsNot Nothing Then

                        Call ProcessGrpWiseTOverNFNO(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GrpwiseTOverOCash
                    ' The group-wise OCash code is gated on oFrmGrpwiseTOverOCash.
                    If oFrmGrpwiseTOverOCash IsNot Nothing Then

                        Call ProcessGrpWiseTOverOCash(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GrpwiseTOverCombined
                    ' The group-wise combined code is gated on oFrmGrpwiseTOverCombined.
                    If oFrmGrpwiseTOverCombined IsNot Nothing Then

                        Call ProcessGrpWiseTOverCombined(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BseCashClientSummary

                    ' The client summary codes for each segment have their own forms. The BSE cash
                    ' one is tested here.
                    If ofrmBCashSumm IsNot Nothing Then

                        Call ProcessBCClientSummary(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.NseCashClientSummary
                    ' The NSE cash client summary uses ofrmNCashSumm.
                    If ofrmNCashSumm IsNot Nothing Then

                        Call ProcessNCClientSummary(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case MessageCodes.NseFNOClientSummary
                    If ofrmNFNOSumm IsNot Nothing Then

                        Call ProcessNFClientSummary(Bytes2Process)


                    End If

                Case MessageCodes.NBCashClientSummary
                    ' The NB cash client summary uses ofrmNBCashSumm and does record activity,
                    ' unlike the FNO summary just above.
                    If ofrmNBCashSumm IsNot Nothing Then

                        Call ProcessNBClientSummary(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case MessageCodes.ScripwiseCashSummary
                    ' This reply reaches ProcessScripwiseCashSummary only while
                    ' ofrmScripwiseCashSumm is set, and in either case no activity is recorded.
                    If ofrmScripwiseCashSumm IsNot Nothing Then

                        Call ProcessScripwiseCashSummary(Bytes2Process)

                    End If

                ' No form check is made. The handler is called for every CombinedClientSummary reply, whether or not
                ' a window is open.
                Case MessageCodes.CombinedClientSummary
                    Call ProcessCombinedClientSummary(Bytes2Process)
                    g_LastKeyPressAt = Now


                Case MessageCodes.CombinedClientSummaryNew
                    ' CombinedClientSummaryNew is gated on ofrmCombinedSummNew, unlike the ungated
                    ' CombinedClientSummary before it.
                    If ofrmCombinedSummNew IsNot Nothing Then

                        Call ProcessCombinedClientSummaryNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BseCashTerminal
                    ' Terminal codes start here, one form each for BSE cash, NSE cash, NSE FNO, NB
                    ' cash and combined.
                    If ofrmBCashTerminal IsNot Nothing Then

                        Call ProcessBCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.NseCashTerminal
                    ' The NSE cash terminal reply uses ofrmNCashTerminal.
                    If ofrmNCashTerminal IsNot Nothing Then

                        Call ProcessNCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NseFNOTerminal
                    ' The NSE FNO terminal reply uses ofrmNFNOTerminal and ProcessNseFNOTerminal.
                    If ofrmNFNOTerminal IsNot Nothing Then

                        Call ProcessNseFNOTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.NBCashTerminal
                    ' The NB cash terminal reply uses ofrmNBCashTerminal.
                    If ofrmNBCashTerminal IsNot Nothing Then

                        Call ProcessNBCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CombinedTerminal
                    ' The combined terminal reply uses ofrmCombinedTerminal.
                    If ofrmCombinedTerminal IsNot Nothing Then

                        Call ProcessCombinedTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClWiseBCashTerminal
                    ' The client-wise terminal codes form a second group of three: BSE cash, NSE
                    ' cash and NSE FNO.
                    If ofrmCLWiseBCashTerminal IsNot Nothing Then

                        Call ProcessClWiseBCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClWiseNCashTerminal
                    ' The client-wise NSE cash terminal reply uses ofrmCLWiseNCashTerminal.
                    If ofrmCLWiseNCashTerminal IsNot Nothing Then

                        Call ProcessClWiseNCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClWiseNFNOTerminal
                    ' The client-wise NSE FNO terminal reply uses ofrmCLWiseNFNOTerminal.
                    If ofrmCLWiseNFNOTerminal IsNot Nothing Then

                        Call ProcessClWiseNFNOTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NewClient
                    ' A NewClient reply is processed only while ofrmNewClient is set.
                    If ofrmNewClient IsNot Nothing Then

                        Call ProcessNewClientResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClWiseCashPL
                    ' The client-wise P&L codes come in three branches, cash, FNO and CF, each
                    ' with its own form.
                    If ofrmCLWiseCashPL IsNot Nothing Then

                        Call ProcessClWiseCashPLResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClWiseFNOPL
                    ' The FNO P&L reply uses ofrmCLWiseFNOPL.
                    If ofrmCLWiseFNOPL IsNot Nothing Then

                        Call ProcessClWiseFNOPLResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CLWiseCFPL
                    ' The CF P&L reply uses ofrmCLWiseCFPL.
                    If ofrmCLWiseCFPL IsNot Nothing Then

                        Call ProcessClWiseCFPLResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientData
                    ' ClientData is gated on ofrmClientData. ClientDetails, further down, uses
                    ' ofrmclientDetails, a different variable.
                    If ofrmClientData IsNot Nothing Then

                        Call ProcessClientDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BranchWiseCashSummary
                    ' Branch-wise summaries come in pairs, a summary code and a details code, on
                    ' the same form.
                    If ofrmBrWiseCashSummary IsNot Nothing Then

                        Call ProcessBranchWiseCashSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchWiseCashSummaryDetails
                    ' Cash summary details go through ProcessBranchWiseCashSummaryDetail, gated on
                    ' the same window as the summary.
                    If ofrmBrWiseCashSummary IsNot Nothing Then

                        Call ProcessBranchWiseCashSummaryDetail(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BranchWiseFNOSummary
                    ' The FNO branch summary pair shares ofrmBrWiseFNOSummary.
                    If ofrmBrWiseFNOSummary IsNot Nothing Then

                        Call ProcessBranchWiseFNOSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchWiseFNOSummaryDetails
                    ' FNO summary details are dropped if the summary window has been cleared.
                    If ofrmBrWiseFNOSummary IsNot Nothing Then

                        Call ProcessBranchWiseFNOSummaryDetail(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BrWiseFNOM2MSummary
                    ' The M2M branch summary pair shares ofrmBrWiseFNOM2MSummary.
                    If ofrmBrWiseFNOM2MSummary IsNot Nothing Then
                        Call ProcessBrWiseFNOM2MSummary(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BrWiseFNOM2MSummaryDetails

                    ' The M2M details reply is processed under the same gate as its summary.
                    If ofrmBrWiseFNOM2MSummary IsNot Nothing Then
                        Call ProcessBrWiseFNOM2MSummaryDetails(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientExchSummary
                    ' ClientExchSummary and its details code share ofrmClientExchSummary.
                    If ofrmClientExchSummary IsNot Nothing Then

                        Call ProcessClientExchSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientExchSummaryDetails
                    ' Exchange summary details reach ProcessClientExchSummaryDetails only while
                    ' the summary window is set.
                    If ofrmClientExchSummary IsNot Nothing Then

                        Call ProcessClientExchSummaryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GetClientBOSegment
                    ' GetClientBOSegment and ClientBackOfficeDetails share
                    ' oFrmClientBackOfficeDetails. The NDFC-named codes share
                    ' oFrmClientBackOfficeDetailsNBFC. The codes say NDFC while that variable says
                    ' NBFC.
                    If oFrmClientBackOfficeDetails IsNot Nothing Then

                        Call ProcessGetClientBOSegmentResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GetClientBOSegmentNDFC
                    ' The segment list for the second back-office window goes to
                    ' ProcessGetClientBOSegmentResponseNDFC.
                    If oFrmClientBackOfficeDetailsNBFC IsNot Nothing Then

                        Call ProcessGetClientBOSegmentResponseNDFC(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientBackOfficeDetails
                    ' Back-office details go to the window that also receives the segment list
                    ' above.
                    If oFrmClientBackOfficeDetails IsNot Nothing Then

                        Call ProcessClientBackOfficeDetailsResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientBackOfficeDetailsNDFCResp
                    ' The code ends in NDFCResp, and its handler is
                    ' ProcessClientBackOfficeDetailsResponseNDFC.
                    If oFrmClientBackOfficeDetailsNBFC IsNot Nothing Then

                        Call ProcessClientBackOfficeDetailsResponseNDFC(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.DeliveryIntradayTurnOver
                    ' The delivery and intraday turnover reply is gated on
                    ' ofrmDeliveryIntradayTurnOver.
                    If ofrmDeliveryIntradayTurnOver IsNot Nothing Then

                        Call ProcessDeliveryIntradayTurnoverResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.RejCashTrades
                    ' The cash trade codes come in three branches, rejected, cancelled and
                    ' modified, each with its own form.
                    If ofrmRejTrd IsNot Nothing Then

                        Call ProcessRejTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CanCashTrades
                    ' Cancelled cash trades use ofrmCanTrd.
                    If ofrmCanTrd IsNot Nothing Then

                        Call ProcessCanTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ModCashTrades
                    ' Modified cash trades use ofrmModTrd.
                    If ofrmModTrd IsNot Nothing Then

                        Call ProcessModTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.RejFNOTrades
                    ' The FNO trade codes mirror the cash ones, each with a form named with an
                    ' extra F.
                    If ofrmRejFTrd IsNot Nothing Then

                        Call ProcessRejFTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CanFNOTrades
                    ' Cancelled FNO trades use ofrmCanFTrd.
                    If ofrmCanFTrd IsNot Nothing Then

                        Call ProcessCanFTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case MessageCodes.ModFNOTrades
                    ' Modified FNO trades reach ProcessModFTrades only while ofrmModFTrd is set.
                    ' Unlike the cash modification branch, no activity is recorded.
                    If ofrmModFTrd IsNot Nothing Then

                        Call ProcessModFTrades(Bytes2Process)
                    End If


                Case MessageCodes.GiveUpApp
                    ' The give-up approve code uses ofrmGiveUpApp, and its handler is
                    ' ProcessGiveUpAdd.
                    If ofrmGiveUpApp IsNot Nothing Then

                        Call ProcessGiveUpAdd(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GiveUpRej
                    ' The give-up reject code uses ofrmGiveUpRej.
                    If ofrmGiveUpRej IsNot Nothing Then

                        Call ProcessGiveUpRej(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.LongShort
                    ' LongShort and LongShortScrip have separate forms. LongShortRollOverReport,
                    ' near the end, has a third.
                    If oFrmLongShort IsNot Nothing Then

                        Call ProcessLongShortResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.LongShortScrip
                    ' The scrip-level long/short reply uses oFrmLongShortScrip.
                    If oFrmLongShortScrip IsNot Nothing Then

                        Call ProcessLongShortScripRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.OurMktPositionCash
                    ' The market position codes come in four branches, one form per segment.
                    If oFrmOurMktPosnCash IsNot Nothing Then

                        Call ProcessOurMktCashPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OurMktPositionFNO
                    ' The FNO market position uses oFrmOurMktPosnFNO.
                    If oFrmOurMktPosnFNO IsNot Nothing Then

                        Call ProcessOurMktFNOPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.OurMktPositionMCX
                    ' The third market position code uses oFrmOurMktPosnMCX.
                    If oFrmOurMktPosnMCX IsNot Nothing Then

                        Call ProcessOurMktMCXPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OurMktPositionNCDEX
                    ' The fourth market position code uses oFrmOurMktPosnNCDEX.
                    If oFrmOurMktPosnNCDEX IsNot Nothing Then

                        Call ProcessOurMktNCDEXPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CrossTrades
                    ' Cross trades and self trades each come in plain, commodity and currency
                    ' forms. Each form also receives a details code further down.
                    If ofrmCrossTrades IsNot Nothing Then

                        Call ProcessCrossTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.CommCrossTrades
                    ' Commodity cross trades use ofrmCommCrossTrades. Their details code comes a
                    ' few branches later.
                    If ofrmCommCrossTrades IsNot Nothing Then

                        Call ProcessCommCrossTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrCrossTrades
                    ' Currency cross trades use ofrmCurrCrossTrades. The next branch sends
                    ' currency cross trade details to the same window.
                    If ofrmCurrCrossTrades IsNot Nothing Then

                        Call ProcessCurrCrossTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrCrossTradesDetails
                    ' The handler name is spelled Dtails, as written.
                    If ofrmCurrCrossTrades IsNot Nothing Then

                        Call ProcessCurrCrossTradeDtailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrSelfTradesDetails
                    ' Currency self trade details are gated on ofrmCurrSelfTrades. The summary
                    ' code for that window, CurrSelfTrades, comes after this details branch.
                    If ofrmCurrSelfTrades IsNot Nothing Then

                        Call ProcessCurrSelfTradeDtailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CrossTradesDetails
                    ' Cross trade details reach ProcessCrossTradesDetailsResponse only while
                    ' ofrmCrossTrades is set.
                    If ofrmCrossTrades IsNot Nothing Then

                        Call ProcessCrossTradesDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.CommCrossTradesDetails
                    ' Commodity cross trade details follow the commodity cross trades window.
                    If ofrmCommCrossTrades IsNot Nothing Then

                        Call ProcessCommCrossTradeDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.SelfTrades
                    ' Self trades use ofrmSelfTrades, which SelfTradesDetails also tests.
                    If ofrmSelfTrades IsNot Nothing Then

                        Call ProcessSelfTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.CommSelfTrades
                    ' Commodity self trades use ofrmCommSelfTrades.
                    If ofrmCommSelfTrades IsNot Nothing Then

                        Call ProcessCommSelfTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrSelfTrades
                    ' Currency self trades use ofrmCurrSelfTrades, the same window the details
                    ' code above feeds.
                    If ofrmCurrSelfTrades IsNot Nothing Then

                        Call ProcessCurrSelfTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.SelfTradesDetails
                    ' Self trade details are dropped if the self trades window is not set.
                    If ofrmSelfTrades IsNot Nothing Then

                        Call ProcessSelfTradesDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.CommSelfTradesDetails
                    ' Commodity self trade details follow the commodity self trades window.
                    If ofrmCommSelfTrades IsNot Nothing Then

                        Call ProcessCommSelfTradeDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.IlliquidScripsummaryDetails
                    ' Illiquid scrip summary details share ofrmIlliquidScripsummary with
                    ' IlliquidScripsummary, which comes later in the Select.
                    If ofrmIlliquidScripsummary IsNot Nothing Then

                        Call ProcessIlliquidScripSummaryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BulkDeal
                    ' The bulk deal reply uses ofrmBulkDeal. MarketBulkDeals and
                    ' LiveMarketBulkDeals have their own forms.
                    If ofrmBulkDeal IsNot Nothing Then

                        Call ProcessBulkDealResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.StakeReport
                    ' StakeReport is gated on ofrmStakeReport.
                    If ofrmStakeReport IsNot Nothing Then

                        Call ProcessStakeDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.FirstTrade
                    ' The first-trade reply is gated on ofrmFirstTrade.
                    If ofrmFirstTrade IsNot Nothing Then

                        Call ProcessFirstTradeDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ScripWiseOpenInterest
                    ' Scrip-wise open interest and its details code share
                    ' ofrmScripWiseOpenInterest.
                    If ofrmScripWiseOpenInterest IsNot Nothing Then

                        Call ProcessScripWiseOpenInterestResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ScripWiseOpenInterestDetails
                    ' Open interest details go through only while the summary window is set.
                    If ofrmScripWiseOpenInterest IsNot Nothing Then

                        Call ProcessScripWiseOpenInterestDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Both codes in this list run the same handler under the same form check.
                Case MessageCodes.BanScrips, MessageCodes.TradedBanScrips
                    ' Both codes share one handler with only the bytes passed. The handler cannot
                    ' tell from its argument whether the full or the traded list arrived.
                    If ofrmBanScrips IsNot Nothing Then

                        Call ProcessBanScripsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BanScripsTrades
                    ' Trades in ban scrips use their own form, ofrmBanScripsTrades.
                    If ofrmBanScripsTrades IsNot Nothing Then

                        Call ProcessBanScripsTradesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BanScripsummary
                    ' The ban scrip summary uses ofrmBanScripsummary.
                    If ofrmBanScripsummary IsNot Nothing Then

                        Call ProcessBanScripsummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BanscripProSummary
                    ' oFrmbanscrippro gates this summary and, much further down, ScripProDatails.
                    If oFrmbanscrippro IsNot Nothing Then

                        Call ProcessBanScripProsummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Both codes run the same handler. This branch leaves g_LastKeyPressAt unchanged,
                ' unlike the ALLNSEIlliquidScrips/TradedNSEIlliquidScrips and IlliquidScripsBSETrades/IlliquidScripsNSETrades branches that follow.
                Case MessageCodes.IlliquidScrips, MessageCodes.TradedBSEIlliquidScrips
                    If ofrmIlliquidScrips IsNot Nothing Then

                        Call ProcessIlliquidScripsResponse(Bytes2Process)
                    End If

                Case MessageCodes.ALLNSEIlliquidScrips, MessageCodes.TradedNSEIlliquidScrips
                    ' Both codes in this list reach ProcessNSEIlliquidScripsResponse under
                    ' ofrmIlliquidScripsNSE. The reply is counted as activity.
                    If ofrmIlliquidScripsNSE IsNot Nothing Then

                        Call ProcessNSEIlliquidScripsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.IlliquidScripsBSETrades, MessageCodes.IlliquidScripsNSETrades
                    ' Illiquid scrip trades from both segments share one window and one handler.
                    If ofrmIlliquidScripsTrades IsNot Nothing Then

                        Call ProcessIlliquidScripsTradesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.IlliquidScripsummary
                    ' The illiquid scrip summary uses ofrmIlliquidScripsummary, which the details
                    ' code further up also tests.
                    If ofrmIlliquidScripsummary IsNot Nothing Then

                        Call ProcessIlliquidScripsummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.TradesDifference
                    ' TradesDifference is gated on ofrmTradesDifference.
                    If ofrmTradesDifference IsNot Nothing Then

                        Call ProcessTradesDifferenceResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetBSEGroupNames
                    ' Group names, group-wise quantity and its details all test
                    ' ofrmBSEGrpWiseCashQty. That is three codes on one window.
                    If ofrmBSEGrpWiseCashQty IsNot Nothing Then

                        Call ProcessGetBSEGroupNamesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BSEGroupWiseCashQty
                    ' The group-wise cash quantity reply uses the same window as the group names
                    ' above.
                    If ofrmBSEGrpWiseCashQty IsNot Nothing Then

                        Call ProcessBSEGroupWiseCashQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BSEGroupWiseCashQtyDetails
                    ' The group-wise quantity details are the third code on that window.
                    If ofrmBSEGrpWiseCashQty IsNot Nothing Then

                        Call ProcessBSEGroupWiseCashQtyDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetLedBalHistoryDates
                    ' Ledger balance history is split by segment. Each segment's window receives a
                    ' dates code, a history code and a details code, so five windows take three
                    ' codes each.
                    If ofrmBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                ' This branch leaves g_LastKeyPressAt unchanged. The other ledger-balance date
                ' codes nearby, such as MCXCurrGetLedBalHistoryDates, MCXGetLedBalHistoryDates and NCDEXGetLedBalHistoryDates, do update it.
                Case MessageCodes.CurrGetLedBalHistoryDates
                    If ofrmCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetCurrLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                Case MessageCodes.MCXCurrGetLedBalHistoryDates
                    ' The ledger balance dates for this currency segment go to
                    ' ofrmMCXCurrBrWiseLedBalHistory.
                    If ofrmMCXCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetMCXCurrLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXGetLedBalHistoryDates
                    ' The ledger balance dates for the next segment go to
                    ' ofrmMCXBrWiseLedBalHistory.
                    If ofrmMCXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetMCXLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NCDEXGetLedBalHistoryDates
                    ' The ledger balance dates for the last segment go to
                    ' ofrmNCDEXBrWiseLedBalHistory.
                    If ofrmNCDEXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetNCDEXLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BrWiseLedBalHistory
                    ' Branch-wise ledger balance history uses the same window as
                    ' GetLedBalHistoryDates.
                    If ofrmBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessBranchWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrBrWiseLedBalHistory
                    ' The currency history uses ofrmCurrBrWiseLedBalHistory, the window whose
                    ' dates branch above records no activity.
                    If ofrmCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessCurrBranchWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXCurrBrWiseLedBalHistory
                    ' History for this segment uses the same form as its dates code.
                    If ofrmMCXCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXCurrBrWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXBrWiseLedBalHistory
                    ' History for this segment uses the same form as its dates code.
                    If ofrmMCXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXBrWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NCDEXBrWiseLedBalHistory
                    ' History for this segment uses the same form as its dates code.
                    If ofrmNCDEXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessNCDEXBrWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BrWiseLedBalHistoryDetails
                    ' Details complete the three codes for ofrmBrWiseLedBalHistory.
                    If ofrmBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessBranchWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrBrWiseLedBalHistoryDetails
                    ' Currency details complete the three codes for ofrmCurrBrWiseLedBalHistory.
                    If ofrmCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessCurrBranchWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXCurrBrWiseLedBalHistoryDetails
                    ' Details complete the three codes for this currency segment's window.
                    If ofrmMCXCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXCurrBrWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXBrWiseLedBalHistoryDetails
                    ' Details complete the three codes for this segment's window.
                    If ofrmMCXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXBrWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NCDEXBrWiseLedBalHistoryDetails
                    ' Details complete the three codes for the last segment's window.
                    If ofrmNCDEXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessNCDEXBrWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientledBalHistory
                    ' Client ledger balance history uses one form per segment. None of these forms
                    ' is shared with the branch-wise windows above.
                    If ofrmClientLedBalHistory IsNot Nothing Then

                        Call ProcessClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrClientledBalHistory
                    ' Currency client ledger history uses ofrmCurrClientLedBalHistory.
                    If ofrmCurrClientLedBalHistory IsNot Nothing Then

                        Call ProcessCurrClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXCurrClientledBalHistory
                    ' Client ledger history for this currency segment uses its own window.
                    If ofrmMCXCurrClientLedBalHistory IsNot Nothing Then

                        Call ProcessMCXCurrClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXClientledBalHistory
                    ' Client ledger history for this segment uses its own window.
                    If ofrmMCXClientLedBalHistory IsNot Nothing Then

                        Call ProcessMCXClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NCDEXClientledBalHistory
                    ' Client ledger history for the last segment uses its own window.
                    If ofrmNCDEXClientLedBalHistory IsNot Nothing Then

                        Call ProcessNCDEXClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetClPosnHistoryDates
                    ' Position history dates come one code per segment. Each window also receives
                    ' a history code later in the Select.
                    If ofrmClientPosnHistory IsNot Nothing Then

                        Call ProcessGetClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetNseCurrPosnHistoryDates
                    ' The currency dates code feeds ofrmNseCurrClientPosnHistory.
                    If ofrmNseCurrClientPosnHistory IsNot Nothing Then

                        Call ProcessGetNseCurrClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetMCXCurrPosnHistoryDates
                    ' The dates code for this currency segment feeds its own history window.
                    If ofrmMCXCurrClientPosnHistory IsNot Nothing Then

                        Call ProcessGetMCXCurrClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetMCXPosnHistoryDates
                    ' The dates code for this segment feeds ofrmMCXClientPosnHistory.
                    If ofrmMCXClientPosnHistory IsNot Nothing Then

                        Call ProcessGetMCXClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetNCDEXPosnHistoryDates
                    ' The dates code for the last segment feeds its own history window.
                    If ofrmNCDEXClientPosnHistory IsNot Nothing Then

                        Call ProcessGetNCDEXClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This code uses the same handler as GetMCXPosnHistoryDates, but it is gated on
                ' ofrmMcxClPosnHistoryData, not ofrmMCXClientPosnHistory. The reply is processed
                ' only while that window is open.
                Case MessageCodes.GetCommClPosnHistoryDates
                    If ofrmMcxClPosnHistoryData IsNot Nothing Then

                        Call ProcessGetMCXClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.TotalSecuritiesNewreport
                    ' The total securities report is gated on oFrmTotalSecuritiesNewreport.
                    If oFrmTotalSecuritiesNewreport IsNot Nothing Then

                        Call ProcessTotalSecuritiesNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ArbitrageReportVI
                    ' oFrmArbitrageReportVI receives both this code and Corpus, through different
                    ' handlers.
                    If oFrmArbitrageReportVI IsNot Nothing Then

                        Call ProcessArbitrageReportVIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ArbitrageReportVII
                    ' ArbitrageReportVII has its own form.
                    If oFrmArbitrageReportVII IsNot Nothing Then

                        Call ProcessArbitrageReportVIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The corpus reply is gated on the same form as code ArbitrageReportVI.
                Case MessageCodes.Corpus
                    ' If report VI's window is closed, corpus replies are dropped.
                    If oFrmArbitrageReportVI IsNot Nothing Then

                        Call ProcessCorpusResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.EVNOBEXCombinedCommodity
                    ' This combined commodity code has its own form and handler.
                    If oFrmEVNOBEXCombinedCommodity IsNot Nothing Then

                        Call ProcessEVNOBEXCombinedCommodityResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CurrClientWisePosnLimit
                    ' The currency client-wise position limit code is gated on
                    ' oFrmCurrClientWisePosnLimit.
                    If oFrmCurrClientWisePosnLimit IsNot Nothing Then

                        Call ProcessCurrClientWisePosnLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientPosnHistory
                    ' The position history reply uses the same window as GetClPosnHistoryDates.
                    If ofrmClientPosnHistory IsNot Nothing Then
                        Call ProcessClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.NseCurrClientPosnHistory
                    ' Currency position history shares its window with GetNseCurrPosnHistoryDates.
                    If ofrmNseCurrClientPosnHistory IsNot Nothing Then
                        Call ProcessNseCurrClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXCurrClientPosnHistory
                    ' Position history for this currency segment shares its window with its dates
                    ' code.
                    If ofrmMCXCurrClientPosnHistory IsNot Nothing Then
                        Call ProcessMCXCurrClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXClientPosnHistory
                    ' Position history for this segment shares its window with
                    ' GetMCXPosnHistoryDates. It does not share it with GetCommClPosnHistoryDates,
                    ' whose gate is a different variable.
                    If ofrmMCXClientPosnHistory IsNot Nothing Then
                        Call ProcessMCXClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NCDEXClientPosnHistory
                    ' Position history for the last segment shares its window with its dates code.
                    If ofrmNCDEXClientPosnHistory IsNot Nothing Then
                        Call ProcessNCDEXClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OpenInterest
                    ' OpenInterest is gated on ofrmOpenInterest. CommOpenInterest, further down,
                    ' uses oFrmOpenInterestComm.
                    If ofrmOpenInterest IsNot Nothing Then
                        Call ProcessOpenInterestResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CircuitObservation
                    ' ofrmCircuitObservation is the gate for CircuitObservation,
                    ' CircuitObservationDetails and ParamRequest. That is three codes on one
                    ' window.
                    If ofrmCircuitObservation IsNot Nothing Then
                        Call ProcessCircuitObservationResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CircuitObservationDetails
                    ' Circuit observation details follow the same gate as the summary code.
                    If ofrmCircuitObservation IsNot Nothing Then
                        Call ProcessCircuitObservationDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TenderMarginMCX
                    ' The tender margin reply has its own form.
                    If oFrmTenderMarginMCX IsNot Nothing Then

                        Call ProcessTenderMarginMCXResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CashMarginDualReport
                    ' The cash margin dual report and its details share oFrmCashMarginDualReport.
                    If oFrmCashMarginDualReport IsNot Nothing Then

                        Call ProcessCashMarginDualReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CashMarginDualReportDetails
                    ' Dual report details go through only while that window is set.
                    If oFrmCashMarginDualReport IsNot Nothing Then

                        Call ProcessCashMarginDualDetailsReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.IssuedCapitalDualReport
                    ' The issued capital dual report and its details share
                    ' oFrmIssuedCapitalDualReport.
                    If oFrmIssuedCapitalDualReport IsNot Nothing Then

                        Call ProcessIssuedCapitalDualReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.IssuedCapitalDualReportDetails
                    ' Issued capital details go through only while that window is set.
                    If oFrmIssuedCapitalDualReport IsNot Nothing Then

                        Call ProcessIssuedCapitalDualReportDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The two If blocks are independent. The same reply goes first to the
                ' ofrmCircuitObservationII handler, then to the ofrmCircuitObservation2 handler,
                ' if each is open.
                Case 478
                    ' The integer label 478 is compared with iMsgCode's value. For example, with
                    ' both forms open, one reply runs ProcessCircuitObservationIIResponse and then
                    ' ProcessCircuitObservation2Response. With only the second form open, only the
                    ' second handler runs.
                    If ofrmCircuitObservationII IsNot Nothing Then
                        Call ProcessCircuitObservationIIResponse(Bytes2Process)
                    End If
                    ' If the first handler throws, this second check is never reached, and the
                    ' Catch logs the failure.
                    If ofrmCircuitObservation2 IsNot Nothing Then
                        Call ProcessCircuitObservation2Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CircuitObservationIIDetails
                    ' Details for the II window are gated on ofrmCircuitObservationII alone.
                    If ofrmCircuitObservationII IsNot Nothing Then
                        Call ProcessCircuitObservationIIDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CircuitObservation2Det
                    ' Details for the 2 window are gated on ofrmCircuitObservation2 alone.
                    If ofrmCircuitObservation2 IsNot Nothing Then
                        Call ProcessCircuitObservation2DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NakedShortCash
                    ' Naked short codes come in two branches, cash and FNO, with separate forms.
                    If oFrmNakedShortCash IsNot Nothing Then
                        Call ProcessNakedShortCashResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NakedShortFNO
                    ' The FNO naked short reply uses oFrmNakedShortFNO.
                    If oFrmNakedShortFNO IsNot Nothing Then
                        Call ProcessNakedShortFNOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarketTurnOver
                    ' Market information codes follow, from turnover to day-end summary. Each has
                    ' exactly one form variable.
                    If oFrmMarketTurnOver IsNot Nothing Then
                        Call ProcessMarketTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DerivativesTrends
                    ' Derivatives trends are gated on oFrmDerivativesTrends.
                    If oFrmDerivativesTrends IsNot Nothing Then
                        Call ProcessDerivativesTrendsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.UnusualVolumeStocks
                    ' Unusual volume stocks are gated on oFrmUnusualVolumeStocks.
                    If oFrmUnusualVolumeStocks IsNot Nothing Then
                        Call ProcessUnusualVolumeStocksResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.StockTrends
                    ' Stock trends are gated on oFrmStockTrends.
                    If oFrmStockTrends IsNot Nothing Then
                        Call ProcessStockTrendsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.StockHighLow
                    ' Stock high and low data are gated on oFrmStockHighLow.
                    If oFrmStockHighLow IsNot Nothing Then
                        Call ProcessStockHighLowResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarketGainersLosers
                    ' Gainers and losers are gated on oFrmMarketGainersLosers.
                    If oFrmMarketGainersLosers IsNot Nothing Then
                        Call ProcessMarketGainersLosersResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OpeningBalSummary
                    ' The code is OpeningBalSummary, but the form variable is
                    ' oFrmOpeningBellSummary.
                    If oFrmOpeningBellSummary IsNot Nothing Then
                        Call ProcessOpeningBalSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OpeningBalSummaryNew
                    ' The New variant pairs OpeningBalSummaryNew with oFrmOpeningBellSummaryNew.
                    If oFrmOpeningBellSummaryNew IsNot Nothing Then
                        Call ProcessOpeningBalSummaryNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CircuitFilterSummary
                    ' The circuit filter summary is gated on oFrmCircutFilterSummary, spelled as
                    ' written.
                    If oFrmCircutFilterSummary IsNot Nothing Then
                        Call ProcessCircuitFilterSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.InvestorCategorywiseTurnover
                    ' Investor category turnover is gated on oFrmInvestorCategorywiseTurnover.
                    If oFrmInvestorCategorywiseTurnover IsNot Nothing Then
                        Call ProcessInvestorCategorywiseTurnover(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TradingHighlights
                    ' Trading highlights are gated on oFrmTradingHighlights.
                    If oFrmTradingHighlights IsNot Nothing Then
                        Call ProcessTradingHighlights(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarketBulkDeals
                    ' Market bulk deals use oFrmMarketBulkDeals, separate from the BulkDeal window
                    ' above.
                    If oFrmMarketBulkDeals IsNot Nothing Then
                        Call ProcessMarketBulkDeals(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.LiveMarketBulkDeals
                    ' Live bulk deals use their own form, oFrmLiveMarketBulkDeals.
                    If oFrmLiveMarketBulkDeals IsNot Nothing Then
                        Call ProcessLiveMarketBulkDeals(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarketBlockDeals
                    ' Block deals use oFrmMarketBlockDeals.
                    If oFrmMarketBlockDeals IsNot Nothing Then
                        Call ProcessMarketBlockDeals(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DayEndSMSSummary
                    ' The day-end summary is gated on oFrmDayEndSMSSummary.
                    If oFrmDayEndSMSSummary IsNot Nothing Then
                        Call ProcessDayEndSMSSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every SingleTradeResponse reply.
                Case MessageCodes.SingleTradeResponse
                    Call ProcessSingleTradeResponse(Bytes2Process)
                    g_LastKeyPressAt = Now

                ' The handler runs when either of the two forms is open. So it can be reached with
                ' only one of them present. Code TradeBook below uses the same pair.
                Case MessageCodes.TradeResponse
                    If ofrmTradeFile IsNot Nothing OrElse oFrmClientPosnHis IsNot Nothing Then
                        ' The handler name is spelled Resonse, as written.
                        Call ProcessTradeFileResonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.TradeBook
                    If ofrmTradeFile IsNot Nothing OrElse oFrmClientPosnHis IsNot Nothing Then
                        ' TradeBook uses the same pair of form checks as TradeResponse, but a
                        ' different handler.
                        Call ProcessTradeBookResonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This is a real-time update for the window that code ClientPositionWithBOD fills. It is dropped
                ' while that window is closed.
                Case MessageCodes.TradeFileBroadCastResp
                    If ofrmClientpositionWithBOD IsNot Nothing Then
                        Call UpdateRealTimeClnt(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarketWidePosnLimit1
                    ' The handler here has no Process prefix. It is MarketWidePosnLimit1Response,
                    ' called with only the bytes.
                    If ofrmMarketWidePosnLimit1 IsNot Nothing Then
                        Call MarketWidePosnLimit1Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CurrentRateResp
                    If ofrmClientpositionWithBOD IsNot Nothing Then
                        ' This current-rate reply is the third code on ofrmClientpositionWithBOD.
                        ' CurrentRateRes also has no Process prefix.
                        Call CurrentRateRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes RiskyHGClientRes and RiskyLWClientRes call the same handler with the same form check. The literal
                ' passed, "High" or "Low", is what tells the handler which of the two codes the
                ' reply came from.
                Case MessageCodes.RiskyHGClientRes
                    If ofrmClientRT IsNot Nothing Then
                        Call ProcessRiskyClientResponse(Bytes2Process, "High")
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.RiskyLWClientRes
                    If ofrmClientRT IsNot Nothing Then
                        Call ProcessRiskyClientResponse(Bytes2Process, "Low")
                    End If
                    g_LastKeyPressAt = Now
                ' Same pattern as RiskyHGClientRes and RiskyLWClientRes, for the commodity window: "High" for RiskyHGClientCommRes and
                ' "Low" for RiskyLWClientCommRes.
                Case MessageCodes.RiskyHGClientCommRes
                    If ofrmClientRTCOmm IsNot Nothing Then
                        Call ProcessRiskyClientCommResponse(Bytes2Process, "High")
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.RiskyLWClientCommRes
                    If ofrmClientRTCOmm IsNot Nothing Then
                        Call ProcessRiskyClientCommResponse(Bytes2Process, "Low")
                    End If
                    g_LastKeyPressAt = Now
                ' Code ClientRealTimeRiskResponseFlag feeds the same ofrmClientRT window as RiskyHGClientRes and RiskyLWClientRes, through a flag
                ' handler.
                Case MessageCodes.ClientRealTimeRiskResponseFlag
                    If ofrmClientRT IsNot Nothing Then
                        Call ProcessClientRTFlagResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every AZCatResponse reply, as are FNOExpiryDate,
                ' TotalTrades and WHATSNEW below.
                Case MessageCodes.AZCatResponse
                    Call ProcessAZCatResponse(Bytes2Process)
                    g_LastKeyPressAt = Now
                ' Code ClientwiseFNOQty joins AllFNOQty, AllFNOQtyUni and ClientwiseFNOQtyUni on ProcessAllClFNOQtyResponse under
                ' oFrmAllFNOQty.
                Case MessageCodes.ClientwiseFNOQty
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientwiseFNOQtyUni
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.FNOExpiryDate
                    ' Expiry dates are processed unconditionally.
                    Call ProcessFNOExpiryDate(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.TotalTrades
                    ' Total trades are processed unconditionally.
                    Call ProcessTotalTradesRes(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.WHATSNEW
                    ' The What's New reply is processed unconditionally. The trailing remark on
                    ' that line names the feature.
                    Call ProcessWhatsNew(Bytes2Process)      'WhatsNew
                    g_LastKeyPressAt = Now
                ' The two If blocks are independent. The same detail reply goes to the summary V
                ' window and then to the new summary V window, if each is open.
                Case MessageCodes.FNOM2MSummaryVDetail
                    If oFrmM2MFnoSummaryV IsNot Nothing Then
                        Call ProcessFNOM2MSummaryVDetailsResponse(Bytes2Process)
                    End If

                    ' This second check is independent of the first. A reply with only the New
                    ' window open still reaches ProcessFNOM2MSummaryVDetailsResponseNew.
                    If oFrmFnom2msummaryVNew IsNot Nothing Then

                        Call ProcessFNOM2MSummaryVDetailsResponseNew(Bytes2Process)
                    End If

                    g_LastKeyPressAt = Now
                Case MessageCodes.PledgeReportI
                    If g_ofrmPledgeReportI IsNot Nothing Then

                        Call ProcessPledgeReportI(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.PledgeReportIDetails
                    If g_ofrmPledgeReportI IsNot Nothing Then

                        Call ProcessPledgeReportIDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.PledgeReportII

                    ' Pledge report II and its details share g_ofrmPledgereportII.
                    If g_ofrmPledgereportII IsNot Nothing Then
                        Call ProcessPledgeReportII(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.PledgeReportIIDetails
                    ' Pledge report II details follow the same gate.
                    If g_ofrmPledgereportII IsNot Nothing Then

                        Call ProcessPledgeReportIIDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ScripDashboard
                    ' The scrip dashboard has its own form. No other code tests
                    ' ofrmScripDashboard.
                    If ofrmScripDashboard IsNot Nothing Then
                        Call ProcessScripDashboard(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.PledgeReportIII
                    ' Report III uses g_ofrmPledgereport, without a numeral, for both the summary
                    ' and the details.
                    If g_ofrmPledgereport IsNot Nothing Then
                        Call ProcessPledgeReportIII(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.PledgeReportIIIDetails
                    ' Pledge report III details follow the same gate.
                    If g_ofrmPledgereport IsNot Nothing Then
                        Call ProcessPledgeReportIIIDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PledgeReportIV
                    ' Pledge report IV has a single code in this Select.
                    If g_ofrmPledgereportIV IsNot Nothing Then
                        Call ProcessPledgeReportIV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.Pledge1
                    ' Pledge1 and Pledge1Details share g_ofrmPledge1, and both record activity.
                    If g_ofrmPledge1 IsNot Nothing Then
                        Call ProcessPledge1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.Pledge1Details
                    ' Pledge1 details reach ProcessPledge1Details only while g_ofrmPledge1 is set.
                    If g_ofrmPledge1 IsNot Nothing Then
                        Call ProcessPledge1Details(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This branch leaves g_LastKeyPressAt unchanged. Code Pledge2Details for the same form does
                ' update it.
                Case MessageCodes.Pledge2
                    If g_ofrmPledge2 IsNot Nothing Then
                        Call ProcessPledge2(Bytes2Process)
                    End If
                Case MessageCodes.Pledge2Details
                    ' Pledge2 details record activity although the Pledge2 summary branch above
                    ' does not.
                    If g_ofrmPledge2 IsNot Nothing Then
                        Call ProcessPledge2Details(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchwiseTurnover
                    ' BranchwiseTurnover and BranchwiseClient both test g_oFrmBranchwiseTurnOver.
                    If g_oFrmBranchwiseTurnOver IsNot Nothing Then
                        Call ProcessBranchwiseTurnover(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchwiseClient
                    ' The client list for the branch-wise turnover window goes through
                    ' ProcessBranchwiseClient.
                    If g_oFrmBranchwiseTurnOver IsNot Nothing Then
                        Call ProcessBranchwiseClient(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes CombinedReportDetails3, BanScripsTradesdetails and JMClientRemark are gated on ofrmTradeFile, even though their
                ' handler names point at other reports.
                Case MessageCodes.CombinedReportDetails3
                    If ofrmTradeFile IsNot Nothing Then
                        Call ProcessCombinedReportDetails3(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.BanScripsTradesdetails
                    ' The ban scrip trade details go to the trade file window, not to
                    ' ofrmBanScripsTrades.
                    If ofrmTradeFile IsNot Nothing Then
                        Call ProcessBanScripsTradesdetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.Report3
                    ' Report3 and Report3Details share g_oFrmReport3.
                    If g_oFrmReport3 IsNot Nothing Then
                        Call Processreport3(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case MessageCodes.Report3Details
                    ' Report 3 details are dropped if that window is not set.
                    If g_oFrmReport3 IsNot Nothing Then
                        Call ProcessReport3Details(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.SquareOfReport
                    ' g_oFrmSquareOfReport is also one of the two forms that let AllPosnNew
                    ' through.
                    If g_oFrmSquareOfReport IsNot Nothing Then
                        Call ProcessSquareOfReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' CM/TM Utilities CP reports and transactions, and the combined commodity limit/OIV,
                ' MTF and DGCX all-exchange reports: table replies named like their handlers.
                Case MessageCodes.OnlineMonitor_MCX
                    If oFrmOnlineMonitorNew_MCX IsNot Nothing Then
                        ' Twelve branches follow, in four groups of three, one group per exchange
                        ' suffix: online monitor, TM OIV and client-wise OI. No two of them share
                        ' a form variable.
                        Call ProcessOnlineMonitor_MCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_MCX
                    If oFrmOMM_OI_TMNew_MCX IsNot Nothing Then
                        ' The TM OIV reply for the first suffix goes to ProcessOmmOITMOIV_MCX.
                        Call ProcessOmmOITMOIV_MCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_MCX
                    If oFrmOMM_OI_ClientWiseNew_MCX IsNot Nothing Then
                        ' The client-wise OI reply for the first suffix goes to
                        ' ProcessOMMOIClientWise_MCX.
                        Call ProcessOMMOIClientWise_MCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OnlineMonitor_NCDEX
                    If oFrmOnlineMonitorNew_NCDEX IsNot Nothing Then
                        ' The second suffix group starts with its online monitor.
                        Call ProcessOnlineMonitor_NCDEX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_NCDEX
                    If oFrmOMM_OI_TMNew_NCDEX IsNot Nothing Then
                        ' TM OIV for the second suffix.
                        Call ProcessOmmOITMOIV_NCDEX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_NCDEX
                    If oFrmOMM_OI_ClientWiseNew_NCDEX IsNot Nothing Then
                        ' Client-wise OI for the second suffix.
                        Call ProcessOMMOIClientWise_NCDEX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OnlineMonitor_NSEComm
                    If oFrmOnlineMonitorNew_NSEComm IsNot Nothing Then
                        ' The third suffix group starts with its online monitor.
                        Call ProcessOnlineMonitor_NSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_NSEComm
                    If oFrmOMM_OI_TMNew_NSEComm IsNot Nothing Then
                        ' TM OIV for the third suffix.
                        Call ProcessOmmOITMOIV_NSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_NSEComm
                    If oFrmOMM_OI_ClientWiseNew_NSEComm IsNot Nothing Then
                        ' Client-wise OI for the third suffix.
                        Call ProcessOMMOIClientWise_NSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OnlineMonitor_BSEComm
                    If oFrmOnlineMonitorNew_BSEComm IsNot Nothing Then
                        ' The fourth suffix group starts with its online monitor.
                        Call ProcessOnlineMonitor_BSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_BSEComm
                    If oFrmOMM_OI_TMNew_BSEComm IsNot Nothing Then
                        ' TM OIV for the fourth suffix.
                        Call ProcessOmmOITMOIV_BSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_BSEComm
                    If oFrmOMM_OI_ClientWiseNew_BSEComm IsNot Nothing Then
                        ' Client-wise OI for the fourth suffix closes the group of twelve.
                        Call ProcessOMMOIClientWise_BSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommodityPosnApprovalReq
                    ' Position and margin approval requests share ofrmCPApproval, each through its
                    ' own handler.
                    If ofrmCPApproval IsNot Nothing Then
                        Call ProcessCommodityPosnApprovalReq(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommodityMarginApprovalReq
                    ' Margin approval requests are dropped if ofrmCPApproval is not set.
                    If ofrmCPApproval IsNot Nothing Then
                        Call ProcessCommodityMarginApprovalReq(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TradeReconcile
                    ' TradeReconcile and TradeReconcileStatus share ofrmTradeReconcileNew.
                    If ofrmTradeReconcileNew IsNot Nothing Then
                        Call ProcessTradeReconciliation(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TradeReconcileStatus
                    ' Reconciliation status reaches its handler only while the reconcile window is
                    ' set.
                    If ofrmTradeReconcileNew IsNot Nothing Then
                        Call ProcessTradeReconciliationStatus(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.Alerts
                    ' Alerts go to ProcessamdAlerts while ofrmAlertsGeneration is set.
                    ' DailyAlertsresp, further down, uses a different form.
                    If ofrmAlertsGeneration IsNot Nothing Then
                        Call ProcessamdAlerts(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedTMOIV
                    ' The combined limit and OIV reports come in four branches, each with its own
                    ' form.
                    If oFrmCombinedTMOIV IsNot Nothing Then
                        Call ProcessCombinedTMOIVReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedClientOIV
                    ' Client OIV uses oFrmCombinedClientOIV.
                    If oFrmCombinedClientOIV IsNot Nothing Then
                        Call ProcessCombinedClientOIVReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedTMLimit
                    ' TM limit uses oFrmCombinedTMLimit.
                    If oFrmCombinedTMLimit IsNot Nothing Then
                        Call ProcessCombinedTMLimitReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedClientLimit
                    ' Client limit uses oFrmCombinedClientLimit.
                    If oFrmCombinedClientLimit IsNot Nothing Then
                        Call ProcessCombinedClientLimitReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommodityMTF
                    ' The commodity MTF reply is gated on ofrmCommMTFReport.
                    If ofrmCommMTFReport IsNot Nothing Then
                        Call ProcessCommMTFReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DGCXAllEXCHSummary
                    ' The all-exchange summary has its own form, separate from oFrmDGCXSummaryI.
                    If ofrmDGCXAllEXCHSummary IsNot Nothing Then
                        Call ProcessDGCXAllEXCHSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.GetBillDetails
                    ' Bill details are gated on ofrmBillDetails.
                    If ofrmBillDetails IsNot Nothing Then
                        Call ProcessGetBillDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CompanyWisePosition
                    If oFrmCompanyWisePosition IsNot Nothing Then
                        ' Called without the Call keyword, which makes no difference to a Sub call
                        ' in Visual Basic.
                        ProcessCompanyWisePosition(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ControlStatement
                    If oFrmControlStatement IsNot Nothing Then
                        ' The control statement is called without Call, like the company-wise
                        ' branch above.
                        ProcessControlStatement(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ControlStatementComm
                    If oFrmControlStatementComm IsNot Nothing Then
                        ' The commodity control statement uses its own form,
                        ' oFrmControlStatementComm.
                        ProcessControlStatementComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.AgeingReport
                    ' AgeingReport is gated on ofrmAgeing. LedgerBalDate, later, is gated on
                    ' oFrmAgeingReport, a different variable.
                    If ofrmAgeing IsNot Nothing Then

                        Call ProcessAgeingReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientPositionWithBODNew
                    ' ClientPositionWithBODNew uses ofrmClientpositionWithBODNew, separate from
                    ' the plain ClientPositionWithBOD window.
                    If ofrmClientpositionWithBODNew IsNot Nothing Then
                        Call ProcessClientPositionBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NseCommClientPosition
                    ' The commodity client position for this exchange has its own form.
                    If ofrmNseCommClientPosition IsNot Nothing Then
                        Call ProcessNseCommClientPositionDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BseCommClientPosition
                    ' The commodity client position for the other exchange has its own form.
                    If ofrmBseCommClientPosition IsNot Nothing Then
                        Call ProcessBseCommClientPositionDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientPositionAstha
                    ' The code ClientPositionAstha is gated on oFrmClientPosition, and its handler
                    ' is ProcessClientPositionFenlarioDataResponse. The three names differ, so
                    ' search by each when changing this path.
                    If oFrmClientPosition IsNot Nothing Then
                        Call ProcessClientPositionFenlarioDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19102
                    ' The integer label 19102 is matched by value and feeds
                    ' ofrmMCXClpositionWithBODNew.
                    If ofrmMCXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessMCXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXBRClPosnWithBODNew
                    ' The branch-wise variant of that position report uses ofrmMCXBRwiseCLPosnBOD.
                    If ofrmMCXBRwiseCLPosnBOD IsNot Nothing Then
                        Call ProcessMCXBRClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19103
                    ' The integer label 19103 is matched by value and feeds
                    ' ofrmNCDEXClpositionWithBODNew.
                    If ofrmNCDEXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessNCDEXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19104
                    ' The integer label 19104 is matched by value. Its handler name contains the
                    ' letters XX, as written.
                    If ofrmNSESXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessNSESXXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BSESXClPosnWithBODNew
                    ' The SX codes follow: position with BOD, client-wise trades, all-client
                    ' positions, all trades and terminal-wise summary. Each has its own form.
                    If ofrmBSESXClientPosnBOD IsNot Nothing Then
                        Call ProcessBSESXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BSESXClwiseTrades
                    ' SX client-wise trades use ofrmBSESXClwiseTrade.
                    If ofrmBSESXClwiseTrade IsNot Nothing Then
                        Call ProcessBSESXClWiseTradesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BSESXAllBSESXClPosnBOD
                    ' SX all-client positions use ofrmBSESXAllBSESXClientPosnBOD.
                    If ofrmBSESXAllBSESXClientPosnBOD IsNot Nothing Then
                        Call ProcessBSESXAllClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BSESXAllTrades
                    ' SX all trades use ofrmBSESXAllTrades.
                    If ofrmBSESXAllTrades IsNot Nothing Then
                        Call ProcessBSESXAllTradesDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BSESXTerminalWiseSummary
                    ' The SX terminal-wise summary uses ofrmBSESXTerminalWiseSummary.
                    If ofrmBSESXTerminalWiseSummary IsNot Nothing Then
                        Call ProcessBSESXTerminalWiseSummaryDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19105
                    ' The integer label 19105 is matched by value and feeds
                    ' ofrmMCXSXClpositionWithBODNew.
                    If ofrmMCXSXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessMCXSXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientPositionWithBODAllSegments
                    ' The all-segment BOD position reply has its own form.
                    If ofrmClientpositionWithBODAllSegments IsNot Nothing Then
                        Call ProcessClientPositionBODAllSegmentsDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionCashNew
                    ' The New client position codes mirror the older family further up, each with
                    ' a form ending in New. The old and new windows never receive each other's
                    ' replies.
                    If ofrmClientpositionCashNew IsNot Nothing Then
                        Call ProcessClientPositionCashNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientPositionSLBM
                    ' The SLBM client position code uses ofrmClientpositionSLBM.
                    If ofrmClientpositionSLBM IsNot Nothing Then
                        Call ProcessClientPositionSLBM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionFNONew
                    ' FNO New uses ofrmClientpositionFNONew.
                    If ofrmClientpositionFNONew IsNot Nothing Then
                        Call ProcessClientPositionFNONew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClPositionIntraCombinedNew
                    ' Intra combined New uses ofrmClpositionIntraCombinedNew, spelled Clposition.
                    If ofrmClpositionIntraCombinedNew IsNot Nothing Then
                        Call ProcessClientPositionIntraCombinedNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionIntraCashNew
                    ' Intra cash New uses ofrmClientpositionIntraCashNew.
                    If ofrmClientpositionIntraCashNew IsNot Nothing Then
                        Call ProcessClientPositionIntraCashNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClPositionIntraCashSegWiseNew
                    ' Segment-wise intra cash New calls ProcessCRTIntCashSegmentWiseNew.
                    If ofrmClpositionIntraCashSegWiseNew IsNot Nothing Then
                        Call ProcessCRTIntCashSegmentWiseNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClPositionIntraCashSegWiseNewforho
                    ' The forho variant is gated on oFrmcliwntexchfo, spelled as written, and
                    ' calls the HO form of the handler.
                    If oFrmcliwntexchfo IsNot Nothing Then
                        Call ProcessCRTIntCashSegmentWiseNewHO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ClientPositionIntraFNONew
                    ' Intra FNO New uses ofrmClientpositionIntraFNONew.
                    If ofrmClientpositionIntraFNONew IsNot Nothing Then
                        Call ProcessClientPositionIntraFNONew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The handler runs when either the all-positions window or the square-off report
                ' is open. So it can be reached with only one of them present.
                Case MessageCodes.AllPosnNew

                    If ofrmAllPosnNew IsNot Nothing OrElse g_oFrmSquareOfReport IsNot Nothing Then
                        ' For example, with only g_oFrmSquareOfReport set, ProcessAlClientsPosnNew
                        ' still runs. Which window it fills is up to the handler.
                        Call ProcessAlClientsPosnNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The handler runs when either ofrmAllPosnNew1 or oFrmORSDoubleGrid is open.
                Case MessageCodes.AllPosnNew1
                    If ofrmAllPosnNew1 IsNot Nothing OrElse oFrmORSDoubleGrid IsNot Nothing Then
                        ' OrElse stops after the first true test. With ofrmAllPosnNew1 set,
                        ' oFrmORSDoubleGrid is not read.
                        Call ProcessAlClientsPosnNew1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.MCXAllPosnNew

                    ' This all-positions reply for one exchange has its own form. The offline
                    ' variant uses ofrmMCXAllPosnNewoffline.
                    If ofrmMCXAllPosnNew IsNot Nothing Then
                        Call ProcessMCXAlClientsPosnNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NseCommAllClientPosnWithBodNew
                    ' The all-client commodity positions for this exchange have their own form.
                    If oFrmNseCommAllClientPosnWithBodNew IsNot Nothing Then
                        Call ProcessNseCommAllClientPosnWithBodNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BseCommAllClientPosnWithBodNew
                    ' The all-client commodity positions for the other exchange have their own
                    ' form.
                    If oFrmBseCommAllClientPosnWithBodNew IsNot Nothing Then
                        Call ProcessBseCommAllClientPosnWithBodNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.MCXAllPosnNewoffline
                    ' The offline window tested here is also the gate for OfflineOrdersupdate
                    ' further down.
                    If ofrmMCXAllPosnNewoffline IsNot Nothing Then
                        Call ProcessMCXAlClientsPosnNewoffline(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.NCDEXAllPosnNew
                    ' The NCDEX all-positions reply has its own form.
                    If ofrmNCDEXAllPosnNew IsNot Nothing Then
                        Call ProcessNCDEXAlClientsPosnNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.AllSegCombinedReport
                    ' The all-segment combined report is gated on ofrmAllSegCombinedReport.
                    If ofrmAllSegCombinedReport IsNot Nothing Then
                        Call ProcessAllSegCombinedReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NBFCAllPosn
                    ' The NBFC all-positions reply is gated on ofrmNBFCAllPosn.
                    If ofrmNBFCAllPosn IsNot Nothing Then
                        Call ProcessNBFCAlClientsPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OptionPremiumNew
                    ' OptionPremiumNew uses oFrmOptionPremiumNew, distinct from ofrmOptionPremium.
                    If oFrmOptionPremiumNew IsNot Nothing Then
                        Call ProcessOptionPremiumNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CashCollateralReportNew
                    ' The New cash collateral reply uses ofrmCashCollateralRepNew.
                    If ofrmCashCollateralRepNew IsNot Nothing Then
                        Call ProcessCashCollateralNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CashCollateralDetail
                    ' Cash collateral detail uses ofrmCashCollateralDetail.
                    If ofrmCashCollateralDetail IsNot Nothing Then
                        Call ProcessCashCollateralDetailResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CashHoldingDetail
                    ' Cash holding detail uses ofrmCashHoldingDetail and ProcessCashHoldingData.
                    If ofrmCashHoldingDetail IsNot Nothing Then
                        Call ProcessCashHoldingData(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Both calls run only while the window is open: the collateral handler first, then
                ' ProcessDTNew. ProcessDTNew also receives iMsgCode, the only handler in this
                ' branch that does.
                Case MessageCodes.FNOCollateralReportNew
                    If oFrmFNOCollateralReportNEW IsNot Nothing Then
                        ' If ProcessFNOCollateralNewDataResponse throws, ProcessDTNew never runs
                        ' for that reply.
                        Call ProcessFNOCollateralNewDataResponse(Bytes2Process)
                        Call ProcessDTNew(Bytes2Process, iMsgCode)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetBranchID
                    ' GetBranchID, BranchSummaryEntityWise and its details all test
                    ' oFrmBranchWiseSummary, so three codes share that window.
                    If oFrmBranchWiseSummary IsNot Nothing Then
                        Call ProcessBranchIDs(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchSummaryEntityWise
                    ' The entity-wise branch summary uses the same window as the branch IDs.
                    If oFrmBranchWiseSummary IsNot Nothing Then
                        Call ProcessBranchSummaryEntityWise(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchSummaryEntityWiseDetails
                    ' Entity-wise details complete the three codes for oFrmBranchWiseSummary.
                    If oFrmBranchWiseSummary IsNot Nothing Then
                        Call ProcessBranchSummaryEntityWiseDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CapitalManagement
                    ' Capital management is gated on ofrmCapitalManagement.
                    If ofrmCapitalManagement IsNot Nothing Then
                        Call ProcessCapitalManagementResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.RiskReport
                    ' RiskReport and CommodityRiskReport use separate forms.
                    If ofrmRiskReport IsNot Nothing Then
                        Call ProcessRiskReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CommodityRiskReport
                    ' The commodity risk report reply uses ofrmCommodityRiskReport.
                    If ofrmCommodityRiskReport IsNot Nothing Then
                        Call ProcessCommodityRiskReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ArbitrageReportVIII
                    ' Arbitrage reports VIII and IX each have their own form.
                    If oFrmArbitrageReportVIII IsNot Nothing Then
                        Call ProcessArbitrageReportVIIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ArbitrageReportIX
                    ' Report IX uses oFrmArbitrageReportIX.
                    If oFrmArbitrageReportIX IsNot Nothing Then
                        Call ProcessArbitrageReportIXResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.ExchangeWisePayCashSegment
                    ' The code is ExchangeWisePayCashSegment, while the form carries PayInOut in
                    ' its name.
                    If oFrmExchangeWisePayInOutCashSegment IsNot Nothing Then
                        Call ProcessExchangeWisePayCashSegment(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ExchangeWisePayDerivativeSegment
                    ' The derivative segment counterpart uses its own PayInOut form.
                    If oFrmExchangeWisePayInOutDerivativeSegment IsNot Nothing Then
                        Call ProcessExchangeWisePayDerivativeSegment(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.AllSegmentM2MReport
                    ' The all-segment M2M report is gated on oFrmAllSegmentM2MReport.
                    If oFrmAllSegmentM2MReport IsNot Nothing Then
                        Call ProcessAllSegmentM2MReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ABODLiveMrgLimit
                    ' The code ABODLiveMrgLimit is gated on oFrmAllSegBODLiveMarginLimit.
                    If oFrmAllSegBODLiveMarginLimit IsNot Nothing Then
                        Call ProcessAllSegBODLiveMarginLimit(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.AllSegBODLiveMarginLimitUpdate
                    ' The update code uses a different window,
                    ' oFrmAllSegBODLiveMarginLimitUpdation, not the one above.
                    If oFrmAllSegBODLiveMarginLimitUpdation IsNot Nothing Then
                        Call ProcessAllSegBODLiveMarginLimitUpdate(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.FOSummary
                    ' The FO summary is gated on oFrmFOSummary.
                    If oFrmFOSummary IsNot Nothing Then
                        Call ProcessFOSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientExposureReport
                    ' The client exposure report is gated on oFrmClientExposureReport.
                    If oFrmClientExposureReport IsNot Nothing Then
                        Call ProcessClientExposureReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientWiseUncoveredReport
                    ' Uncovered reports come in two branches, client-wise and branch or zone-wise,
                    ' with separate forms.
                    If oFrmClientWiseUncoveredReport IsNot Nothing Then
                        Call ProcessClientWiseUncoveredReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchOrZoneWiseUncoveredReport
                    ' The branch or zone variant uses oFrmBranchORZoneWiseUncoveredReport.
                    If oFrmBranchORZoneWiseUncoveredReport IsNot Nothing Then
                        Call ProcessBranchOrZoneWiseUncoveredReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientWiseScripWiseVarMgn
                    ' The client-wise scrip-wise VaR margin reply has its own form.
                    If oFrmClientWiseScripWiseVarMgn IsNot Nothing Then
                        Call ProcessClientWiseScripWiseVarMgn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BranchWiseScripConcentrationReport
                    ' Scrip concentration has three separate reports: branch-wise, plain and this
                    ' one's neighbour with the Ven prefix. No two share a form.
                    If oFrmBranchWiseScripConcentrationReport IsNot Nothing Then
                        Call ProcessBranchWiseScripConcentrationReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ScripConcentration
                    ' The plain scrip concentration reply uses ofrmScripConcentration.
                    If ofrmScripConcentration IsNot Nothing Then
                        Call ProcessScripConcentrationReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.VenScripConc
                    ' The Ven-prefixed concentration report uses oFrmVenScripConcReport.
                    If oFrmVenScripConcReport IsNot Nothing Then
                        Call ProcessVenScripConcReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every LastTradeTime reply, as is
                ' processNetPositionSymbolWise for NetPositionSymbolWise.
                Case MessageCodes.LastTradeTime
                    Call ProcessLastTradeTime(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.NetPositionSymbolWise
                    ' Called without Call, and the handler name starts with a lower-case p.
                    ' Neither difference changes how the call behaves.
                    processNetPositionSymbolWise(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case MessageCodes.NSEMCXSummary
                    ' Two cross-exchange summaries each pair a summary code with a details code on
                    ' one form.
                    If ofrmNSEMCXSummary IsNot Nothing Then
                        Call ProcessNSEMCXSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NSEBSESummary
                    ' The second summary uses ofrmNSEBSESummary.
                    If ofrmNSEBSESummary IsNot Nothing Then
                        Call ProcessNSEBSESummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NSEMCXSummaryDetails
                    ' The details for the first summary share ofrmNSEMCXSummary.
                    If ofrmNSEMCXSummary IsNot Nothing Then
                        Call ProcessNSEMCXSummaryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NSEBSESummaryDetails
                    ' The details for the second summary share ofrmNSEBSESummary.
                    If ofrmNSEBSESummary IsNot Nothing Then
                        Call ProcessNSEBSESummaryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.RiskObservation
                    ' The code is RiskObservation and the gate is ofrmRiskObservation, but the
                    ' handler is ProcessClientReportResponse.
                    If ofrmRiskObservation IsNot Nothing Then
                        Call ProcessClientReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GetZoneRemarksDetails
                    ' Zone remarks are gated on oFrmZoneRemarks.
                    If oFrmZoneRemarks IsNot Nothing Then
                        Call ProcessGetZoneRemarks(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.FNOM2MBSESummaryVDetail
                    ' This summary V detail code uses oFrmM2MBSEFnoSummaryV, the same form as
                    ' FNOM2MBSEFnoSummaryV.
                    If oFrmM2MBSEFnoSummaryV IsNot Nothing Then
                        Call ProcessFNOM2MBSESummaryVDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DGCXSummarydetails
                    ' DGCXSummary details share oFrmDGCXSummaryI with DGCXSummary. The handler
                    ' name is all capitals.
                    If oFrmDGCXSummaryI IsNot Nothing Then
                        Call ProcessDGCXSUMMARYREPORTDETAILS(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TradedBanComm
                    ' The three ban-commodity codes each have their own form: traded, trades and
                    ' summary.
                    If oFrmTradedBanComm IsNot Nothing Then
                        Call ProcessTradedBanCommResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BanCommTrades
                    ' Ban commodity trades use oFrmBanCommTrades.
                    If oFrmBanCommTrades IsNot Nothing Then
                        Call ProcessBanCommTradesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.BanCommSummary
                    ' The ban commodity summary uses oFrmBanCommSummary.
                    If oFrmBanCommSummary IsNot Nothing Then
                        Call ProcessBanCommSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.LiveMargin
                    ' The live margin codes come in three branches, one per segment, each with its
                    ' own form.
                    If ofrmLiveMargin IsNot Nothing Then
                        Call ProcessLiveMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MCXLiveMargins
                    ' The code MCXLiveMargins uses ofrmMcxLiveMargin.
                    If ofrmMcxLiveMargin IsNot Nothing Then
                        Call ProcessMCXLiveMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NcdexLiveMargins
                    ' The code NcdexLiveMargins uses ofrmNcdexLiveMargin.
                    If ofrmNcdexLiveMargin IsNot Nothing Then
                        Call ProcessNcdexLiveMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DailyAlertsresp
                    ' Daily alerts are gated on ofrmDailyAlerts and handled by Processdailyalerts.
                    If ofrmDailyAlerts IsNot Nothing Then
                        Call Processdailyalerts(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OfflineOrdersHO
                    ' Offline orders are gated on g_ofrmOfflineOrders.
                    If g_ofrmOfflineOrders IsNot Nothing Then
                        Call ProcessOfflineOrdersResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The timestamp is set before the handler runs, unlike every other branch. So an
                ' exception in ProcessDorlalixdualreq still leaves activity recorded. No form
                ' check is made.
                Case MessageCodes.DorlalixDualReq

                    g_LastKeyPressAt = Now
                    ' This handler gets only the bytes. The next branch's handler also receives
                    ' iMsgCode.
                    ProcessDorlalixdualreq(Bytes2Process)
                Case MessageCodes.DorlalixDualRequpper
                    ' This handler also receives iMsgCode.
                    If oFrmDorlalixDueReport IsNot Nothing Then
                        ' If oFrmDorlalixDueReport is Nothing, iMsgCode is not used for this code,
                        ' apart from the call to CombinedReportHawkEye after the Select.
                        Call ProcessDorlalixdualrequpper(Bytes2Process, iMsgCode)
                    End If
                    g_LastKeyPressAt = Now
                ' This branch leaves g_LastKeyPressAt unchanged.
                Case MessageCodes.ScripProDatails
                    If oFrmbanscrippro IsNot Nothing Then
                        ' Scrip pro details share oFrmbanscrippro with BanscripProSummary. Only
                        ' the summary branch records activity.
                        Call ProcessScripProDetailsResponse(Bytes2Process)
                    End If

                ' The handler takes no bytes, so the contents of this reply are not passed on. The
                ' timestamp is updated only inside the If. An OfflineOrdersupdate reply that arrives while the
                ' offline window is closed is therefore not counted as activity.
                Case MessageCodes.OfflineOrdersupdate
                    If ofrmMCXAllPosnNewoffline IsNot Nothing Then
                        Call Processofflineupdate()
                        g_LastKeyPressAt = Now
                    End If


                Case MessageCodes.ScripAnalysis
                    ' Scrip analysis and its details share ofrmScripAnalysis.
                    If ofrmScripAnalysis IsNot Nothing Then
                        Call ProcessScripAnalysisResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ScripAnalysisDetails
                    ' Analysis details reach ProcessScripAnalysisDetails only while the analysis
                    ' window is set.
                    If ofrmScripAnalysis IsNot Nothing Then
                        Call ProcessScripAnalysisDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.MarginShortfallReply
                    ' The shortfall reply code uses oFrmMarginShortfallReply, distinct from
                    ' oFrmMarginShortfall.
                    If oFrmMarginShortfallReply IsNot Nothing Then
                        Call ProcessMarginShortfallReplyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes ClientWiseChequeBounce and SaveChequeDetails leave g_LastKeyPressAt unchanged. So do FnoM2MSummaryVNew, 19255,
                ' 19256, TradesDataNew, CustomerLastTrade and CustomerLastTrade1 below.
                Case MessageCodes.ClientWiseChequeBounce
                    If oFrmChequeDetails IsNot Nothing Then
                        ' The cheque bounce and save-details codes share oFrmChequeDetails, each
                        ' through its own handler.
                        Call ProcessChequeDetailsResponse(Bytes2Process)
                    End If

                Case MessageCodes.SaveChequeDetails
                    ' A save-details reply while the cheque window is closed is dropped without
                    ' error.
                    If oFrmChequeDetails IsNot Nothing Then
                        Call ProcessSaveChequeDetailsResponse(Bytes2Process)
                    End If


                Case MessageCodes.FnoM2MSummaryVNew
                    ' oFrmFnom2msummaryVNew is also the second window that FNOM2MSummaryVDetail
                    ' checks.
                    If oFrmFnom2msummaryVNew IsNot Nothing Then
                        Call ProcessM2MFnoSummaryVNew(Bytes2Process)
                    End If
                ' The integer label 19255 is matched by value and gated on
                ' ofrmIpstaClientpositionWithBODNew.
                Case 19255
                    If ofrmIpstaClientpositionWithBODNew IsNot Nothing Then
                        Call ProcessIpstaClPosnBODResponse(Bytes2Process)
                    End If
                ' The integer label 19256 is matched by value and gated on ofrmIpstaAllPosn.
                Case 19256
                    If ofrmIpstaAllPosn IsNot Nothing Then
                        Call ProcessIpstaAlClientsPosn(Bytes2Process)
                    End If
                Case MessageCodes.TradesDataNew
                    ' TradesDataNew is gated on ofrmTradesDataNew.
                    If ofrmTradesDataNew IsNot Nothing Then
                        Call ProcessTradesDataNew(Bytes2Process)
                    End If
                Case MessageCodes.RelHoldingReport
                    ' Four holding, BO, CO and position-conversion report codes follow, one form
                    ' each. Unlike the branches just above, they record activity.
                    If oFrmRelHoldingReport IsNot Nothing Then
                        Call ProcessRelianceHoldingReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.RelBOReport
                    ' The BO report uses its own form.
                    If oFrmRelBOReport IsNot Nothing Then
                        Call ProcessRelianceBOReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.RelCOReport
                    ' The CO report uses its own form.
                    If oFrmRelCOReport IsNot Nothing Then
                        Call ProcessReliancecoReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.RelPositionConversionReport
                    ' The position conversion report uses its own form.
                    If oFrmRelPositionConversionReport IsNot Nothing Then
                        Call ProcessReliancePositionconversionReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TickerSound
                    ' Ticker sound replies reach ProcessTickerSound only while ofrmTicker is set.
                    If ofrmTicker IsNot Nothing Then
                        Call ProcessTickerSound(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CustomerLastTrade
                    ' ofrmCustomerLastTrade gates three codes: this one, CustomerLastTrade1 and
                    ' CustomerTrade. Of the three, only CustomerTrade records activity.
                    If ofrmCustomerLastTrade IsNot Nothing Then
                        Call ProcessCustomerLastTrade(Bytes2Process)
                    End If
                Case MessageCodes.CustomerLastTrade1
                    ' The second customer last-trade code calls ProcessCustomerLastTradeAnalysis.
                    If ofrmCustomerLastTrade IsNot Nothing Then
                        Call ProcessCustomerLastTradeAnalysis(Bytes2Process)
                    End If
                Case MessageCodes.MTMReportSummary
                    ' The MTM report summary is gated on ofrmMTMReportSummary.
                    If ofrmMTMReportSummary IsNot Nothing Then
                        Call ProcessMTMReportSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This check also tests IsDisposed. A form whose variable is still set after it
                ' has been closed is skipped here. Most branches test only for Nothing. Code OverallCashsummaryNew
                ' below does the same.
                Case MessageCodes.NseFnoSummaryNew
                    If ofrmNseFnoSummaryNew IsNot Nothing AndAlso ofrmNseFnoSummaryNew.IsDisposed = False Then
                        Call ProcessNseFnoSummaryNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OverallCashsummaryNew
                    ' AndAlso stops before IsDisposed is read when the variable is Nothing. If it
                    ' were replaced with And, a Nothing variable would raise an exception, and the
                    ' Catch would log it.
                    If ofrmOverallCashSummaryNew IsNot Nothing AndAlso ofrmOverallCashSummaryNew.IsDisposed = False Then
                        Call ProcessOverallCashSummaryNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NewPriviNexFile
                    ' ofrmPriviNexNew is the gate for eleven codes in this Select, from this one
                    ' through PriviNexCashMTM2. Closing that one window silences all of them.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexFile(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NewPriviNexFile2
                    ' The code NewPriviNexFile2 calls ProcessPriviNexFile1. The mapping is crossed
                    ' with the next branch, so change it only by name, not by numeral.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexFile1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.NewPriviNexFile1
                    ' The code NewPriviNexFile1 calls ProcessPriviNexAnalysis, not
                    ' ProcessPriviNexFile1.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexAnalysis(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombineMarginReport
                    ' CombineMarginReport and CombineMargin2 use separate forms.
                    If oFrmCombineMarginReport IsNot Nothing Then
                        Call ProcessCombineMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombineMargin2
                    ' The second combine margin code uses ofrmCombineMargin2 and
                    ' ProcessCombineMarginReport2.
                    If ofrmCombineMargin2 IsNot Nothing Then
                        Call ProcessCombineMarginReport2(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.UnPledgeReportI
                    If g_ofrmUnpledgereportI IsNot Nothing Then
                        Call ProcessUnPledgeReportIReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.UnPledgeReportDetails
                    ' Unpledge details are dropped if that window is not set.
                    If g_ofrmUnpledgereportI IsNot Nothing Then
                        Call ProcessUnPledgeReportDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.PledgeReportV
                    ' PledgeReportV and PledgeReportStatus share g_ofrmPledgereportV.
                    If g_ofrmPledgereportV IsNot Nothing Then
                        Call ProcessPledgeReportV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PledgeReportStatus
                    ' Pledge status reaches its handler only while report V's window is set.
                    If g_ofrmPledgereportV IsNot Nothing Then
                        Call ProcessPledgeReportStatus(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PriviNexStatus
                    ' The status reply for the shared window.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexStatus(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NewPriviNexM2M
                    ' The M2M reply for the shared window.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexM2M(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NewPriviNexM2M1
                    ' The second M2M reply for the shared window goes to ProcessPriviNexM2M1.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexM2M1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommOpenInterest
                    ' Commodity open interest uses oFrmOpenInterestComm.
                    If oFrmOpenInterestComm IsNot Nothing Then
                        Call ProcessCommOpenInterest(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DownloadMTMFiles
                    ' The MTM file download reply is gated on the shared window.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessDownloadMTMFiles(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DownloadReverseFiles
                    ' The reverse file download reply is gated on the shared window.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessDownloadReverseFiles(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PriviNexFile
                    ' The code PriviNexFile calls ProcessMaalFile.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessMaalFile(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.JMRiskReport
                    ' This risk report has its own form.
                    If oFrmJMRiskReport IsNot Nothing Then
                        Call ProcessJMRiskReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.JMClientRemark
                    ' The remark reply goes to the trade file window. ClientRemarkSegment, at the
                    ' end of the Select, goes to ofrmFundUtilization instead.
                    If ofrmTradeFile IsNot Nothing Then
                        Call ProcessClientRemark(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommScrips
                    ' CommScrips and CommExpiry share oFrmCommCombinedTurnOver.
                    If oFrmCommCombinedTurnOver IsNot Nothing Then
                        Call ProcessCommScrips(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommExpiry
                    ' Commodity expiries go to the same window as the commodity scrips.
                    If oFrmCommCombinedTurnOver IsNot Nothing Then
                        Call ProcessCommExpiry(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.RiskHeaders
                    ' RiskHeaders and the integer case 19336 both test ofrmRiskObserv.
                    If ofrmRiskObserv IsNot Nothing Then
                        Call ProcessRiskHeaders(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19336
                    ' The integer label 19336 is matched by value. If the headers have not yet
                    ' reached the window, the order in which these two replies are handled is set
                    ' by their arrival, not by this method.
                    If ofrmRiskObserv IsNot Nothing Then
                        Call ProcessRiskObservation1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.CustomerTrade
                    ' CustomerTrade records activity, unlike the two CustomerLastTrade codes on
                    ' the same window.
                    If ofrmCustomerLastTrade IsNot Nothing Then
                        Call ProcessCustomerTrade(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.LedgerBalDate
                    ' LedgerBalDate is gated on oFrmAgeingReport, not on ofrmAgeing, which
                    ' AgeingReport tests.
                    If oFrmAgeingReport IsNot Nothing Then
                        Call ProcessLedgerBalDate(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ParamRequest
                    ' ParamRequest is the third code on ofrmCircuitObservation, after the summary
                    ' and details codes.
                    If ofrmCircuitObservation IsNot Nothing Then
                        Call ProcessParamResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.GlobalServDetails
                    ' Global surveillance details are gated on ofrmGlobalSurveillance.
                    If ofrmGlobalSurveillance IsNot Nothing Then
                        Call ProcessGlobalSurvDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MeltelorRMSDetails
                    ' This RMS detail code is gated on ofrmMeltelorRMS.
                    If ofrmMeltelorRMS IsNot Nothing Then
                        Call ProcessMeltelorRMSDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.UserDefinedReportNew
                    ' The user-defined report reply goes to ProcessDispDT while
                    ' oFrmUserDefinedReport is set.
                    If oFrmUserDefinedReport IsNot Nothing Then
                        Call ProcessDispDT(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DebitClientTrading
                    ' Debit client trading and its details share ofrmDebitClientTrading.
                    If ofrmDebitClientTrading IsNot Nothing Then
                        Call ProcessDebitClientTrading(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DebitClientTradingDetails
                    ' Debit trading details reach their handler only while that window is set.
                    If ofrmDebitClientTrading IsNot Nothing Then
                        Call ProcessDebitClientTradingDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NBFCReport
                    ' The NBFC report reply is gated on ofrmNBFCReport.
                    If ofrmNBFCReport IsNot Nothing Then
                        Call ProcessNBFCReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PledgeNew
                    ' PledgeNew and PledgeNewDetails share ofrmPledgeReportNew.
                    If ofrmPledgeReportNew IsNot Nothing Then
                        Call ProcessPledgeReportNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PledgeNewDetails
                    ' New pledge details are dropped if that window is not set.
                    If ofrmPledgeReportNew IsNot Nothing Then
                        Call ProcessPledgeReportNewDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.VenClientPosition
                    ' The Ven client position code is gated on ofrmVenClientPosn.
                    If ofrmVenClientPosn IsNot Nothing Then
                        Call ProcessVenClientPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' From here to the OnlineRiskMonitorDetails branch, no case updates g_LastKeyPressAt. Replies with
                ' these codes are processed without counting as activity.
                Case MessageCodes.NewMTMReport
                    If oFrmNewMTMReport IsNot Nothing Then
                        Call ProcessNewMTMReport(Bytes2Process)
                    End If
                Case MessageCodes.PriviNexCashMTM1
                    ' The first cash MTM code goes to ProcessCashMTM1Report under the shared
                    ' window.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessCashMTM1Report(Bytes2Process)
                    End If
                Case MessageCodes.PriviNexCashMTM2
                    ' The second cash MTM code is the last of the eleven codes gated on
                    ' ofrmPriviNexNew.
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessCashMTM2Report(Bytes2Process)
                    End If
                ' The handler runs when either the online risk monitor or the double-grid window
                ' is open. Code OnlineRiskMonitorDetails below feeds only the double-grid window.
                Case MessageCodes.OnlineRiskMonitor
                    If oFrmOnlineRiskMonitor IsNot Nothing OrElse oFrmORSDoubleGrid IsNot Nothing Then
                        Call ProcessOnlineRiskMonitor(Bytes2Process)
                    End If
                Case MessageCodes.PledgeHistory
                    ' PledgeHistory and the integer case 20005 share oFrmPledgeHistory.
                    If oFrmPledgeHistory IsNot Nothing Then
                        Call ProcessPledgeHistory(Bytes2Process)
                    End If
                Case 20005
                    ' The integer label 20005 is matched by value and calls
                    ' ProcessPledgeHistDates.
                    If oFrmPledgeHistory IsNot Nothing Then
                        Call ProcessPledgeHistDates(Bytes2Process)
                    End If
                Case MessageCodes.OnlineRiskMonitorFamily
                    ' The family risk monitor has its own form.
                    If oFrmOnlineRiskMonitorFamily IsNot Nothing Then
                        Call ProcessOnlineRiskMonitorFamily(Bytes2Process)
                    End If
                Case MessageCodes.CommITMOTM
                    ' Commodity money-ness data use oFrmCommITMOTM.
                    If oFrmCommITMOTM IsNot Nothing Then
                        Call ProcessCommITMOTM(Bytes2Process)
                    End If
                Case MessageCodes.DealMoneyReport
                    ' The deal money report is gated on oFrmDealMoneyReport.
                    If oFrmDealMoneyReport IsNot Nothing Then
                        Call ProcessDealMoneyReport(Bytes2Process)
                    End If
                Case MessageCodes.BlockingUnBlockingFileGalvetro
                    ' Both blocking and unblocking codes test ofrmBlockingUnBlockingFileCreation,
                    ' each with its own handler.
                    If ofrmBlockingUnBlockingFileCreation IsNot Nothing Then
                        Call ProcessBlockingUnBlockingFileCreation(Bytes2Process)
                    End If
                Case MessageCodes.BlockingUnBlockingFileCreationOnServer
                    ' The server-side creation status uses the same window as the file code above.
                    If ofrmBlockingUnBlockingFileCreation IsNot Nothing Then
                        Call ProcessBlockingUnBlockingFileCreationStatus(Bytes2Process)
                    End If
                Case MessageCodes.Report1
                    ' Reports 1, 2, 5 and 6 each have their own form. Report 7 has two codes on
                    ' one form.
                    If oFrmReport1 IsNot Nothing Then
                        Call ProcessReport1(Bytes2Process)
                    End If
                Case MessageCodes.Report2
                    ' Report 2 uses oFrmReport2.
                    If oFrmReport2 IsNot Nothing Then
                        Call ProcessReport2(Bytes2Process)
                    End If
                Case MessageCodes.Report5
                    ' Report 5 uses oFrmReport5.
                    If oFrmReport5 IsNot Nothing Then
                        Call ProcessReport5(Bytes2Process)
                    End If
                Case MessageCodes.Report6
                    ' Report 6's handler is spelled Processreport6, with a lower-case r.
                    If oFrmReport6 IsNot Nothing Then
                        Call Processreport6(Bytes2Process)
                    End If
                Case MessageCodes.Report7
                    ' Report7 and Report7Combo share oFrmReport7.
                    If oFrmReport7 IsNot Nothing Then
                        Call ProcessReport7(Bytes2Process)
                    End If
                Case MessageCodes.Report7Combo
                    ' The combo reply reaches ProcessReport7Combo only while report 7's window is
                    ' set.
                    If oFrmReport7 IsNot Nothing Then
                        Call ProcessReport7Combo(Bytes2Process)
                    End If
                Case MessageCodes.Quavetixreport
                    ' This report code has its own form.
                    If oFrmQuavetixreport IsNot Nothing Then
                        Call ProcessQuavetixreport(Bytes2Process)
                    End If
                Case MessageCodes.ScripwiseClientPosition
                    ' Scrip-wise client position is gated on oFrmScripwiseClientPosition.
                    If oFrmScripwiseClientPosition IsNot Nothing Then
                        Call ProcessScripwiseClientPosition(Bytes2Process)
                    End If
                Case MessageCodes.OnlineRiskMonitorDetails
                    ' This is the last branch without a timestamp update in this run. The report 4
                    ' branch that follows records activity again.
                    If oFrmORSDoubleGrid IsNot Nothing Then
                        Call ProcessOnlineRiskMonitorDetails(Bytes2Process)
                    End If
                Case MessageCodes.Report4
                    ' Report4 and its two details codes share ofrmReport4, so three codes depend
                    ' on that window.
                    If ofrmReport4 IsNot Nothing Then
                        Call Processreport4(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.Report4Details1
                    ' The first details code for report 4.
                    If ofrmReport4 IsNot Nothing Then
                        Call Processreport4Details1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.Report4Details2
                    ' The second details code for report 4 calls Processreport4details2, spelled
                    ' as written.
                    If ofrmReport4 IsNot Nothing Then
                        Call Processreport4details2(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.HedgeReport
                    ' HedgeReport and HedgeReportCur use separate forms.
                    If oFrmHedgeReport IsNot Nothing Then
                        Call ProcessHedgeReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.HedgeReportCur
                    ' The currency hedge report uses oFrmHedgeReportCur.
                    If oFrmHedgeReportCur IsNot Nothing Then
                        Call ProcessHedgeReportCur(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The handler name carries its suffix as it stands. The code gates on
                ' oFrmCombinedReport_Escorts.
                Case MessageCodes.CombinedReport_Escorts
                    If oFrmCombinedReport_Escorts IsNot Nothing Then
                        Call ProcessCombinedReport_Escorts(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CashMarginReport
                    ' The cash margin report is gated on oFrmCashMarginReport.
                    If oFrmCashMarginReport IsNot Nothing Then
                        Call ProcessCashMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Exactly one handler runs for every ViewNotification reply. ProcessViewNotification is used
                ' when the view form is open and its menu item is disabled.
                ' ProcessViewNotificationAutoForm is used otherwise, including when the form is
                ' Nothing. AndAlso means the menu item is read only when the form exists.
                Case MessageCodes.ViewNotification
                    If oFrmViewNotification IsNot Nothing AndAlso g_objMDIMain.mnuHelp_ViewNotification.Enabled = False Then
                        Call ProcessViewNotification(Bytes2Process)
                    Else
                        ' With AndAlso, a Nothing form sends the reply here without the menu being
                        ' read.
                        Call ProcessViewNotificationAutoForm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every M2MNewT7Details reply.
                Case MessageCodes.M2MNewT7Details
                    Call ProcessM2MNewT7Details(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case MessageCodes.NSEASMGSMReportGroupName
                    ' Four ASM/GSM codes share ofrmNSEASMGSMReport: group names, segment report,
                    ' report and details.
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessGetNSEASNGSMGroupNamesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.SegmentASMGSMReport
                    ' The segment report is the second code on the ASM/GSM window.
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessGetSegmentASMGSMReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NSEASMGSMReport
                    ' The main report is the third code on that window.
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessNSEASMGSMReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.NSEASMGSMReportDetails
                    ' The details reply is the fourth code on that window.
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessNSEASMGSMReportDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientWiseScripWiseLongShort
                    ' ClientWiseScripWiseLongShort and its details share
                    ' ofrmClientWiseScripWiseLongShort.
                    If ofrmClientWiseScripWiseLongShort IsNot Nothing Then
                        Call ProcessClientWiseScripWiseLongShortResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientWiseScripWiseLongShortDetails
                    ' Long/short details are dropped if that window is not set.
                    If ofrmClientWiseScripWiseLongShort IsNot Nothing Then
                        Call ProcessClientWiseScripWiseLongShortDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ClientDetails
                    ' ClientDetails uses ofrmclientDetails, which is not the ofrmClientData
                    ' window.
                    If ofrmclientDetails IsNot Nothing Then
                        Call ProcessClientDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19500
                    ' The integer label 19500 is matched by value and feeds oFrmPeakMarginReport.
                    If oFrmPeakMarginReport IsNot Nothing Then
                        Call ProcessPeakMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19515
                    ' The integer label 19515 is matched by value and feeds
                    ' oFrmCashPeakMarginReport.
                    If oFrmCashPeakMarginReport IsNot Nothing Then
                        Call ProcessCashPeakMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CASHNONCASHREPORT
                    ' The cash/non-cash report and its details share ofrmCASHNONCASHReport.
                    If ofrmCASHNONCASHReport IsNot Nothing Then
                        Call ProcessCASHNONCASHREPORTResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CASHNONCASHREPORTDETAILS
                    ' Cash/non-cash details reach their handler only while that window is set.
                    If ofrmCASHNONCASHReport IsNot Nothing Then
                        Call ProcessCASHNONCASHDetailsReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DorlalixMarginShortFallNewReport
                    ' This shortfall code is gated on ofrmVENMARGINSHORTFALLNEWReport.
                    If ofrmVENMARGINSHORTFALLNEWReport IsNot Nothing Then
                        Call ProcessVenMarginShortFallNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TurnOverNewReport
                    ' The turnover report is gated on ofrmTurnoverData_NewReport.
                    If ofrmTurnoverData_NewReport IsNot Nothing Then
                        Call ProcessTurnOverNewReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PaytmOnlineRiskReport
                    ' This online risk report and its details share one form. The New variant
                    ' below uses another.
                    If ofrmPaytmOnlineRiskReport IsNot Nothing Then
                        Call ProcessPaytmOnlineRiskReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PaytmOnlineRiskReportDetails
                    ' Details for the online risk report above share its window.
                    If ofrmPaytmOnlineRiskReport IsNot Nothing Then
                        Call ProcessPaytmOnlineRiskReportDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginCollateralSummary
                    ' The margin collateral summary and its details share
                    ' ofrmMarginCollateralSummary.
                    If ofrmMarginCollateralSummary IsNot Nothing Then
                        Call ProcessMarginCollateralSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.MarginCollateralSummaryDetails
                    ' Collateral details are dropped if the summary window is not set.
                    If ofrmMarginCollateralSummary IsNot Nothing Then
                        Call ProcessMarginCollateralSummaryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same pattern as ViewNotification. The dedicated handler is used only when
                ' oFrmMgnViewNotification is open and the live margin utilization menu item is
                ' disabled. Every other 19511 reply goes to the auto-form handler.
                Case 19511
                    If oFrmMgnViewNotification IsNot Nothing AndAlso g_objMDIMain.mnuMarginReports_LiveMgnUtilization.Enabled = False Then
                        Call ProcessMarginUtilizationReport(Bytes2Process)
                    Else
                        Call ProcessMarginUtilizationReportAutoForm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case MessageCodes.RelianceClientRefNoReport
                    ' The client reference number report has its own form.
                    If ofrmRelianceClientRefNoReport IsNot Nothing Then
                        Call ProcessRelianceClientRefNoReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ScripWisePhysicalDeliveryDetails
                    ' The scrip-wise physical delivery code and its report details share
                    ' ofrmScripWisePhysicalDeliveryReport.
                    If ofrmScripWisePhysicalDeliveryReport IsNot Nothing Then
                        Call ProcessScripWisePhysicalDeliveryReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.ScripWisePhysicalDeliveryReportDetails
                    ' Physical delivery report details follow the same gate.
                    If ofrmScripWisePhysicalDeliveryReport IsNot Nothing Then
                        Call ProcessScripWisePhysicalDeliveryReportDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinePeakMarginReport
                    ' The combined peak margin report and its details share
                    ' ofrmCombinePeakMgnReport.
                    If ofrmCombinePeakMgnReport IsNot Nothing Then
                        Call ProcessCombinePeakMgnReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinePeakMgnReportDetails
                    ' Peak margin details reach their handler only while that window is set.
                    If ofrmCombinePeakMgnReport IsNot Nothing Then
                        Call ProcessCombinePeakMgnReportResponseDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.PaytmOnlineRiskReportNew
                    ' The New online risk report uses its own form, separate from the one two
                    ' branches above.
                    If ofrmPaytmOnlineRiskReportNew IsNot Nothing Then
                        Call ProcessPaytmOnlineRiskReportNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This reply is gated on the same form that codes 35 and ArbitrageReport1Details feed.
                Case MessageCodes.ArbitrageReport1File
                    ' The file reply goes through ProcessArbitrageReport1File only while
                    ' oFrmArbitrageReport1 is set.
                    If oFrmArbitrageReport1 IsNot Nothing Then
                        Call ProcessArbitrageReport1File(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19520
                    ' The integer label 19520 is matched by value and feeds oFrmFileUploadStatus.
                    If oFrmFileUploadStatus IsNot Nothing Then
                        Call ProcessFileUploadStatusResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.LongShortRollOverReport
                    ' The roll-over report is the third long/short form, separate from
                    ' oFrmLongShort and oFrmLongShortScrip.
                    If ofrmLongShortRollOverReport IsNot Nothing Then
                        Call ProcessLongShortRollOverReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This is the only four-digit code below 7778 besides the 2000-series pairs. It is
                ' gated on ofrmFundUtilization.
                Case MessageCodes.ClientRemarkSegment
                    If ofrmFundUtilization IsNot Nothing Then
                        ' This is the third code on ofrmFundUtilization, after clientAmountDetails
                        ' and clientAmountDetailsNO.
                        Call ProcessClientRemarkSegments(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes not listed above do not update g_LastKeyPressAt. A report window that asked
                ' under the code gets the reply; they still fall through to CombinedReportHawkEye.
                Case Else
                    ' ShowAskersReply receives iMsgCode as well as the bytes. If it throws, the
                    ' combined report is skipped for this reply, as with any other handler.
                    Call ShowAskersReply(Bytes2Process, iMsgCode)
            End Select
            ' This runs once for every reply that gets through the Select without an exception.
            ' That includes unknown codes and replies whose window was closed. It receives the
            ' message code so it can choose its own handling. It is skipped only when a handler
            ' above throws.
            Call CombinedReportHawkEye(Bytes2Process, iMsgCode)
        Catch exc As Exception
            ' GetCurrentMethod names ProcessDataHawkEye, not the handler that failed. That handler
            ' appears in the exception's own stack trace.
            Dim mth As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()

            ' The exception stops here. It is logged and not passed on, so one bad reply does not
            ' end the caller's receive loop.
            ErrorLog_Common(exc, mth)

        End Try
    End Sub

End Module
End Namespace
