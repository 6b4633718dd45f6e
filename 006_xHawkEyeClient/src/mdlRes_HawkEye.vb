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

            ' The case labels are plain integers matched against the MessageCodes value. Select
            ' Case runs only the first branch whose label matches. A code added here that is
            ' already listed further down would therefore leave one of the two branches
            ' unreachable, so search the whole list before adding a code. Most branches call their
            ' handler only while the report's form variable is not Nothing. A reply that arrives
            ' when that window is not open is dropped here without error. It still reaches the
            ' combined report after the Select.
            Select Case iMsgCode

                ' Codes 111 and 121 further down are gated on this same form, so three message
                ' codes feed ofrmClientpositionWithBOD.
                Case 21
                    If ofrmClientpositionWithBOD IsNot Nothing Then
                        Call ProcessClientPositionDataResponse(Bytes2Process)
                    End If
                    ' This sits outside the If, so any reply with this code counts as activity
                    ' even when the window is closed and the data is discarded. Most branches
                    ' follow this pattern.
                    g_LastKeyPressAt = Now

                ' The form variable here carries the g_ prefix, unlike most of the report forms
                ' checked in this Select.
                Case 19218
                    If g_ofrmVarMarginBSE_NSE IsNot Nothing Then

                        Call ProcessVarMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19232
                    If g_ofrmMarginDiffReport IsNot Nothing Then

                        Call ProcessMarginDifferencereportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 932
                    If ofrmClientpositionWithBODTM IsNot Nothing Then

                        Call ProcessClientPositionDataResponseTM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19351
                    If ofrmCLPosnBODTM IsNot Nothing Then

                        Call ProcessCLPosnBODTMNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 19197, 19198 and 5510 all feed ofrmFundUtilization, each through its own
                ' handler.
                Case 19197
                    If ofrmFundUtilization IsNot Nothing Then
                        Call ProcessclientAmountDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19198
                    If ofrmFundUtilization IsNot Nothing Then
                        Call ProcessclientAmountDetailsNOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The scrip-name reply is gated on ofrmStockUpdate, not on a report form of the
                ' same name.
                Case 19199
                    If ofrmStockUpdate IsNot Nothing Then
                        Call ProcessGetScripNamesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 933
                    If ofrmCurrClPosnBODTM IsNot Nothing Then

                        Call ProcessCurrClientPositionDataResponseTM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 934
                    If ofrmComClPosnBODTM IsNot Nothing Then

                        Call ProcessCommClientPositionDataResponseTM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 22
                    If ofrmClientpositionCash IsNot Nothing Then
                        Call ProcessClientPositionCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 23
                    If ofrmClientpositionFNO IsNot Nothing Then
                        Call ProcessClientPositionFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 24
                    If ofrmClientpositionIntraCombined IsNot Nothing Then
                        Call ProcessClientPositionIntraCombined(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 25
                    If ofrmClientpositionIntraCash IsNot Nothing Then
                        Call ProcessClientPositionIntraCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 27
                    If ofrmClientpositionIntraCashSegWise IsNot Nothing Then

                        Call ProcessCRTIntCashSegmentWise(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 26
                    If ofrmClientpositionIntraFNO IsNot Nothing Then
                        Call ProcessClientPositionIntraFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes 276 and 2000 go to the same handler under the same form check. A change to
                ' one branch must be made to the other, or the two codes will be handled
                ' differently.
                Case 276
                    If oFrmAllPosn IsNot Nothing Then

                        Call ProcessAlClientsPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code 276.
                Case 2000
                    If oFrmAllPosn IsNot Nothing Then

                        Call ProcessAlClientsPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 277
                    If oFrmAllCash IsNot Nothing Then

                        Call ProcessAllClientsCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 279
                    If oFrmAllFno IsNot Nothing Then

                        Call ProcessAllClientsFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes 280 and 2003 share this handler and form.
                Case 280
                    If oFrmAllIntra IsNot Nothing Then

                        Call ProcessAllClientsIntra(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code 280.
                Case 2003
                    If oFrmAllIntra IsNot Nothing Then

                        Call ProcessAllClientsIntra(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 281 and 2004 share this handler and form.
                Case 281
                    If oFrmAllIntraCash IsNot Nothing Then

                        Call ProcessAllClientsIntraCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 2004
                    If oFrmAllIntraCash IsNot Nothing Then

                        Call ProcessAllClientsIntraCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 282 and 2006 share this handler and form.
                Case 282
                    If oFrmAllIntraBse IsNot Nothing Then

                        Call ProcessAllClientsIntraBSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 2006
                    If oFrmAllIntraBse IsNot Nothing Then

                        Call ProcessAllClientsIntraBSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes 283 and 2005 share this handler and form. Note that the paired code here
                ' is 2005, not 2006.
                Case 283
                    If oFrmAllIntraNse IsNot Nothing Then

                        Call ProcessAllClientsIntraNSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 2005
                    If oFrmAllIntraNse IsNot Nothing Then

                        Call ProcessAllClientsIntraNSE(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 284
                    If oFrmAllIntraFNO IsNot Nothing Then

                        Call ProcessAllClientsIntraFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code 284.
                Case 2007
                    If oFrmAllIntraFNO IsNot Nothing Then

                        Call ProcessAllClientsIntraFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 288 and 290 both go to ProcessAllClCashQtyResponse under oFrmAllCashQty.
                Case 288

                    If oFrmAllCashQty IsNot Nothing Then

                        Call ProcessAllClCashQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 290
                    If oFrmAllCashQty IsNot Nothing Then

                        Call ProcessAllClCashQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Four codes feed ProcessAllClFNOQtyResponse under oFrmAllFNOQty: 285, 2001, 289
                ' and 2002. The last two are handled much further down, so all four branches need
                ' to be kept in step.
                Case 285
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 2001
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 286 and 2009 share this handler and form.
                Case 286
                    If oFrmAllIntraQtyCash IsNot Nothing Then

                        Call ProcessAllClIntraQtyCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 2009
                    If oFrmAllIntraQtyCash IsNot Nothing Then

                        Call ProcessAllClIntraQtyCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 287 and 2010 share this handler and form.
                Case 287
                    If oFrmAllIntraQtyFNO IsNot Nothing Then

                        Call ProcessAllIntraQtyFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 2010
                    If oFrmAllIntraQtyFNO IsNot Nothing Then

                        Call ProcessAllIntraQtyFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 31
                    If oFrmARCashFNOReport IsNot Nothing Then

                        Call ProcessArbitrageCashFNOPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 36
                    If oFrmARAllSegmentPosnReport IsNot Nothing Then

                        Call ProcessArbitrageAllSegmentPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 35

                    If oFrmArbitrageReport1 IsNot Nothing Then
                        Call ProcessArbitRepI(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 743
                    If oFrmArbitrageReportISectorWise IsNot Nothing Then

                        Call ProcessArbitRepISectorWise(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This is the detail reply for the window used by code 35. This branch leaves
                ' g_LastKeyPressAt unchanged, unlike its neighbours.
                Case 49
                    If oFrmArbitrageReport1 IsNot Nothing Then

                        Call ProcessArbritageReportIDetailsResponse(Bytes2Process)
                    End If

                ' This is the detail reply for the sector-wise window that code 743 fills.
                Case 742
                    If oFrmArbitrageReportISectorWise IsNot Nothing Then

                        Call ProcessArbritageReportISecWiseDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 50
                    If oFrmArbitrageReport2 IsNot Nothing Then

                        Call ProcessArbitrageReport2(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 458
                    If ofrmArbitrageReport3 IsNot Nothing Then

                        Call ProcessArbitrageReport3Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19195
                    If ofrmArbitrageCurr3 IsNot Nothing Then

                        Call ProcessArbitrageCurr3Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 860
                    If ofrmGroupWiseArbitrageReport IsNot Nothing Then

                        Call ProcessGrpWiseArbitrageReport3Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Detail replies such as 459, 19194 and 861 reach their handler only while the
                ' same form as the matching summary code is open.
                Case 459
                    If ofrmArbitrageReport3 IsNot Nothing Then

                        Call ProcessArbitrageReport3DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19194
                    If ofrmArbitrageCurr3 IsNot Nothing Then

                        Call ProcessArbitrageCurr3DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 861
                    If ofrmGroupWiseArbitrageReport IsNot Nothing Then

                        Call ProcessGrpWiseArbitrageReport3DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 464
                    If oFrmArbitrageReport4 IsNot Nothing Then

                        Call ProcessArbitrageReport4Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 465
                    If oFrmArbitrageReport5 IsNot Nothing Then

                        Call ProcessArbitrageReport5Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 467
                    If oFrmArbitrageReport6 IsNot Nothing Then

                        Call ProcessArbitrageTradesDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes 467 and 468 both feed oFrmArbitrageReport6, one with trade rows and one
                ' with a summary.
                Case 468
                    If oFrmArbitrageReport6 IsNot Nothing Then

                        Call ProcessArbitrageTradesSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 51
                    If oFrmDealerWiseNetPosnReport IsNot Nothing Then

                        Call ProcessDealerNetPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 539
                    If ofrmDealerWiseTurnover IsNot Nothing Then

                        Call ProcessDealerWiseTurnoverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 32
                    If oFrmCLIntraCashDealer IsNot Nothing Then

                        Call ProcessClIntCashDealer(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 33
                    If oFrmCLIntraFNODealer IsNot Nothing Then

                        Call ProcessClIntFNODealer(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 34
                    If oFrmCLIntraCombinedDealer IsNot Nothing Then

                        Call ProcessClIntCombinedDealer(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 46
                    If oFrmTerminalWiseCashSummary IsNot Nothing Then

                        Call ProcessTerminalWiseCashSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 47
                    If oFrmTerminalWiseFNOSummary IsNot Nothing Then

                        Call ProcessTerminalWiseFNOSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 48
                    If oFrmTerminalWiseCombinedSummary IsNot Nothing Then

                        Call ProcessTerminalWiseCombinedSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 40
                    If oFrmFRClPosnWithBOD IsNot Nothing Then

                        Call ProcessFamRepClPosnWithBOD(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 41
                    If oFrmFRClPosnCash IsNot Nothing Then

                        Call ProcessFamRepClPosnCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 42
                    If oFrmFRClPosnFNO IsNot Nothing Then

                        Call ProcessFamRepClPosnFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 43
                    If oFrmFRIntraClPosnCombined IsNot Nothing Then

                        Call ProcessFamRepIntraClPosnCombined(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 44
                    If oFrmFRIntraClPosnCash IsNot Nothing Then

                        Call ProcessFamRepIntraClPosnCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 45
                    If oFrmFRIntraClPosnFNO IsNot Nothing Then

                        Call ProcessFamRepIntraClPosnFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 30
                    If ofrmOptionPremium IsNot Nothing Then

                        Call ProcessOptionPremiumResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 535
                    If ofrmIntheMoneyOuttheMoneyI IsNot Nothing Then

                        Call ProcessInMoneyOutMoneyIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 536
                    If ofrmIntheMoneyOuttheMoneyII IsNot Nothing Then

                        Call ProcessInMoneyOutMoneyIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 37
                    If ofrmCashCollateralRep IsNot Nothing Then

                        Call ProcessCashCollateralDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 38
                    If ofrmFNOCollateralRep IsNot Nothing Then

                        Call ProcessFNOCollateralDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 294
                    If ofrmAllSegClientPosn IsNot Nothing Then

                        Call ProcessAllSegClientPosnDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 450
                    If ofrmCombinedCLPosn IsNot Nothing Then

                        Call ProcessClCombinedPositionBODResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 453
                    If ofrmCombinedFNOQty IsNot Nothing Then

                        Call ProcessIntScripWiseFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 454
                    If ofrmCombinedFNOQty IsNot Nothing Then
                        Call ProcessCombinedFNOQty(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 455
                    If ofrmCombinedCashQty IsNot Nothing Then

                        Call ProcessIntScripWiseCashQtyResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                ' The two If blocks are independent. The summary handler runs first, then the
                ' details handler, on the same reply. Either, both or neither may run, depending
                ' on which windows are open. Both run before the timestamp update.
                Case 456
                    If ofrmCombinedCashQty IsNot Nothing Then

                        Call ProcessCombinedCashQty(Bytes2Process)
                    End If
                    If ofrmCombinedCashQtyDetails IsNot Nothing Then

                        Call ProcessCombinedCashQtyDetails(Bytes2Process)
                    End If

                    g_LastKeyPressAt = Now

                Case 204
                    If oFrmNetPosition IsNot Nothing Then

                        Call ProcessNetMarginBrResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 209
                    If oFrmBrObligation IsNot Nothing Then

                        Call ProcessBranchObligationResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 208
                    If oFrmBrObligation IsNot Nothing Then

                        Call ProcessBrObligationResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 191
                    If oFrmSummaryReport IsNot Nothing Then

                        Call ProcessSummaryReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 192
                    If oFrmSummaryReport IsNot Nothing Then

                        Call ProcessSummaryReportPerResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                ' This branch leaves g_LastKeyPressAt unchanged.
                Case 206
                    If g_ofrmNetMarginAllBranchWise IsNot Nothing Then
                        Call ProcessNetMarginAllBrResponse(Bytes2Process)
                    End If

                Case 207
                    If oFrmXM2MReport IsNot Nothing Then

                        Call ProcessXM2MReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 725
                    If oFrmXM2MReportNew IsNot Nothing Then

                        Call ProcessXM2MReportResponseNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 190
                    If oFrmM2MFnoSummary IsNot Nothing Then

                        Call ProcessM2MFnoSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 187
                    If oFrmM2MFnoSummaryAnt IsNot Nothing Then

                        Call ProcessM2MFnoSummaryAnt(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 185
                    If oFrmFNOM2MSummaryIII IsNot Nothing Then

                        Call ProcessFNOM2MSummaryIIIRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 18015
                    If oFrmFNOBSEM2MSummaryIII IsNot Nothing Then

                        Call ProcessFNOBSEM2MSummaryIIIRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 684
                    If oFrmMTMFNOSummary IsNot Nothing Then

                        Call ProcessMTMFNOSUMMARYRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 297
                    If oFrmAlvomexFNOM2MSummaryIII IsNot Nothing Then

                        Call ProcessAlvomexFNOM2MSummaryIIIRepsonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 197
                    If oFrmM2MFnoSummaryV IsNot Nothing Then

                        Call ProcessM2MFnoSummaryV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 20008
                    If oFrmPhysicalDelivery IsNot Nothing Then

                        Call ProcessPhysicalDelivery(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 20009
                    If oFrmPhysicalDelivery IsNot Nothing Then

                        Call ProcessPhysicalDeliveryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19231
                    If oFrmDGCXSummaryI IsNot Nothing Then

                        Call ProcessDGCXSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 18013
                    If oFrmM2MBSEFnoSummaryV IsNot Nothing Then

                        Call ProcessM2MBSEFnoSummaryV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' No form check is made. The handler is called for every 407 reply, whether or not
                ' any report window is open. The same holds for 189, 188 and 186 below.
                Case 407
                    Call ProcessfileDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 189
                    Call ProcessFNOSummDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 188
                    Call ProcessFNOSummAntDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 186
                    Call ProcessFNOSummVenDetail(Bytes2Process)
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case 184
                    If oFrmScripWiseMgn IsNot Nothing Then
                        Call ProcessScripMargin(Bytes2Process)
                    End If

                Case 183
                    If oFrmScripClMgn IsNot Nothing Then

                        Call ProcessScripClientMargin(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 182
                    If oFrmLatestSPAN IsNot Nothing Then

                        Call ProcessLatestSPAN(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19084
                    If oFrmBSEFNOLatestSPAN IsNot Nothing Then

                        Call ProcessBSEFNOLatestSPAN(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Called with no form check, like the margin-calculation codes that follow, from
                ' 193 through 19071.
                Case 176
                    Call ProcessClientMargin(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 198
                    If oFrmClientWiseScripMargin IsNot Nothing Then

                        Call ProcessClientWiseScripMargin(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 193
                    Call ProcessMgnHistory(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 194
                    Call ProcessMgnHistoryDetails(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 181
                    Call ProcessMarginPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 174
                    Call ProcessMarginNewPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 180
                    Call ProcessMarginScrip(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 179
                    Call ProcessMarginExpiry(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 178
                    Call ProcessScripStPrice(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 177
                    Call ProcessActualMargin(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 175
                    Call ProcessActualMarginNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                ' Codes 18016 to 18021, 19072 and 19071 are all dispatched with no form check, one
                ' handler per code.
                Case 18016
                    Call ProcessMgnCalcMCXNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 18017
                    Call ProcessMarginNewMCXCommPosition(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 18018
                    Call ProcessMgnCalcNSECurrNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 18019
                    Call ProcessMarginNewNSECurrPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 18020
                    Call ProcessMgnCalcNCDEXNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 18021
                    Call ProcessMarginNewNCDEXCommPosition(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 19072
                    Call ProcessMgnCalcMCXCurrNew(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 19071
                    Call ProcessMarginNewMCXCurrPosition(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 648
                    If oFrmMarginShortfall IsNot Nothing Then

                        Call ProcessMarginShortfallResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 912
                    If oFrmFamilyWiseMarginShortfall IsNot Nothing Then

                        Call ProcessFamilyWiseMarginShortfallResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 647
                    If oFrmCombMgnMonitor IsNot Nothing Then

                        Call ProcessCombMgnMonitorResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 487
                    If oFrmCombMgnMonitor IsNot Nothing Then

                        Call ProcessCombMgnMonitorDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 210
                    If oFrmBseCashTrades IsNot Nothing Then

                        Call ProcessTradesBSECashRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 211
                    If oFrmNseCashTrades IsNot Nothing Then

                        Call ProcessTradesNSECashRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19272
                    If oFrmSLBMTrades IsNot Nothing Then

                        Call ProcessTradesSLBMRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 212
                    If oFrmNseFNOTrades IsNot Nothing Then

                        Call ProcessTradesNSEFnoRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19114
                    If oFrmDealerTradeDetails IsNot Nothing Then

                        Call ProcessDealerTradeDetailsRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19116
                    If oFrmCommRMSReport IsNot Nothing Then

                        Call ProcessCommRMSReportRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes 19114 and 19115 both feed oFrmDealerTradeDetails, through different
                ' handlers.
                Case 19115
                    If oFrmDealerTradeDetails IsNot Nothing Then

                        Call ProcessDealerTradeDetailsUpdateRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This handler has a dealer-trade name but is gated on oFrmEVNOBEXTradedClientDetails.
                Case 19181
                    If oFrmEVNOBEXTradedClientDetails IsNot Nothing Then

                        Call ProcessDealerTradeDetailsUpdateResNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 914
                    If oFrmBseFNOTrades IsNot Nothing Then

                        Call ProcessTradesBSEFnoRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same handler and form as code 210, so both codes end up in the same BSE cash
                ' trades window.
                Case 214
                    If oFrmBseCashTrades IsNot Nothing Then

                        Call ProcessTradesBSECashRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 221
                    If ofrmTBSECashTO IsNot Nothing Then

                        Call ProcessTotalBSECashTORes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 222
                    If ofrmTNSECashTO IsNot Nothing Then

                        Call ProcessTotalNSECashTOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 237
                    If ofrmTNSEFNOTO IsNot Nothing Then
                        Call ProcessTotalNSEFNOTORes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 216
                    If ofrmOverallCashTO IsNot Nothing Then

                        Call ProcessOverallCashTORes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 220
                    If ofrmScripWiseCombinedTO IsNot Nothing Then

                        Call ProcessScripWiseCombinedTOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 218
                    If ofrmTotalTurnover IsNot Nothing Then

                        Call ProcessTotalTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19201
                    If ofrmCurrTurnOver IsNot Nothing Then

                        Call ProcessCurrTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19202
                    If ofrmCommTurnOver IsNot Nothing Then

                        Call ProcessCommTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 256
                    If ofrmTrdWTPANNo IsNot Nothing Then

                        Call ProcessTradesWTPANNoResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 265
                    If ofrmMarketWidePosnLimit IsNot Nothing Then

                        Call ProcessMarketWidePosnLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 269
                    If ofrmTradingMemberPosnLimit IsNot Nothing Then

                        Call ProcessTradingMemberLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 270
                    If ofrmClientWisePosnLimit IsNot Nothing Then

                        Call ProcessClientWisePosnLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 571
                    If ofrmTradingMemberI IsNot Nothing Then

                        Call ProcessTradingMemberIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 572
                    If ofrmTradingMemberII IsNot Nothing Then

                        Call ProcessTradingMemberIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 573
                    If ofrmTradingMemberIII IsNot Nothing Then

                        Call ProcessTradingMemberIIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 295
                    If ofrmFNOScripWiseMktPosn IsNot Nothing Then

                        Call ProcessFNOScripWiseMktPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 296
                    If ofrmFNOScripWiseMktPosn IsNot Nothing Then

                        Call ProcessFNOScripWiseMktPosnDetailsResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 19479
                    If ofrmFNOScripWiseData IsNot Nothing Then

                        Call ProcessFNOScripWiseDataResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 19480
                    If ofrmFNOScripWiseData IsNot Nothing Then

                        Call ProcessFNOScripWisePosnDetailsResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case 231
                    If ofrmCustBCTrades IsNot Nothing Then

                        Call ProcessCustBCResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 232
                    If ofrmCustNCTrades IsNot Nothing Then

                        Call ProcessCustNCResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 233
                    If ofrmCustNDTrades IsNot Nothing Then

                        Call ProcessCustNDResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 915
                    If ofrmCustBDTrades IsNot Nothing Then

                        Call ProcessCustBDResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 238
                    If oFrmClwiseTOverBCash IsNot Nothing Then
                        Call ProcessCLWiseTOverBCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 778
                    If oFrmClwiseTOverMCX IsNot Nothing Then
                        Call ProcessCLWiseTOverMCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 7778
                    If oFrmClwiseTOverSPOT IsNot Nothing Then
                        Call ProcessCLWiseTOverSPOT(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 782
                    If oFrmClwiseCombinedCommTOver IsNot Nothing Then
                        Call ProcessCLWiseCombinedCommTOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 781
                    If oFrmClwiseTOverNSECurr IsNot Nothing Then
                        Call ProcessCLWiseTOverNSECurr(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 780
                    If oFrmClwiseTOverMCXCurr IsNot Nothing Then
                        Call ProcessCLWiseTOverMCXCurr(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 783
                    If oFrmClwiseTOverCombinedCurr IsNot Nothing Then
                        Call ProcessCLWiseTOverCombinedCurr(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 779
                    If oFrmClwiseTOverNCDEX IsNot Nothing Then
                        Call ProcessCLWiseTOverNcdex(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 239
                    If oFrmClwiseTOverNCash IsNot Nothing Then

                        Call ProcessCLWiseTOverNCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 235
                    If oFrmCLwiseTOverFNO IsNot Nothing Then

                        Call ProcessCLWiseTOverNSEFNO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 234
                    If oFrmClwiseTOverCash IsNot Nothing Then

                        Call ProcessCLWiseTOverOCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 236
                    If oFrmCLwiseTOverCombined IsNot Nothing Then

                        Call ProcessCLWiseTOverByCombined(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 240
                    If oFrmGrpwiseTOverBCash IsNot Nothing Then

                        Call ProcessGrpWiseTOverBCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 952
                    If oFrmBranchWiseMCXCommodityTurnOver IsNot Nothing Then

                        Call ProcessBranchWiseMCXCommodityTurnOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 953
                    If oFrmBranchWiseNCDEXCommodityTurnOver IsNot Nothing Then

                        Call ProcessBranchWiseNCDEXCommodityTurnOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 954
                    If oFrmBranchWiseMCXNCDEXCommodityTurnOver IsNot Nothing Then

                        Call ProcessBranchWiseMCXNCDEXCommodityTurnOver(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 241
                    If oFrmGrpwiseTOverNCash IsNot Nothing Then

                        Call ProcessGrpWiseTOverNCash(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 242
                    If oFrmGrpwiseTOverNFNO IsNot Nothing Then

                        Call ProcessGrpWiseTOverNFNO(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now
                Case 243
                    If oFrmGrpwiseTOverOCash IsNot Nothing Then

                        Call ProcessGrpWiseTOverOCash(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case 244
                    If oFrmGrpwiseTOverCombined IsNot Nothing Then

                        Call ProcessGrpWiseTOverCombined(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 250

                    If ofrmBCashSumm IsNot Nothing Then

                        Call ProcessBCClientSummary(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now


                Case 251
                    If ofrmNCashSumm IsNot Nothing Then

                        Call ProcessNCClientSummary(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case 262
                    If ofrmNFNOSumm IsNot Nothing Then

                        Call ProcessNFClientSummary(Bytes2Process)


                    End If

                Case 252
                    If ofrmNBCashSumm IsNot Nothing Then

                        Call ProcessNBClientSummary(Bytes2Process)


                    End If
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case 19259
                    If ofrmScripwiseCashSumm IsNot Nothing Then

                        Call ProcessScripwiseCashSummary(Bytes2Process)

                    End If

                ' No form check is made. The handler is called for every 266 reply, whether or not
                ' a window is open.
                Case 266
                    Call ProcessCombinedClientSummary(Bytes2Process)
                    g_LastKeyPressAt = Now


                Case 271
                    If ofrmCombinedSummNew IsNot Nothing Then

                        Call ProcessCombinedClientSummaryNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 253
                    If ofrmBCashTerminal IsNot Nothing Then

                        Call ProcessBCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 254
                    If ofrmNCashTerminal IsNot Nothing Then

                        Call ProcessNCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 258
                    If ofrmNFNOTerminal IsNot Nothing Then

                        Call ProcessNseFNOTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 255
                    If ofrmNBCashTerminal IsNot Nothing Then

                        Call ProcessNBCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 267
                    If ofrmCombinedTerminal IsNot Nothing Then

                        Call ProcessCombinedTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 259
                    If ofrmCLWiseBCashTerminal IsNot Nothing Then

                        Call ProcessClWiseBCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 260
                    If ofrmCLWiseNCashTerminal IsNot Nothing Then

                        Call ProcessClWiseNCashTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 261
                    If ofrmCLWiseNFNOTerminal IsNot Nothing Then

                        Call ProcessClWiseNFNOTerminal(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 257
                    If ofrmNewClient IsNot Nothing Then

                        Call ProcessNewClientResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 263
                    If ofrmCLWiseCashPL IsNot Nothing Then

                        Call ProcessClWiseCashPLResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 264
                    If ofrmCLWiseFNOPL IsNot Nothing Then

                        Call ProcessClWiseFNOPLResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 268
                    If ofrmCLWiseCFPL IsNot Nothing Then

                        Call ProcessClWiseCFPLResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 405
                    If ofrmClientData IsNot Nothing Then

                        Call ProcessClientDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 462
                    If ofrmBrWiseCashSummary IsNot Nothing Then

                        Call ProcessBranchWiseCashSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 463
                    If ofrmBrWiseCashSummary IsNot Nothing Then

                        Call ProcessBranchWiseCashSummaryDetail(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 469
                    If ofrmBrWiseFNOSummary IsNot Nothing Then

                        Call ProcessBranchWiseFNOSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 470
                    If ofrmBrWiseFNOSummary IsNot Nothing Then

                        Call ProcessBranchWiseFNOSummaryDetail(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 471
                    If ofrmBrWiseFNOM2MSummary IsNot Nothing Then
                        Call ProcessBrWiseFNOM2MSummary(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case 472

                    If ofrmBrWiseFNOM2MSummary IsNot Nothing Then
                        Call ProcessBrWiseFNOM2MSummaryDetails(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case 483
                    If ofrmClientExchSummary IsNot Nothing Then

                        Call ProcessClientExchSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 484
                    If ofrmClientExchSummary IsNot Nothing Then

                        Call ProcessClientExchSummaryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 481
                    If oFrmClientBackOfficeDetails IsNot Nothing Then

                        Call ProcessGetClientBOSegmentResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case 721
                    If oFrmClientBackOfficeDetailsNBFC IsNot Nothing Then

                        Call ProcessGetClientBOSegmentResponseNDFC(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 480
                    If oFrmClientBackOfficeDetails IsNot Nothing Then

                        Call ProcessClientBackOfficeDetailsResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 722
                    If oFrmClientBackOfficeDetailsNBFC IsNot Nothing Then

                        Call ProcessClientBackOfficeDetailsResponseNDFC(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case 537
                    If ofrmDeliveryIntradayTurnOver IsNot Nothing Then

                        Call ProcessDeliveryIntradayTurnoverResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now

                Case 225
                    If ofrmRejTrd IsNot Nothing Then

                        Call ProcessRejTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 224
                    If ofrmCanTrd IsNot Nothing Then

                        Call ProcessCanTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 223
                    If ofrmModTrd IsNot Nothing Then

                        Call ProcessModTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 228
                    If ofrmRejFTrd IsNot Nothing Then

                        Call ProcessRejFTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 227
                    If ofrmCanFTrd IsNot Nothing Then

                        Call ProcessCanFTrades(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This branch leaves g_LastKeyPressAt unchanged.
                Case 226
                    If ofrmModFTrd IsNot Nothing Then

                        Call ProcessModFTrades(Bytes2Process)
                    End If


                Case 229
                    If ofrmGiveUpApp IsNot Nothing Then

                        Call ProcessGiveUpAdd(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 230
                    If ofrmGiveUpRej IsNot Nothing Then

                        Call ProcessGiveUpRej(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 401
                    If oFrmLongShort IsNot Nothing Then

                        Call ProcessLongShortResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 400
                    If oFrmLongShortScrip IsNot Nothing Then

                        Call ProcessLongShortScripRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 402
                    If oFrmOurMktPosnCash IsNot Nothing Then

                        Call ProcessOurMktCashPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 403
                    If oFrmOurMktPosnFNO IsNot Nothing Then

                        Call ProcessOurMktFNOPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 291
                    If oFrmOurMktPosnMCX IsNot Nothing Then

                        Call ProcessOurMktMCXPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 292
                    If oFrmOurMktPosnNCDEX IsNot Nothing Then

                        Call ProcessOurMktNCDEXPosnResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 302
                    If ofrmCrossTrades IsNot Nothing Then

                        Call ProcessCrossTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 562
                    If ofrmCommCrossTrades IsNot Nothing Then

                        Call ProcessCommCrossTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19189
                    If ofrmCurrCrossTrades IsNot Nothing Then

                        Call ProcessCurrCrossTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19188
                    If ofrmCurrCrossTrades IsNot Nothing Then

                        Call ProcessCurrCrossTradeDtailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19192
                    If ofrmCurrSelfTrades IsNot Nothing Then

                        Call ProcessCurrSelfTradeDtailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 498
                    If ofrmCrossTrades IsNot Nothing Then

                        Call ProcessCrossTradesDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 564
                    If ofrmCommCrossTrades IsNot Nothing Then

                        Call ProcessCommCrossTradeDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 303
                    If ofrmSelfTrades IsNot Nothing Then

                        Call ProcessSelfTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 563
                    If ofrmCommSelfTrades IsNot Nothing Then

                        Call ProcessCommSelfTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19193
                    If ofrmCurrSelfTrades IsNot Nothing Then

                        Call ProcessCurrSelfTradeResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 499
                    If ofrmSelfTrades IsNot Nothing Then

                        Call ProcessSelfTradesDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 565
                    If ofrmCommSelfTrades IsNot Nothing Then

                        Call ProcessCommSelfTradeDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 420
                    If ofrmIlliquidScripsummary IsNot Nothing Then

                        Call ProcessIlliquidScripSummaryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 301
                    If ofrmBulkDeal IsNot Nothing Then

                        Call ProcessBulkDealResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 404
                    If ofrmStakeReport IsNot Nothing Then

                        Call ProcessStakeDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 406
                    If ofrmFirstTrade IsNot Nothing Then

                        Call ProcessFirstTradeDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 304
                    If ofrmScripWiseOpenInterest IsNot Nothing Then

                        Call ProcessScripWiseOpenInterestResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 305
                    If ofrmScripWiseOpenInterest IsNot Nothing Then

                        Call ProcessScripWiseOpenInterestDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Both codes in this list run the same handler under the same form check.
                Case 408, 409
                    If ofrmBanScrips IsNot Nothing Then

                        Call ProcessBanScripsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 410
                    If ofrmBanScripsTrades IsNot Nothing Then

                        Call ProcessBanScripsTradesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 411
                    If ofrmBanScripsummary IsNot Nothing Then

                        Call ProcessBanScripsummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19222
                    If oFrmbanscrippro IsNot Nothing Then

                        Call ProcessBanScripProsummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Both codes run the same handler. This branch leaves g_LastKeyPressAt unchanged,
                ' unlike the 416/417 and 415/418 branches that follow.
                Case 412, 414
                    If ofrmIlliquidScrips IsNot Nothing Then

                        Call ProcessIlliquidScripsResponse(Bytes2Process)
                    End If

                Case 416, 417
                    If ofrmIlliquidScripsNSE IsNot Nothing Then

                        Call ProcessNSEIlliquidScripsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 415, 418
                    If ofrmIlliquidScripsTrades IsNot Nothing Then

                        Call ProcessIlliquidScripsTradesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 419
                    If ofrmIlliquidScripsummary IsNot Nothing Then

                        Call ProcessIlliquidScripsummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 413
                    If ofrmTradesDifference IsNot Nothing Then

                        Call ProcessTradesDifferenceResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 474
                    If ofrmBSEGrpWiseCashQty IsNot Nothing Then

                        Call ProcessGetBSEGroupNamesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 475
                    If ofrmBSEGrpWiseCashQty IsNot Nothing Then

                        Call ProcessBSEGroupWiseCashQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 476
                    If ofrmBSEGrpWiseCashQty IsNot Nothing Then

                        Call ProcessBSEGroupWiseCashQtyDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 490
                    If ofrmBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                ' This branch leaves g_LastKeyPressAt unchanged. The other ledger-balance date
                ' codes nearby, such as 880, 883 and 885, do update it.
                Case 877
                    If ofrmCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetCurrLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                Case 880
                    If ofrmMCXCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetMCXCurrLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 883
                    If ofrmMCXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetMCXLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 885
                    If ofrmNCDEXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessGetNCDEXLedBalHistoryDatesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 491
                    If ofrmBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessBranchWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 876
                    If ofrmCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessCurrBranchWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 879
                    If ofrmMCXCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXCurrBrWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 882
                    If ofrmMCXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXBrWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 886
                    If ofrmNCDEXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessNCDEXBrWiseLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 492
                    If ofrmBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessBranchWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 875
                    If ofrmCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessCurrBranchWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 878
                    If ofrmMCXCurrBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXCurrBrWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 881
                    If ofrmMCXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessMCXBrWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 884
                    If ofrmNCDEXBrWiseLedBalHistory IsNot Nothing Then

                        Call ProcessNCDEXBrWiseLedBalHistoryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 477
                    If ofrmClientLedBalHistory IsNot Nothing Then

                        Call ProcessClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 871
                    If ofrmCurrClientLedBalHistory IsNot Nothing Then

                        Call ProcessCurrClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 872
                    If ofrmMCXCurrClientLedBalHistory IsNot Nothing Then

                        Call ProcessMCXCurrClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 873
                    If ofrmMCXClientLedBalHistory IsNot Nothing Then

                        Call ProcessMCXClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 874
                    If ofrmNCDEXClientLedBalHistory IsNot Nothing Then

                        Call ProcessNCDEXClientLedBalHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 488
                    If ofrmClientPosnHistory IsNot Nothing Then

                        Call ProcessGetClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 863
                    If ofrmNseCurrClientPosnHistory IsNot Nothing Then

                        Call ProcessGetNseCurrClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 865
                    If ofrmMCXCurrClientPosnHistory IsNot Nothing Then

                        Call ProcessGetMCXCurrClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 868
                    If ofrmMCXClientPosnHistory IsNot Nothing Then

                        Call ProcessGetMCXClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 870
                    If ofrmNCDEXClientPosnHistory IsNot Nothing Then

                        Call ProcessGetNCDEXClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This code uses the same handler as 868, but it is gated on
                ' ofrmMcxClPosnHistoryData, not ofrmMCXClientPosnHistory. The reply is processed
                ' only while that window is open.
                Case 771
                    If ofrmMcxClPosnHistoryData IsNot Nothing Then

                        Call ProcessGetMCXClPosnHistoryDatesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 775
                    If oFrmTotalSecuritiesNewreport IsNot Nothing Then

                        Call ProcessTotalSecuritiesNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 776
                    If oFrmArbitrageReportVI IsNot Nothing Then

                        Call ProcessArbitrageReportVIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 910
                    If oFrmArbitrageReportVII IsNot Nothing Then

                        Call ProcessArbitrageReportVIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The corpus reply is gated on the same form as code 776.
                Case 745
                    If oFrmArbitrageReportVI IsNot Nothing Then

                        Call ProcessCorpusResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 777
                    If oFrmEVNOBEXCombinedCommodity IsNot Nothing Then

                        Call ProcessEVNOBEXCombinedCommodityResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 760
                    If oFrmCurrClientWisePosnLimit IsNot Nothing Then

                        Call ProcessCurrClientWisePosnLimitResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 489
                    If ofrmClientPosnHistory IsNot Nothing Then
                        Call ProcessClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 862
                    If ofrmNseCurrClientPosnHistory IsNot Nothing Then
                        Call ProcessNseCurrClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 866
                    If ofrmMCXCurrClientPosnHistory IsNot Nothing Then
                        Call ProcessMCXCurrClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 867
                    If ofrmMCXClientPosnHistory IsNot Nothing Then
                        Call ProcessMCXClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 869
                    If ofrmNCDEXClientPosnHistory IsNot Nothing Then
                        Call ProcessNCDEXClientPosnHistoryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 293
                    If ofrmOpenInterest IsNot Nothing Then
                        Call ProcessOpenInterestResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 495
                    If ofrmCircuitObservation IsNot Nothing Then
                        Call ProcessCircuitObservationResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 496
                    If ofrmCircuitObservation IsNot Nothing Then
                        Call ProcessCircuitObservationDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19484
                    If oFrmTenderMarginMCX IsNot Nothing Then

                        Call ProcessTenderMarginMCXResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19485
                    If oFrmCashMarginDualReport IsNot Nothing Then

                        Call ProcessCashMarginDualReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19486
                    If oFrmCashMarginDualReport IsNot Nothing Then

                        Call ProcessCashMarginDualDetailsReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19487
                    If oFrmIssuedCapitalDualReport IsNot Nothing Then

                        Call ProcessIssuedCapitalDualReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19488
                    If oFrmIssuedCapitalDualReport IsNot Nothing Then

                        Call ProcessIssuedCapitalDualReportDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The two If blocks are independent. The same reply goes first to the
                ' ofrmCircuitObservationII handler, then to the ofrmCircuitObservation2 handler,
                ' if each is open.
                Case 478
                    If ofrmCircuitObservationII IsNot Nothing Then
                        Call ProcessCircuitObservationIIResponse(Bytes2Process)
                    End If
                    If ofrmCircuitObservation2 IsNot Nothing Then
                        Call ProcessCircuitObservation2Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 479
                    If ofrmCircuitObservationII IsNot Nothing Then
                        Call ProcessCircuitObservationIIDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19363
                    If ofrmCircuitObservation2 IsNot Nothing Then
                        Call ProcessCircuitObservation2DetResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 649
                    If oFrmNakedShortCash IsNot Nothing Then
                        Call ProcessNakedShortCashResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 667
                    If oFrmNakedShortFNO IsNot Nothing Then
                        Call ProcessNakedShortFNOResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 650
                    If oFrmMarketTurnOver IsNot Nothing Then
                        Call ProcessMarketTurnOverResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 651
                    If oFrmDerivativesTrends IsNot Nothing Then
                        Call ProcessDerivativesTrendsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 652
                    If oFrmUnusualVolumeStocks IsNot Nothing Then
                        Call ProcessUnusualVolumeStocksResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 653
                    If oFrmStockTrends IsNot Nothing Then
                        Call ProcessStockTrendsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 654
                    If oFrmStockHighLow IsNot Nothing Then
                        Call ProcessStockHighLowResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 679
                    If oFrmMarketGainersLosers IsNot Nothing Then
                        Call ProcessMarketGainersLosersResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 473
                    If oFrmOpeningBellSummary IsNot Nothing Then
                        Call ProcessOpeningBalSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 834
                    If oFrmOpeningBellSummaryNew IsNot Nothing Then
                        Call ProcessOpeningBalSummaryNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 678
                    If oFrmCircutFilterSummary IsNot Nothing Then
                        Call ProcessCircuitFilterSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 680
                    If oFrmInvestorCategorywiseTurnover IsNot Nothing Then
                        Call ProcessInvestorCategorywiseTurnover(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 681
                    If oFrmTradingHighlights IsNot Nothing Then
                        Call ProcessTradingHighlights(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 810
                    If oFrmMarketBulkDeals IsNot Nothing Then
                        Call ProcessMarketBulkDeals(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 928
                    If oFrmLiveMarketBulkDeals IsNot Nothing Then
                        Call ProcessLiveMarketBulkDeals(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 811
                    If oFrmMarketBlockDeals IsNot Nothing Then
                        Call ProcessMarketBlockDeals(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 485
                    If oFrmDayEndSMSSummary IsNot Nothing Then
                        Call ProcessDayEndSMSSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every 124 reply.
                Case 124
                    Call ProcessSingleTradeResponse(Bytes2Process)
                    g_LastKeyPressAt = Now

                ' The handler runs when either of the two forms is open. So it can be reached with
                ' only one of them present. Code 19334 below uses the same pair.
                Case 123
                    If ofrmTradeFile IsNot Nothing OrElse oFrmClientPosnHis IsNot Nothing Then
                        Call ProcessTradeFileResonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19334
                    If ofrmTradeFile IsNot Nothing OrElse oFrmClientPosnHis IsNot Nothing Then
                        Call ProcessTradeBookResonse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' This is a real-time update for the window that code 21 fills. It is dropped
                ' while that window is closed.
                Case 111
                    If ofrmClientpositionWithBOD IsNot Nothing Then
                        Call UpdateRealTimeClnt(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 739
                    If ofrmMarketWidePosnLimit1 IsNot Nothing Then
                        Call MarketWidePosnLimit1Response(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 121
                    If ofrmClientpositionWithBOD IsNot Nothing Then
                        Call CurrentRateRes(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 201 and 203 call the same handler with the same form check. The literal
                ' passed, "High" or "Low", is what tells the handler which of the two codes the
                ' reply came from.
                Case 201
                    If ofrmClientRT IsNot Nothing Then
                        Call ProcessRiskyClientResponse(Bytes2Process, "High")
                    End If
                    g_LastKeyPressAt = Now
                Case 203
                    If ofrmClientRT IsNot Nothing Then
                        Call ProcessRiskyClientResponse(Bytes2Process, "Low")
                    End If
                    g_LastKeyPressAt = Now
                ' Same pattern as 201 and 203, for the commodity window: "High" for 18006 and
                ' "Low" for 18007.
                Case 18006
                    If ofrmClientRTCOmm IsNot Nothing Then
                        Call ProcessRiskyClientCommResponse(Bytes2Process, "High")
                    End If
                    g_LastKeyPressAt = Now
                Case 18007
                    If ofrmClientRTCOmm IsNot Nothing Then
                        Call ProcessRiskyClientCommResponse(Bytes2Process, "Low")
                    End If
                    g_LastKeyPressAt = Now
                ' Code 202 feeds the same ofrmClientRT window as 201 and 203, through a flag
                ' handler.
                Case 202
                    If ofrmClientRT IsNot Nothing Then
                        Call ProcessClientRTFlagResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every 126 reply, as are 620,
                ' 217 and 2999 below.
                Case 126
                    Call ProcessAZCatResponse(Bytes2Process)
                    g_LastKeyPressAt = Now
                ' Code 289 joins 285, 2001 and 2002 on ProcessAllClFNOQtyResponse under
                ' oFrmAllFNOQty.
                Case 289
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 2002
                    If oFrmAllFNOQty IsNot Nothing Then

                        Call ProcessAllClFNOQtyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 620
                    Call ProcessFNOExpiryDate(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 217
                    Call ProcessTotalTradesRes(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 2999
                    Call ProcessWhatsNew(Bytes2Process)      'WhatsNew
                    g_LastKeyPressAt = Now
                ' The two If blocks are independent. The same detail reply goes to the summary V
                ' window and then to the new summary V window, if each is open.
                Case 195
                    If oFrmM2MFnoSummaryV IsNot Nothing Then
                        Call ProcessFNOM2MSummaryVDetailsResponse(Bytes2Process)
                    End If

                    If oFrmFnom2msummaryVNew IsNot Nothing Then

                        Call ProcessFNOM2MSummaryVDetailsResponseNew(Bytes2Process)
                    End If

                    g_LastKeyPressAt = Now
                Case 19235
                    If g_ofrmPledgeReportI IsNot Nothing Then

                        Call ProcessPledgeReportI(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 19236
                    If g_ofrmPledgeReportI IsNot Nothing Then

                        Call ProcessPledgeReportIDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 19237

                    If g_ofrmPledgereportII IsNot Nothing Then
                        Call ProcessPledgeReportII(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 19238
                    If g_ofrmPledgereportII IsNot Nothing Then

                        Call ProcessPledgeReportIIDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19243
                    If ofrmScripDashboard IsNot Nothing Then
                        Call ProcessScripDashboard(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 19274
                    If g_ofrmPledgereport IsNot Nothing Then
                        Call ProcessPledgeReportIII(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19275
                    If g_ofrmPledgereport IsNot Nothing Then
                        Call ProcessPledgeReportIIIDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19276
                    If g_ofrmPledgereportIV IsNot Nothing Then
                        Call ProcessPledgeReportIV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19377
                    If g_ofrmPledge1 IsNot Nothing Then
                        Call ProcessPledge1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19378
                    If g_ofrmPledge1 IsNot Nothing Then
                        Call ProcessPledge1Details(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This branch leaves g_LastKeyPressAt unchanged. Code 19380 for the same form does
                ' update it.
                Case 19379
                    If g_ofrmPledge2 IsNot Nothing Then
                        Call ProcessPledge2(Bytes2Process)
                    End If
                Case 19380
                    If g_ofrmPledge2 IsNot Nothing Then
                        Call ProcessPledge2Details(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19381
                    If g_oFrmBranchwiseTurnOver IsNot Nothing Then
                        Call ProcessBranchwiseTurnover(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19382
                    If g_oFrmBranchwiseTurnOver IsNot Nothing Then
                        Call ProcessBranchwiseClient(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' Codes 19501, 19478 and 19331 are gated on ofrmTradeFile, even though their
                ' handler names point at other reports.
                Case 19501
                    If ofrmTradeFile IsNot Nothing Then
                        Call ProcessCombinedReportDetails3(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19478
                    If ofrmTradeFile IsNot Nothing Then
                        Call ProcessBanScripsTradesdetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19457
                    If g_oFrmReport3 IsNot Nothing Then
                        Call Processreport3(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now


                Case 19458
                    If g_oFrmReport3 IsNot Nothing Then
                        Call ProcessReport3Details(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19441
                    If g_oFrmSquareOfReport IsNot Nothing Then
                        Call ProcessSquareOfReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' CM/TM Utilities CP reports and transactions, and the combined commodity limit/OIV,
                ' MTF and DGCX all-exchange reports: table replies named like their handlers.
                Case MessageCodes.OnlineMonitor_MCX
                    If oFrmOnlineMonitorNew_MCX IsNot Nothing Then
                        Call ProcessOnlineMonitor_MCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_MCX
                    If oFrmOMM_OI_TMNew_MCX IsNot Nothing Then
                        Call ProcessOmmOITMOIV_MCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_MCX
                    If oFrmOMM_OI_ClientWiseNew_MCX IsNot Nothing Then
                        Call ProcessOMMOIClientWise_MCX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OnlineMonitor_NCDEX
                    If oFrmOnlineMonitorNew_NCDEX IsNot Nothing Then
                        Call ProcessOnlineMonitor_NCDEX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_NCDEX
                    If oFrmOMM_OI_TMNew_NCDEX IsNot Nothing Then
                        Call ProcessOmmOITMOIV_NCDEX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_NCDEX
                    If oFrmOMM_OI_ClientWiseNew_NCDEX IsNot Nothing Then
                        Call ProcessOMMOIClientWise_NCDEX(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OnlineMonitor_NSEComm
                    If oFrmOnlineMonitorNew_NSEComm IsNot Nothing Then
                        Call ProcessOnlineMonitor_NSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_NSEComm
                    If oFrmOMM_OI_TMNew_NSEComm IsNot Nothing Then
                        Call ProcessOmmOITMOIV_NSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_NSEComm
                    If oFrmOMM_OI_ClientWiseNew_NSEComm IsNot Nothing Then
                        Call ProcessOMMOIClientWise_NSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OnlineMonitor_BSEComm
                    If oFrmOnlineMonitorNew_BSEComm IsNot Nothing Then
                        Call ProcessOnlineMonitor_BSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOITMOIV_BSEComm
                    If oFrmOMM_OI_TMNew_BSEComm IsNot Nothing Then
                        Call ProcessOmmOITMOIV_BSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.OmmOIClientWise_BSEComm
                    If oFrmOMM_OI_ClientWiseNew_BSEComm IsNot Nothing Then
                        Call ProcessOMMOIClientWise_BSEComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommodityPosnApprovalReq
                    If ofrmCPApproval IsNot Nothing Then
                        Call ProcessCommodityPosnApprovalReq(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommodityMarginApprovalReq
                    If ofrmCPApproval IsNot Nothing Then
                        Call ProcessCommodityMarginApprovalReq(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TradeReconcile
                    If ofrmTradeReconcileNew IsNot Nothing Then
                        Call ProcessTradeReconciliation(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.TradeReconcileStatus
                    If ofrmTradeReconcileNew IsNot Nothing Then
                        Call ProcessTradeReconciliationStatus(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.Alerts
                    If ofrmAlertsGeneration IsNot Nothing Then
                        Call ProcessamdAlerts(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedTMOIV
                    If oFrmCombinedTMOIV IsNot Nothing Then
                        Call ProcessCombinedTMOIVReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedClientOIV
                    If oFrmCombinedClientOIV IsNot Nothing Then
                        Call ProcessCombinedClientOIVReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedTMLimit
                    If oFrmCombinedTMLimit IsNot Nothing Then
                        Call ProcessCombinedTMLimitReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CombinedClientLimit
                    If oFrmCombinedClientLimit IsNot Nothing Then
                        Call ProcessCombinedClientLimitReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.CommodityMTF
                    If ofrmCommMTFReport IsNot Nothing Then
                        Call ProcessCommMTFReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case MessageCodes.DGCXAllEXCHSummary
                    If ofrmDGCXAllEXCHSummary IsNot Nothing Then
                        Call ProcessDGCXAllEXCHSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 668
                    If ofrmBillDetails IsNot Nothing Then
                        Call ProcessGetBillDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 16109
                    If oFrmCompanyWisePosition IsNot Nothing Then
                        ProcessCompanyWisePosition(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 16111
                    If oFrmControlStatement IsNot Nothing Then
                        ProcessControlStatement(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 16112
                    If oFrmControlStatementComm IsNot Nothing Then
                        ProcessControlStatementComm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 575
                    If ofrmAgeing IsNot Nothing Then

                        Call ProcessAgeingReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 750
                    If ofrmClientpositionWithBODNew IsNot Nothing Then
                        Call ProcessClientPositionBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19429
                    If ofrmNseCommClientPosition IsNot Nothing Then
                        Call ProcessNseCommClientPositionDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19436
                    If ofrmBseCommClientPosition IsNot Nothing Then
                        Call ProcessBseCommClientPositionDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19387
                    If oFrmClientPosition IsNot Nothing Then
                        Call ProcessClientPositionFenlarioDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19102
                    If ofrmMCXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessMCXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19203
                    If ofrmMCXBRwiseCLPosnBOD IsNot Nothing Then
                        Call ProcessMCXBRClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19103
                    If ofrmNCDEXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessNCDEXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19104
                    If ofrmNSESXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessNSESXXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19206
                    If ofrmBSESXClientPosnBOD IsNot Nothing Then
                        Call ProcessBSESXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19208
                    If ofrmBSESXClwiseTrade IsNot Nothing Then
                        Call ProcessBSESXClWiseTradesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19207
                    If ofrmBSESXAllBSESXClientPosnBOD IsNot Nothing Then
                        Call ProcessBSESXAllClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19209
                    If ofrmBSESXAllTrades IsNot Nothing Then
                        Call ProcessBSESXAllTradesDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19213
                    If ofrmBSESXTerminalWiseSummary IsNot Nothing Then
                        Call ProcessBSESXTerminalWiseSummaryDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19105
                    If ofrmMCXSXClpositionWithBODNew IsNot Nothing Then
                        Call ProcessMCXSXClPosnBODNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 925
                    If ofrmClientpositionWithBODAllSegments IsNot Nothing Then
                        Call ProcessClientPositionBODAllSegmentsDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 751
                    If ofrmClientpositionCashNew IsNot Nothing Then
                        Call ProcessClientPositionCashNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19271
                    If ofrmClientpositionSLBM IsNot Nothing Then
                        Call ProcessClientPositionSLBM(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 752
                    If ofrmClientpositionFNONew IsNot Nothing Then
                        Call ProcessClientPositionFNONew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 753
                    If ofrmClpositionIntraCombinedNew IsNot Nothing Then
                        Call ProcessClientPositionIntraCombinedNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 754
                    If ofrmClientpositionIntraCashNew IsNot Nothing Then
                        Call ProcessClientPositionIntraCashNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 755
                    If ofrmClpositionIntraCashSegWiseNew IsNot Nothing Then
                        Call ProcessCRTIntCashSegmentWiseNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19223
                    If oFrmcliwntexchfo IsNot Nothing Then
                        Call ProcessCRTIntCashSegmentWiseNewHO(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 756
                    If ofrmClientpositionIntraFNONew IsNot Nothing Then
                        Call ProcessClientPositionIntraFNONew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                ' The handler runs when either the all-positions window or the square-off report
                ' is open. So it can be reached with only one of them present.
                Case 770

                    If ofrmAllPosnNew IsNot Nothing OrElse g_oFrmSquareOfReport IsNot Nothing Then
                        Call ProcessAlClientsPosnNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The handler runs when either ofrmAllPosnNew1 or oFrmORSDoubleGrid is open.
                Case 19229
                    If ofrmAllPosnNew1 IsNot Nothing OrElse oFrmORSDoubleGrid IsNot Nothing Then
                        Call ProcessAlClientsPosnNew1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 890

                    If ofrmMCXAllPosnNew IsNot Nothing Then
                        Call ProcessMCXAlClientsPosnNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19430
                    If oFrmNseCommAllClientPosnWithBodNew IsNot Nothing Then
                        Call ProcessNseCommAllClientPosnWithBodNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19437
                    If oFrmBseCommAllClientPosnWithBodNew IsNot Nothing Then
                        Call ProcessBseCommAllClientPosnWithBodNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19226
                    If ofrmMCXAllPosnNewoffline IsNot Nothing Then
                        Call ProcessMCXAlClientsPosnNewoffline(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 891
                    If ofrmNCDEXAllPosnNew IsNot Nothing Then
                        Call ProcessNCDEXAlClientsPosnNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 900
                    If ofrmAllSegCombinedReport IsNot Nothing Then
                        Call ProcessAllSegCombinedReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 744
                    If ofrmNBFCAllPosn IsNot Nothing Then
                        Call ProcessNBFCAlClientsPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 758
                    If oFrmOptionPremiumNew IsNot Nothing Then
                        Call ProcessOptionPremiumNewResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 757
                    If ofrmCashCollateralRepNew IsNot Nothing Then
                        Call ProcessCashCollateralNewDataResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 911
                    If ofrmCashCollateralDetail IsNot Nothing Then
                        Call ProcessCashCollateralDetailResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 961
                    If ofrmCashHoldingDetail IsNot Nothing Then
                        Call ProcessCashHoldingData(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Both calls run only while the window is open: the collateral handler first, then
                ' ProcessDTNew. ProcessDTNew also receives iMsgCode, the only handler in this
                ' branch that does.
                Case 759
                    If oFrmFNOCollateralReportNEW IsNot Nothing Then
                        Call ProcessFNOCollateralNewDataResponse(Bytes2Process)
                        Call ProcessDTNew(Bytes2Process, iMsgCode)
                    End If
                    g_LastKeyPressAt = Now
                Case 579
                    If oFrmBranchWiseSummary IsNot Nothing Then
                        Call ProcessBranchIDs(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 580
                    If oFrmBranchWiseSummary IsNot Nothing Then
                        Call ProcessBranchSummaryEntityWise(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 581
                    If oFrmBranchWiseSummary IsNot Nothing Then
                        Call ProcessBranchSummaryEntityWiseDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 913
                    If ofrmCapitalManagement IsNot Nothing Then
                        Call ProcessCapitalManagementResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 937
                    If ofrmRiskReport IsNot Nothing Then
                        Call ProcessRiskReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 940
                    If ofrmCommodityRiskReport IsNot Nothing Then
                        Call ProcessCommodityRiskReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 948
                    If oFrmArbitrageReportVIII IsNot Nothing Then
                        Call ProcessArbitrageReportVIIIResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19167
                    If oFrmArbitrageReportIX IsNot Nothing Then
                        Call ProcessArbitrageReportIXResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 950
                    If oFrmExchangeWisePayInOutCashSegment IsNot Nothing Then
                        Call ProcessExchangeWisePayCashSegment(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 951
                    If oFrmExchangeWisePayInOutDerivativeSegment IsNot Nothing Then
                        Call ProcessExchangeWisePayDerivativeSegment(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 959
                    If oFrmAllSegmentM2MReport IsNot Nothing Then
                        Call ProcessAllSegmentM2MReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19527
                    If oFrmAllSegBODLiveMarginLimit IsNot Nothing Then
                        Call ProcessAllSegBODLiveMarginLimit(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19528
                    If oFrmAllSegBODLiveMarginLimitUpdation IsNot Nothing Then
                        Call ProcessAllSegBODLiveMarginLimitUpdate(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 960
                    If oFrmFOSummary IsNot Nothing Then
                        Call ProcessFOSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 974
                    If oFrmClientExposureReport IsNot Nothing Then
                        Call ProcessClientExposureReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 970
                    If oFrmClientWiseUncoveredReport IsNot Nothing Then
                        Call ProcessClientWiseUncoveredReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 972
                    If oFrmBranchORZoneWiseUncoveredReport IsNot Nothing Then
                        Call ProcessBranchOrZoneWiseUncoveredReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 973
                    If oFrmClientWiseScripWiseVarMgn IsNot Nothing Then
                        Call ProcessClientWiseScripWiseVarMgn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 975
                    If oFrmBranchWiseScripConcentrationReport IsNot Nothing Then
                        Call ProcessBranchWiseScripConcentrationReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19290
                    If ofrmScripConcentration IsNot Nothing Then
                        Call ProcessScripConcentrationReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19369
                    If oFrmVenScripConcReport IsNot Nothing Then
                        Call ProcessVenScripConcReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every 906 reply, as is
                ' processNetPositionSymbolWise for 949.
                Case 906
                    Call ProcessLastTradeTime(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 949
                    processNetPositionSymbolWise(Bytes2Process)
                    g_LastKeyPressAt = Now

                Case 945
                    If ofrmNSEMCXSummary IsNot Nothing Then
                        Call ProcessNSEMCXSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19323
                    If ofrmNSEBSESummary IsNot Nothing Then
                        Call ProcessNSEBSESummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 944
                    If ofrmNSEMCXSummary IsNot Nothing Then
                        Call ProcessNSEMCXSummaryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19324
                    If ofrmNSEBSESummary IsNot Nothing Then
                        Call ProcessNSEBSESummaryDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 956
                    If ofrmRiskObservation IsNot Nothing Then
                        Call ProcessClientReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 967
                    If oFrmZoneRemarks IsNot Nothing Then
                        Call ProcessGetZoneRemarks(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 18014
                    If oFrmM2MBSEFnoSummaryV IsNot Nothing Then
                        Call ProcessFNOM2MBSESummaryVDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19233
                    If oFrmDGCXSummaryI IsNot Nothing Then
                        Call ProcessDGCXSUMMARYREPORTDETAILS(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19153
                    If oFrmTradedBanComm IsNot Nothing Then
                        Call ProcessTradedBanCommResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19154
                    If oFrmBanCommTrades IsNot Nothing Then
                        Call ProcessBanCommTradesResponse(Bytes2Process)

                    End If
                    g_LastKeyPressAt = Now
                Case 19155
                    If oFrmBanCommSummary IsNot Nothing Then
                        Call ProcessBanCommSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19219
                    If ofrmLiveMargin IsNot Nothing Then
                        Call ProcessLiveMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19353
                    If ofrmMcxLiveMargin IsNot Nothing Then
                        Call ProcessMCXLiveMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19354
                    If ofrmNcdexLiveMargin IsNot Nothing Then
                        Call ProcessNcdexLiveMarginResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19261
                    If ofrmDailyAlerts IsNot Nothing Then
                        Call Processdailyalerts(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19221
                    If g_ofrmOfflineOrders IsNot Nothing Then
                        Call ProcessOfflineOrdersResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The timestamp is set before the handler runs, unlike every other branch. So an
                ' exception in ProcessDorlalixdualreq still leaves activity recorded. No form
                ' check is made.
                Case 19248

                    g_LastKeyPressAt = Now
                    ProcessDorlalixdualreq(Bytes2Process)
                Case 19249
                    ' This handler also receives iMsgCode.
                    If oFrmDorlalixDueReport IsNot Nothing Then
                        Call ProcessDorlalixdualrequpper(Bytes2Process, iMsgCode)
                    End If
                    g_LastKeyPressAt = Now
                ' This branch leaves g_LastKeyPressAt unchanged.
                Case 19225
                    If oFrmbanscrippro IsNot Nothing Then
                        Call ProcessScripProDetailsResponse(Bytes2Process)
                    End If

                ' The handler takes no bytes, so the contents of this reply are not passed on. The
                ' timestamp is updated only inside the If. A 19228 reply that arrives while the
                ' offline window is closed is therefore not counted as activity.
                Case 19228
                    If ofrmMCXAllPosnNewoffline IsNot Nothing Then
                        Call Processofflineupdate()
                        g_LastKeyPressAt = Now
                    End If


                Case 19240
                    If ofrmScripAnalysis IsNot Nothing Then
                        Call ProcessScripAnalysisResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19241
                    If ofrmScripAnalysis IsNot Nothing Then
                        Call ProcessScripAnalysisDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19250
                    If oFrmMarginShortfallReply IsNot Nothing Then
                        Call ProcessMarginShortfallReplyResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes 19251 and 19252 leave g_LastKeyPressAt unchanged. So do 19254, 19255,
                ' 19256, 19273, 19282 and 19307 below.
                Case 19251
                    If oFrmChequeDetails IsNot Nothing Then
                        Call ProcessChequeDetailsResponse(Bytes2Process)
                    End If

                Case 19252
                    If oFrmChequeDetails IsNot Nothing Then
                        Call ProcessSaveChequeDetailsResponse(Bytes2Process)
                    End If


                Case 19254
                    If oFrmFnom2msummaryVNew IsNot Nothing Then
                        Call ProcessM2MFnoSummaryVNew(Bytes2Process)
                    End If
                Case 19255
                    If ofrmIpstaClientpositionWithBODNew IsNot Nothing Then
                        Call ProcessIpstaClPosnBODResponse(Bytes2Process)
                    End If
                Case 19256
                    If ofrmIpstaAllPosn IsNot Nothing Then
                        Call ProcessIpstaAlClientsPosn(Bytes2Process)
                    End If
                Case 19273
                    If ofrmTradesDataNew IsNot Nothing Then
                        Call ProcessTradesDataNew(Bytes2Process)
                    End If
                Case 19277
                    If oFrmRelHoldingReport IsNot Nothing Then
                        Call ProcessRelianceHoldingReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19279
                    If oFrmRelBOReport IsNot Nothing Then
                        Call ProcessRelianceBOReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19278
                    If oFrmRelCOReport IsNot Nothing Then
                        Call ProcessReliancecoReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19280
                    If oFrmRelPositionConversionReport IsNot Nothing Then
                        Call ProcessReliancePositionconversionReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19281
                    If ofrmTicker IsNot Nothing Then
                        Call ProcessTickerSound(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19282
                    If ofrmCustomerLastTrade IsNot Nothing Then
                        Call ProcessCustomerLastTrade(Bytes2Process)
                    End If
                Case 19307
                    If ofrmCustomerLastTrade IsNot Nothing Then
                        Call ProcessCustomerLastTradeAnalysis(Bytes2Process)
                    End If
                Case 19283
                    If ofrmMTMReportSummary IsNot Nothing Then
                        Call ProcessMTMReportSummary(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This check also tests IsDisposed. A form whose variable is still set after it
                ' has been closed is skipped here. Most branches test only for Nothing. Code 19285
                ' below does the same.
                Case 19284
                    If ofrmNseFnoSummaryNew IsNot Nothing AndAlso ofrmNseFnoSummaryNew.IsDisposed = False Then
                        Call ProcessNseFnoSummaryNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19285
                    If ofrmOverallCashSummaryNew IsNot Nothing AndAlso ofrmOverallCashSummaryNew.IsDisposed = False Then
                        Call ProcessOverallCashSummaryNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19294
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexFile(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19296
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexFile1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19295
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexAnalysis(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19303
                    If oFrmCombineMarginReport IsNot Nothing Then
                        Call ProcessCombineMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19345
                    If ofrmCombineMargin2 IsNot Nothing Then
                        Call ProcessCombineMarginReport2(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19308
                    If g_ofrmUnpledgereportI IsNot Nothing Then
                        Call ProcessUnPledgeReportIReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19309
                    If g_ofrmUnpledgereportI IsNot Nothing Then
                        Call ProcessUnPledgeReportDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19313
                    If g_ofrmPledgereportV IsNot Nothing Then
                        Call ProcessPledgeReportV(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19319
                    If g_ofrmPledgereportV IsNot Nothing Then
                        Call ProcessPledgeReportStatus(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19320
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexStatus(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19325
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexM2M(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19352
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessPriviNexM2M1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19328
                    If oFrmOpenInterestComm IsNot Nothing Then
                        Call ProcessCommOpenInterest(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19364
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessDownloadMTMFiles(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19365
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessDownloadReverseFiles(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19329
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessMaalFile(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19330
                    If oFrmJMRiskReport IsNot Nothing Then
                        Call ProcessJMRiskReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19331
                    If ofrmTradeFile IsNot Nothing Then
                        Call ProcessClientRemark(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19332
                    If oFrmCommCombinedTurnOver IsNot Nothing Then
                        Call ProcessCommScrips(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19337
                    If oFrmCommCombinedTurnOver IsNot Nothing Then
                        Call ProcessCommExpiry(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19335
                    If ofrmRiskObserv IsNot Nothing Then
                        Call ProcessRiskHeaders(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19336
                    If ofrmRiskObserv IsNot Nothing Then
                        Call ProcessRiskObservation1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19338
                    If ofrmCustomerLastTrade IsNot Nothing Then
                        Call ProcessCustomerTrade(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19339
                    If oFrmAgeingReport IsNot Nothing Then
                        Call ProcessLedgerBalDate(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19341
                    If ofrmCircuitObservation IsNot Nothing Then
                        Call ProcessParamResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19343
                    If ofrmGlobalSurveillance IsNot Nothing Then
                        Call ProcessGlobalSurvDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19348
                    If ofrmMeltelorRMS IsNot Nothing Then
                        Call ProcessMeltelorRMSDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19472
                    If oFrmUserDefinedReport IsNot Nothing Then
                        Call ProcessDispDT(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19349
                    If ofrmDebitClientTrading IsNot Nothing Then
                        Call ProcessDebitClientTrading(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19350
                    If ofrmDebitClientTrading IsNot Nothing Then
                        Call ProcessDebitClientTradingDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19361
                    If ofrmNBFCReport IsNot Nothing Then
                        Call ProcessNBFCReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19383
                    If ofrmPledgeReportNew IsNot Nothing Then
                        Call ProcessPledgeReportNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19384
                    If ofrmPledgeReportNew IsNot Nothing Then
                        Call ProcessPledgeReportNewDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19366
                    If ofrmVenClientPosn IsNot Nothing Then
                        Call ProcessVenClientPosn(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' From here to the 20010 branch, no case updates g_LastKeyPressAt. Replies with
                ' these codes are processed without counting as activity.
                Case 19368
                    If oFrmNewMTMReport IsNot Nothing Then
                        Call ProcessNewMTMReport(Bytes2Process)
                    End If
                Case 20001
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessCashMTM1Report(Bytes2Process)
                    End If
                Case 20002
                    If ofrmPriviNexNew IsNot Nothing Then
                        Call ProcessCashMTM2Report(Bytes2Process)
                    End If
                ' The handler runs when either the online risk monitor or the double-grid window
                ' is open. Code 20010 below feeds only the double-grid window.
                Case 20003
                    If oFrmOnlineRiskMonitor IsNot Nothing OrElse oFrmORSDoubleGrid IsNot Nothing Then
                        Call ProcessOnlineRiskMonitor(Bytes2Process)
                    End If
                Case 20004
                    If oFrmPledgeHistory IsNot Nothing Then
                        Call ProcessPledgeHistory(Bytes2Process)
                    End If
                Case 20005
                    If oFrmPledgeHistory IsNot Nothing Then
                        Call ProcessPledgeHistDates(Bytes2Process)
                    End If
                Case 20006
                    If oFrmOnlineRiskMonitorFamily IsNot Nothing Then
                        Call ProcessOnlineRiskMonitorFamily(Bytes2Process)
                    End If
                Case 20007
                    If oFrmCommITMOTM IsNot Nothing Then
                        Call ProcessCommITMOTM(Bytes2Process)
                    End If
                Case 19427
                    If oFrmDealMoneyReport IsNot Nothing Then
                        Call ProcessDealMoneyReport(Bytes2Process)
                    End If
                Case 19525
                    If ofrmBlockingUnBlockingFileCreation IsNot Nothing Then
                        Call ProcessBlockingUnBlockingFileCreation(Bytes2Process)
                    End If
                Case 19526
                    If ofrmBlockingUnBlockingFileCreation IsNot Nothing Then
                        Call ProcessBlockingUnBlockingFileCreationStatus(Bytes2Process)
                    End If
                Case 19455
                    If oFrmReport1 IsNot Nothing Then
                        Call ProcessReport1(Bytes2Process)
                    End If
                Case 19456
                    If oFrmReport2 IsNot Nothing Then
                        Call ProcessReport2(Bytes2Process)
                    End If
                Case 19468
                    If oFrmReport5 IsNot Nothing Then
                        Call ProcessReport5(Bytes2Process)
                    End If
                Case 19471
                    If oFrmReport6 IsNot Nothing Then
                        Call Processreport6(Bytes2Process)
                    End If
                Case 19489
                    If oFrmReport7 IsNot Nothing Then
                        Call ProcessReport7(Bytes2Process)
                    End If
                Case 19490
                    If oFrmReport7 IsNot Nothing Then
                        Call ProcessReport7Combo(Bytes2Process)
                    End If
                Case 19444
                    If oFrmQuavetixreport IsNot Nothing Then
                        Call ProcessQuavetixreport(Bytes2Process)
                    End If
                Case 19428
                    If oFrmScripwiseClientPosition IsNot Nothing Then
                        Call ProcessScripwiseClientPosition(Bytes2Process)
                    End If
                Case 20010
                    If oFrmORSDoubleGrid IsNot Nothing Then
                        Call ProcessOnlineRiskMonitorDetails(Bytes2Process)
                    End If
                Case 19467
                    If ofrmReport4 IsNot Nothing Then
                        Call Processreport4(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19469
                    If ofrmReport4 IsNot Nothing Then
                        Call Processreport4Details1(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19470
                    If ofrmReport4 IsNot Nothing Then
                        Call Processreport4details2(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19481
                    If oFrmHedgeReport IsNot Nothing Then
                        Call ProcessHedgeReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19491
                    If oFrmHedgeReportCur IsNot Nothing Then
                        Call ProcessHedgeReportCur(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' The handler name carries its suffix as it stands. The code gates on
                ' oFrmCombinedReport_Escorts.
                Case 19493
                    If oFrmCombinedReport_Escorts IsNot Nothing Then
                        Call ProcessCombinedReport_Escorts(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19483
                    If oFrmCashMarginReport IsNot Nothing Then
                        Call ProcessCashMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Exactly one handler runs for every 19492 reply. ProcessViewNotification is used
                ' when the view form is open and its menu item is disabled.
                ' ProcessViewNotificationAutoForm is used otherwise, including when the form is
                ' Nothing. AndAlso means the menu item is read only when the form exists.
                Case 19492
                    If oFrmViewNotification IsNot Nothing AndAlso g_objMDIMain.mnuHelp_ViewNotification.Enabled = False Then
                        Call ProcessViewNotification(Bytes2Process)
                    Else
                        Call ProcessViewNotificationAutoForm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' No form check is made. The handler is called for every 19494 reply.
                Case 19494
                    Call ProcessM2MNewT7Details(Bytes2Process)
                    g_LastKeyPressAt = Now
                Case 19495
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessGetNSEASNGSMGroupNamesResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19504
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessGetSegmentASMGSMReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19496
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessNSEASMGSMReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19497
                    If ofrmNSEASMGSMReport IsNot Nothing Then
                        Call ProcessNSEASMGSMReportDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19498
                    If ofrmClientWiseScripWiseLongShort IsNot Nothing Then
                        Call ProcessClientWiseScripWiseLongShortResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19499
                    If ofrmClientWiseScripWiseLongShort IsNot Nothing Then
                        Call ProcessClientWiseScripWiseLongShortDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19482
                    If ofrmclientDetails IsNot Nothing Then
                        Call ProcessClientDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19500
                    If oFrmPeakMarginReport IsNot Nothing Then
                        Call ProcessPeakMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19515
                    If oFrmCashPeakMarginReport IsNot Nothing Then
                        Call ProcessCashPeakMarginReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19502
                    If ofrmCASHNONCASHReport IsNot Nothing Then
                        Call ProcessCASHNONCASHREPORTResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19503
                    If ofrmCASHNONCASHReport IsNot Nothing Then
                        Call ProcessCASHNONCASHDetailsReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19505
                    If ofrmVENMARGINSHORTFALLNEWReport IsNot Nothing Then
                        Call ProcessVenMarginShortFallNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19506
                    If ofrmTurnoverData_NewReport IsNot Nothing Then
                        Call ProcessTurnOverNewReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19507
                    If ofrmPaytmOnlineRiskReport IsNot Nothing Then
                        Call ProcessPaytmOnlineRiskReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19508
                    If ofrmPaytmOnlineRiskReport IsNot Nothing Then
                        Call ProcessPaytmOnlineRiskReportDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19509
                    If ofrmMarginCollateralSummary IsNot Nothing Then
                        Call ProcessMarginCollateralSummaryResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19510
                    If ofrmMarginCollateralSummary IsNot Nothing Then
                        Call ProcessMarginCollateralSummaryDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Same pattern as 19492. The dedicated handler is used only when
                ' oFrmMgnViewNotification is open and the live margin utilization menu item is
                ' disabled. Every other 19511 reply goes to the auto-form handler.
                Case 19511
                    If oFrmMgnViewNotification IsNot Nothing AndAlso g_objMDIMain.mnuMarginReports_LiveMgnUtilization.Enabled = False Then
                        Call ProcessMarginUtilizationReport(Bytes2Process)
                    Else
                        Call ProcessMarginUtilizationReportAutoForm(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now

                Case 19512
                    If ofrmRelianceClientRefNoReport IsNot Nothing Then
                        Call ProcessRelianceClientRefNoReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19513
                    If ofrmScripWisePhysicalDeliveryReport IsNot Nothing Then
                        Call ProcessScripWisePhysicalDeliveryReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19514
                    If ofrmScripWisePhysicalDeliveryReport IsNot Nothing Then
                        Call ProcessScripWisePhysicalDeliveryReportDetailsResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19516
                    If ofrmCombinePeakMgnReport IsNot Nothing Then
                        Call ProcessCombinePeakMgnReportResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19517
                    If ofrmCombinePeakMgnReport IsNot Nothing Then
                        Call ProcessCombinePeakMgnReportResponseDetails(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19518
                    If ofrmPaytmOnlineRiskReportNew IsNot Nothing Then
                        Call ProcessPaytmOnlineRiskReportNew(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This reply is gated on the same form that codes 35 and 49 feed.
                Case 19519
                    If oFrmArbitrageReport1 IsNot Nothing Then
                        Call ProcessArbitrageReport1File(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19520
                    If oFrmFileUploadStatus IsNot Nothing Then
                        Call ProcessFileUploadStatusResponse(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                Case 19522
                    If ofrmLongShortRollOverReport IsNot Nothing Then
                        Call ProcessLongShortRollOverReport(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' This is the only four-digit code below 7778 besides the 2000-series pairs. It is
                ' gated on ofrmFundUtilization.
                Case 5510
                    If ofrmFundUtilization IsNot Nothing Then
                        Call ProcessClientRemarkSegments(Bytes2Process)
                    End If
                    g_LastKeyPressAt = Now
                ' Codes not listed above do not update g_LastKeyPressAt. A report window that asked
                ' under the code gets the reply; they still fall through to CombinedReportHawkEye.
                Case Else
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
