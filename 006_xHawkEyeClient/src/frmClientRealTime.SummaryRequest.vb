' Turns the form's current report view into a request to the server. One Select Case on ReportView
' picks a message code and, for most views, a ClientPosnRequest payload carrying the trimmed login
' ID from GetLoginIDForDataReq, then passes both to SendData2Server. Around each send,
' UpdateTitleStartRequest usually runs first and ShowActivity writes a time-stamped line
' afterwards, though some arms skip one or both steps. Whole groups of views are handed to shared
' helpers such as MarginReportsDataRequest, TradesDataRequest or ClientDataRequest, and some views
' go through ShowAllCheckChanged, so the chkShowAll box and the client type can decide the path.
' Once the Select finishes without an exception or early exit, SendRequest4MyReports runs; any
' exception resets the cursor and is logged rather than rethrown.
#Region " Imports "

Imports UTIL.mdlLog

Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.IStructures
Imports xHawkEyeStructures.mdlStructures.enmOMNE


Imports C1.Win.C1FlexGrid

Imports xHawkEyeClient.mdlRes_ClientCommon
Imports xHawkEyeClient.mdlCommon
Imports System.Drawing
Imports System.Windows.Forms.DialogResult
Imports System.Windows.Forms

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports xCommonStruct.mdlStructures1.MessageCodes


#End Region

Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

#Region " Public Methods "

#Region " Send Summary Request "

    ''' <summary>
    ''' Sends the request for whichever report ReportView names when it is called, so the view must
    ''' be set beforehand; it alone selects the arm. Nothing is returned, and no reply is awaited
    ''' here: each arm only sends or delegates. The closing SendRequest4MyReports call follows every
    ''' arm except the TMReport early exit and any arm that throws.
    ''' </summary>
    Public Sub SendSummaryRquest()
        ' Everything runs inside one Try. A failure in any arm lands in the Catch below and skips
        ' SendRequest4MyReports. That includes a NullReferenceException from calling Trim on a
        ' Nothing login ID.
        Try
            ' Only one arm runs per call. Case Else takes every view not listed, so moving a view
            ' into or out of a Case list changes which path it follows.
            Select Case ReportView
                Case eReportViewType.ArbitrageAllSegmentPos
                    UpdateTitleStartRequest()
                    ' The arbitrage and branch-obligation arms use the SendData2Server overload
                    ' that takes only a message code and -1, so no ClientPosnRequest is built for
                    ' them.
                    SendData2Server(LoadArbitrageAllSegmentPosition, -1)
                    ' The activity text starts with Now.TimeOfDay.ToString(), which includes
                    ' fractional seconds when present, e.g. "14:05:09.1234567:  Arbitrage All
                    ' Segment Position ".
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Arbitrage All Segment Position ", False, False)

                Case eReportViewType.ArbitrageReport2
                    UpdateTitleStartRequest()
                    SendData2Server(LoadArbitrageRptRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Arbitrage Report II Request", False, False)

                Case eReportViewType.TotalCtclArbitrageReport
                    UpdateTitleStartRequest()
                    SendData2Server(LoadTotalCtclArbitrageRptRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Arbitrage Report II Request", False, False)

                Case eReportViewType.BranchObligation
                    UpdateTitleStartRequest()
                    SendData2Server(LoadBranchObligation, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Branch Obligation Request", False, False)

                Case eReportViewType.ClientObligation
                    ' Client obligation and client account view share SendRequestforReport; this
                    ' arm adds no title update or activity line of its own.
                    SendRequestforReport()

                Case eReportViewType.ClientAccountView
                    SendRequestforReport()

                Case eReportViewType.McxTurnOver
                    ' The plain turnover arms build the payload inline with a With initializer
                    ' and, unlike most arms, send without calling UpdateTitleStartRequest first.
                    SendData2Server(New ClientPosnRequest() With {.LoginID = GetLoginIDForDataReq.Trim()}, LoadMcxTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": MCX Turn-Over Request", False, False)

                Case eReportViewType.TmMcxTurnOver
                    SendData2Server(New ClientPosnRequest() With {.LoginID = GetLoginIDForDataReq.Trim()}, LoadTmMcxTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": TM MCX Turn-Over Request", False, False)

                Case eReportViewType.SPOTTurnOver
                    SendData2Server(New ClientPosnRequest() With {.LoginID = GetLoginIDForDataReq.Trim()}, LoadSPOTTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": SPOT Turn-Over Request", False, False)

                Case eReportViewType.CtclCommodityExchangeTurnOver
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    ' In VB, <> on strings treats Nothing as equal to "", so a Nothing sClientCode
                    ' takes the Else branch and BranchCode goes out as "" rather than Nothing. Any
                    ' other code is copied untrimmed, and it travels in BranchCode, not
                    ' ClientCode.
                    If sClientCode <> "" Then
                        oPositionStruct.BranchCode = sClientCode
                    Else
                        oPositionStruct.BranchCode = ""
                    End If
                    SendData2Server(oPositionStruct, LoadCommodityExchangeWise, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Combined Commodity Turn-Over Request", False, False)

                Case eReportViewType.NcdexTurnOver
                    SendData2Server(New ClientPosnRequest() With {.LoginID = GetLoginIDForDataReq.Trim()}, LoadNcdexTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": NCDEX Turn-Over Request", False, False)

                Case eReportViewType.TmNcdexTurnOver
                    SendData2Server(New ClientPosnRequest() With {.LoginID = GetLoginIDForDataReq.Trim()}, LoadTmNcdexTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": TM NCDEX Turn-Over Request", False, False)

                Case eReportViewType.BranchMCXCashTurnOver
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    ' The branch-wise cash turnover arms differ from the plain turnover arms above
                    ' only in calling UpdateTitleStartRequest before sending.
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadBranchMCXCashTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Branch Wise MCX Cash Turn-Over Request", False, False)

                Case eReportViewType.BranchNCDEXCashTurnOver
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadBranchNCDEXCashTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Branch Wise NCDEX Cash Turn-Over Request", False, False)

                Case eReportViewType.BranchMXNCCashTurnOver
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadBranchMXNCCashTurnOver, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Branch Wise MCX NCDEX Combined Cash Turn-Over Request", False, False)

                Case eReportViewType.CashProfitLoss
                    ' For the three profit-loss views, ShowAllCheckChanged takes over only when
                    ' the trimmed client type is "VEN" and the show-all box is visible. If the box
                    ' is hidden, or the client type differs, the direct request below is sent.
                    If g_sClientType.Trim() = "VEN" AndAlso chkShowAll.Visible Then
                        ShowAllCheckChanged()
                    Else
                        Dim oPositionStruct As New ClientPosnRequest()
                        oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                        ' 0 - 1 evaluates to -1, so DataWithZero is sent as -1 for the profit-loss
                        ' requests. Most other arms leave the field at its default, and TMReport
                        ' sets 3.
                        oPositionStruct.DataWithZero = 0 - 1
                        UpdateTitleStartRequest()
                        SendData2Server(oPositionStruct, LoadCashProfitLoss, -1)
                        ShowActivity(Now.TimeOfDay.ToString() & ": Cash Profit-Loss Request", False, False)
                    End If

                Case eReportViewType.FnoProfitLoss
                    If g_sClientType.Trim() = "VEN" AndAlso chkShowAll.Visible Then
                        ShowAllCheckChanged()
                    Else
                        Dim oPositionStruct As New ClientPosnRequest()
                        oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                        oPositionStruct.DataWithZero = 0 - 1
                        UpdateTitleStartRequest()
                        SendData2Server(oPositionStruct, LoadFnoProfitLoss, -1)
                        ShowActivity(Now.TimeOfDay.ToString() & ": FNO Profit-Loss Request", False, False)
                    End If

                ' Same VEN and show-all split as the cash arm; only the message code
                ' LoadCombinedCash and the activity text differ.
                Case eReportViewType.CombinedCashPNL
                    If g_sClientType.Trim() = "VEN" AndAlso chkShowAll.Visible Then
                        ShowAllCheckChanged()
                    Else
                        Dim oPositionStruct As New ClientPosnRequest()
                        oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                        oPositionStruct.DataWithZero = 0 - 1
                        UpdateTitleStartRequest()
                        SendData2Server(oPositionStruct, LoadCombinedCash, -1)
                        ShowActivity(Now.TimeOfDay.ToString() & ": Combined (Cash+FNO) Profit-Loss Request", False, False)
                    End If

                Case eReportViewType.MarketPositionMCDX
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadMarketPositionMCDXRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Market Position (MCX) Request", False, False)

                Case eReportViewType.MarketPositionNCDX
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadMarketPositionNCDXRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Market Position (NCDEX) Request", False, False)

                Case eReportViewType.RequestTradedBanScrip
                    ' Unchecking chkShowAll first means any handler tied to a change of that box
                    ' runs before the request is built. If the box is already unchecked, nothing
                    ' changes.
                    chkShowAll.Checked = False
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadTradeBanScripReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Traded Ban Securities Request", False, False)

                Case eReportViewType.CombinedReqTradedBanScrip
                    chkShowAll.Checked = False
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadTradedMcxSxBanScrip, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Traded MCX-SX Ban Securities Request", False, False)

                Case eReportViewType.RequestBanScrip
                    ' Unlike the traded ban-scrip arms above, the ban-scrip trade arms leave
                    ' chkShowAll as it is.
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadBanScripReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Ban Securities Trades Request", False, False)

                Case eReportViewType.CombinedBanScripRequest
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadMcxSxBanScripRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  MCX-SX Ban Securities Trades Request", False, False)

                Case eReportViewType.RequestbanScripTradeSale
                    ' Both sale views are requested only through ShowAllCheckChanged, whatever the
                    ' client type or box state.
                    ShowAllCheckChanged()
                Case eReportViewType.RequestBseTradeBanScripTradeSale
                    ShowAllCheckChanged()

                Case eReportViewType.RequestIlliquidScrip
                    chkShowAll.Checked = False
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadRequestIlliquidScrip, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Traded BSE Illiquid Scrips Request", False, False)

                Case eReportViewType.IlliRequestNseScripReq
                    chkShowAll.Checked = False
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadTradedMcxSxIlliquidScrip, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Traded NSE Illiquid Scrips Request", False, False)

                Case eReportViewType.RequestMCXSXIlliquidScrip
                    chkShowAll.Checked = False
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq().Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadRequestMCXSXIlliquidScrip, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Traded MCX-SX Illiquid Scrips Request", False, False)

                Case eReportViewType.BOD
                    ' The BOD and exchange-add arms send a bare message code with -1 after
                    ' updating the title, and write no ShowActivity line.
                    UpdateTitleStartRequest()
                    SendData2Server(LoadBODRequest, -1)

                Case eReportViewType.BSEAdd
                    UpdateTitleStartRequest()
                    SendData2Server(LoadBSERequest, -1)

                Case eReportViewType.DSEAdd
                    UpdateTitleStartRequest()
                    SendData2Server(LoadDSERequest, -1)

                Case eReportViewType.CseAdd
                    UpdateTitleStartRequest()
                    SendData2Server(LoadCSERequest, -1)

                Case eReportViewType.ASECAdd
                    UpdateTitleStartRequest()
                    SendData2Server(LoadASECRequest, -1)

                Case eReportViewType.AllPosnBOD
                    Dim oPositionStruct As New ClientPosnRequest()
                    ' ClientCode is set to "" explicitly, so the field goes out empty rather than
                    ' at whatever default the structure holds; the login ID is the only other
                    ' field filled.
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadAllClientPositionBODRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  All Client Position BOD Request ", False, False)

                Case eReportViewType.TerminalWise
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadTerminalWise, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Terminal Wise NSE-SX Summary Request ", False, False)

                Case eReportViewType.NseSxSummary
                    Dim oPositionStruct As New ClientPosnRequest()
                    ' The summary arms leave ClientCode unset, unlike the BOD and terminal-wise
                    ' arms on either side of them.
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadNseSx, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  NSE-SX Summary Request ", False, False)

                Case eReportViewType.AllMcxPosnBOD
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadMcxAllClientPositionBODRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  MCX All Client Position BOD Request ", False, False)

                Case eReportViewType.McxTradeWiseSummary
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadMcxTerminalWiseSummaryReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Terminal Wise MCX Summary Request ", False, False)

                Case eReportViewType.McxSummary
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    ' No arm routes this code: its reply comes back to the window that asked.
                    RememberReportAsker(LoadMcxSummaryReq, Me)
                    ' The asker is recorded before the send, so the record is already in place by
                    ' the time any reply to LoadMcxSummaryReq is handled.
                    SendData2Server(oPositionStruct, LoadMcxSummaryReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  MCX Summary Request ", False, False)

                Case eReportViewType.AllNcdxPosnBOD
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadNcdxAllClientPositionBODRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  NCDEX All Client Position BOD Request ", False, False)

                Case eReportViewType.NcdxTradeWiseSummary
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadNcdxTerminalWiseSummaryReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Terminal Wise NCDEX Summary Request ", False, False)

                Case eReportViewType.NcdxSummary
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadNcdxSxSummaryReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  NCDEX Summary Request ", False, False)

                Case eReportViewType.CSPosnAdd
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadCSPosn, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  MCX Summary Request ", False, False)

                Case eReportViewType.GroupExpRequest
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadGroupReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Combined Commodity Summary Request ", False, False)

                Case eReportViewType.GroupExpMcxAndNcdRequest
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadGroupMcxAndNcdReq, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  Combined Commodity Summary Request II", False, False)

                Case eReportViewType.RMSGeneralMessage
                    ' RMS general message and intraday MTM send a bare message code with neither a
                    ' title update nor an activity line.
                    SendData2Server(LoadRMSMessageReq, -1)

                Case eReportViewType.IntradayMtmReq
                    SendData2Server(INTRADAYMTMREQ, -1)

                Case eReportViewType.DayEndMargin
                    UpdateTitleStartRequest()
                    ' Day-end margin uses the ClientReq structure and its Loginid field instead of
                    ' ClientPosnRequest, so its payload shape differs from the other
                    ' payload-carrying arms here.
                    Dim oreq As New ClientReq() With {.Loginid = GetLoginIDForDataReq.Trim()}
                    SendData2Server(oreq, DAYENDMARGINREPORT, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ": Day End Margin Report", False, False)

                Case eReportViewType.BseAllClientPosnBOD
                    ' The MCX-SX arms repeat the BOD, terminal-wise and summary pattern used for
                    ' NSE-SX, MCX and NCDEX, each with its own message code.
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadBseSxAllClientPositionBODRequest, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  MCX-SX All Client Position BOD Request ", False, False)

                Case eReportViewType.BSETerminalWise
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.ClientCode = ""
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadBseSxTerminalWise, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  MCX-SX Terminal Wise Summary Request ", False, False)

                Case eReportViewType.BseSxSummary
                    Dim oPositionStruct As New ClientPosnRequest()
                    oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                    UpdateTitleStartRequest()
                    SendData2Server(oPositionStruct, LoadBseSxSummary, -1)
                    ShowActivity(Now.TimeOfDay.ToString() & ":  MCX-SX Summary Request ", False, False)

                Case eReportViewType.TMReport
                    ' If the TM report window was never created or has been closed, the method
                    ' returns at once. This Exit Sub also skips SendRequest4MyReports, and it is
                    ' the only early exit in the method.
                    If oFrmTMReport Is Nothing OrElse oFrmTMReport.IsDisposed Then
                        Exit Sub
                    End If
                    If oFrmTMReport IsNot Nothing Then
                        Dim oPositionStruct As New ClientPosnRequest()
                        oPositionStruct.LoginID = GetLoginIDForDataReq.Trim()
                        ' DataWithZero is 3 for the TM report, against -1 for the profit-loss
                        ' arms.
                        oPositionStruct.DataWithZero = 3
                        UpdateTitleStartRequest()
                        ' No arm routes this code: its reply comes back to the window that asked.
                        RememberReportAsker(LoadTMData, Me)
                        ' When SendData2Server reports success, the grid is cut back to its fixed
                        ' rows, row 1 loses its custom style and its first cell is set to "TOTAL".
                        ' Row 1 must still exist after trimming, so the grid needs at least two
                        ' fixed rows; with fewer, the index throws and the Catch logs it.
                        If SendData2Server(oPositionStruct, LoadTMData, -1) Then
                            c1fgClientRealTime.Rows.Count = c1fgClientRealTime.Rows.Fixed
                            c1fgClientRealTime.Rows(1).Clear(ClearFlags.Style)
                            c1fgClientRealTime(1, 0) = "TOTAL"
                        End If
                        ' The activity line is written whether or not the send succeeded; only the
                        ' grid reset depends on the result.
                        ShowActivity(Now.TimeOfDay.ToString() & ":  TM Report Request", False, False)
                    End If

                Case eReportViewType.OutStanding, eReportViewType.OutStandingDate, eReportViewType.OutStandingMCX_NCDX, eReportViewType.OutStandingDateMCX_NCDX, eReportViewType.OutStandingNSE_BSE, _
                     eReportViewType.CashReport, eReportViewType.CashDate, eReportViewType.FNOReport, eReportViewType.FNODate, eReportViewType.NetReport, _
                     eReportViewType.NetDate, eReportViewType.CollateralReport, eReportViewType.CollateralDate, eReportViewType.OutStandingOCTGL, eReportViewType.OutStandingDateOCTGL, eReportViewType.OutStandingNSDLNSE
                    ' All outstanding, cash, FNO, net and collateral views, with their date
                    ' variants, go through MarginReportsDataRequest. The arm adds no title or
                    ' activity step of its own.
                    MarginReportsDataRequest()

                Case eReportViewType.TodaySPAN, eReportViewType.TradeDate, eReportViewType.SettlementDate, eReportViewType.ImpactCostReport, eReportViewType.TradeSplitDetails, _
                     eReportViewType.StatePayin, eReportViewType.TodayExposure, eReportViewType.BhavcopyCommodity, eReportViewType.CollateralwisePayinMcxComm, eReportViewType.CollateralwiseFundPayinMCXSx, eReportViewType.TradeVersusMargin, _
                     eReportViewType.Trade_Sales_Report
                    ' Trade, settlement, SPAN and related views share TradesDataRequest. It
                    ' receives no argument, so any per-view choice it makes must come from form
                    ' state such as ReportView.
                    TradesDataRequest()

                Case eReportViewType.RCMBuyFundReport, eReportViewType.RCMBuyFundReportDetail, eReportViewType.RCMSellFundReportDetail, eReportViewType.RCMSellFundReport, eReportViewType.RcmMarketWatchHeatReport, eReportViewType.RcmNetObligation, eReportViewType.RcmLTPReport
                    ' The RCM fund, heat, obligation and LTP views share RCMTradesDataRequest,
                    ' also without arguments.
                    RCMTradesDataRequest()

                Case eReportViewType.Ledger, eReportViewType.ExchwiseLedger, eReportViewType.SegwiseLedger, eReportViewType.ScripwiseLedger, eReportViewType.ClientAccount, eReportViewType.DueFrmClientByExch, _
                    eReportViewType.DueToExchangeView, eReportViewType.DueToCompView, eReportViewType.AccountComSignature, eReportViewType.CasReport, eReportViewType.CashDateDeliveryReport, eReportViewType.FundReportOutstanding, _
                    eReportViewType.FundReportDate, eReportViewType.CashStockReport, eReportViewType.BillDetailReport, eReportViewType.PayoutObClawbackReport, eReportViewType.NcdxCollateralReport, eReportViewType.ClientRecoReport, _
                    eReportViewType.DirectDepositIntrestDividendReport, eReportViewType.DpOSreport, eReportViewType.DirectDepositIntrestDividendReport, eReportViewType.DpOSreport, eReportViewType.CombinedLedgerReport, eReportViewType.NseSxPriceShake, eReportViewType.BSEPriceShake
                    ' Ledger, due, deposit, reconciliation and price-shake views all go to
                    ' ClientDataRequest.
                    ClientDataRequest()

                Case eReportViewType.CapitalConversion, eReportViewType.MoneyDemat, eReportViewType.DematMoney, eReportViewType.ExpenseBook, eReportViewType.CollectionReport, eReportViewType.DebtorAging, eReportViewType.DebtorAgingDue2Other
                    ' Conversion, expense, collection and debtor-aging views share
                    ' MoreReportsDataRequest.
                    MoreReportsDataRequest()

                Case eReportViewType.AlertCircuitBreakerNseFoRoad
                    ' For the two road-alert views, ShowAllCheckChanged runs only while the box is
                    ' unchecked. With the box checked, this arm sends nothing and only
                    ' SendRequest4MyReports follows.
                    If Not chkShowAll.Checked Then
                        ShowAllCheckChanged()
                    End If

                Case eReportViewType.PnimReportRoad
                    If Not chkShowAll.Checked Then
                        ShowAllCheckChanged()
                    End If

                ' Unlisted views send the message code named like the view (SendViewRequest);
                ' MyReports is asked for by SendRequest4MyReports below.
                Case eReportViewType.MyReports
                ' The empty MyReports case keeps that view out of Case Else, so SendViewRequest is
                ' not called for it.
                Case Else
                    SendViewRequest()

            End Select

            ' Reached once per call after any arm that completes, including the empty MyReports
            ' case and arms that sent nothing.
            SendRequest4MyReports()

        Catch ex As Exception
            ' Whatever cursor an earlier step set is replaced by the default. The exception is
            ' then passed with this method's MethodBase to ErrorLog_Common and not rethrown, so
            ' callers never see the failure.
            Me.Cursor = Cursors.Default
            Dim oCurrentMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oCurrentMethodBase)
        End Try
    End Sub

#End Region

#End Region

End Class
End Namespace
