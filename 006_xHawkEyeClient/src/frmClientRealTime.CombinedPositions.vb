' Handles two context-menu clicks on the real-time report grid, each of which opens a linked
' report for the selected row. Each handler first checks validselect(). It then takes the key for
' the current ReportView from a grid column on row MouseRow, or from the client code text box.
' Next it either reuses a live, visible child form held in a form-level field, or creates a new
' MDI child, stores it in that field, copies the key into it and starts its data load. Report
' views not listed in a handler end the click with no action, and any exception goes to
' ErrorLog_Common instead of being rethrown.
Imports Microsoft.VisualBasic
Imports System
Imports System.Reflection

Imports xHawkEyeClient
Imports xHawkEyeClient.mdlRes_ClientCommon

Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Imports ClientServer
Imports xHawkeyeClientUtil
Imports System.Net.Mail
Imports UTIL.mdlLog

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the intraday combined cash plus FNO position report for the client on row MouseRow.
    ''' Most Case groups read the same ClientCode column. Groups differ where the column name or
    ''' source differs: ExchPosition and CL_TRDPosAva read "Client Code" with a space. Moving a view
    ''' between groups therefore changes which column is read.
    ''' </summary>
    Private Sub cmnuCLIntCombined_Click(sender As Object, e As EventArgs) Handles cmnuCLIntCombined.Click
        Try
            ' Every listed Case assigns selVal, and Case Else leaves before selVal is used, so the
            ' later Trim calls never see Nothing.
            Dim selVal As String = Nothing
            If (validselect()) Then

                Select Case ReportView
                    Case eReportViewType.GraceProfitTakenTrades, eReportViewType.Combined_CL_TradeReport, eReportViewType.GraceClosedTradeReport, eReportViewType.TradeReportBrokWise, eReportViewType.TradeReportIndivisual, eReportViewType.ClientCommPerVariations, eReportViewType.ClientConfirmedInterest, eReportViewType.RelClientAvlFunds, eReportViewType.ClientRelationWise, eReportViewType.ClientTradeVariations, eReportViewType.BrokerWisePhysicalTrades, eReportViewType.BrokerWiseDematOutFromClients, eReportViewType.BrokerWiseDematOutFromHO, eReportViewType.BrokerWiseDematInFromClients, eReportViewType.BrokerWiseDematInFromHO, eReportViewType.BrokerWiseTransactionReport, eReportViewType.BrokerWisePayInFromClient, eReportViewType.BrokerWisePayOutFromCompany, eReportViewType.BrokerWiseGRNAgainstPayOut, eReportViewType.BrokerWiseClientCreditsQtyNotTaken, eReportViewType.BrokerWiseClientCreditsAmountNotTaken, eReportViewType.BrokerWiseBankToBankTransfer, eReportViewType.BrokerWiseContractGeneration, eReportViewType.PayInNorms, eReportViewType.LedgerAndExposureMarginDetails, eReportViewType.CollateralClientWise, eReportViewType.AllClientCollateralAmountDetails, eReportViewType.ScripLogDeadline, eReportViewType.ROEBreach, eReportViewType.ClientWiseGraceDays, eReportViewType.TradeConfirmationReport
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.ClientAsset, eReportViewType.ContractGenerationBroker
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.ExchPosition
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("Client Code")).Trim

                    Case eReportViewType.Exc_posCollCommodityExcelReport, eReportViewType.Exc_PosFOWiseClExcelReport, eReportViewType.Exc_Position_Sa_Exch_Broker_Giveup_ClientWise, eReportViewType.Format_Sett_Hold_Qty_Giveup_NoautoJoin, eReportViewType.Exc_Position_Sett_Summ_Exchange
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.Exc_PosCollScripwiseExcelReport, eReportViewType.Exc_PosCollClientWiseExcelReport
                        ' These two collateral excel views pass a scrip name, not a client code,
                        ' into the combined window's client code box.
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("Scrip Name")).Trim
                    Case eReportViewType.Exc_PosCollSegScripwiseExcelReport, eReportViewType.Exc_PosCollActGrpExcelReport, eReportViewType.Exc_PosCollSegFNOProdWiseExcelReport, eReportViewType.Exc_PosCollUsancExpIntrinWiseFNOExcelReport, eReportViewType.Format_Sett_Hold_Qty_Giveup, eReportViewType.Exc_Position_No_Zero_Ha_Se, eReportViewType.Exc_Position_No_Zero_Ha_Se_Co_Ag, eReportViewType.Inv_FC_Securities_posCl, eReportViewType.Exc_Position_Ha_Se_I, eReportViewType.ClientPositionApponRevIntReal
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.FlatClients, eReportViewType.UCC_Devisonwise_No_Of_Clients, eReportViewType.BeforeRunnigClientPosition, eReportViewType.ClientPositionIntSimulation, eReportViewType.ClientPositionRealDetails
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.Exc_PosCollExcelReportGrpWise, eReportViewType.Exc_PosCollPayoutFromClientExcelReportGrpWise, eReportViewType.Exc_PosFOWiseClientGrpExcelReport, eReportViewType.Exc_posCollCommodityClientwiseExcelReport, eReportViewType.Exc_PosColl_FO_Sec_RelUp_ClExcelReport, eReportViewType.Exc_PosColl_FO_Sec_RelUp_OtExcelReport, eReportViewType.Exc_PosCollFOFutIndOptScripwiseExcelReportNSE, eReportViewType.Exc_PosCollFOFutStkOptScripwiseExcelReportNSE, eReportViewType.Exc_PosCollFOFutIndOptScripwiseExcelReportBSE, eReportViewType.Exc_PosCollFOFutStkOptScripwiseExcelReportBSE, eReportViewType.PayRecDetailsExpiryCriteria
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim

                    Case eReportViewType.PendingChequeReceive, eReportViewType.ClientLedgerReport, eReportViewType.UCCcodewisedetails, eReportViewType.ClientScripWiseBrokerage, eReportViewType.SearchUCC, eReportViewType.LedgerAddedReport, eReportViewType.ClientTransaction, eReportViewType.LostClietnProposedDisable
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.CL_TRDPosAva
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("Client Code")).Trim
                    Case eReportViewType.LostClientProposedLock
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.LostClientTemporaryDisable
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.ExchPositionConEntryInt, eReportViewType.ClientScripQty_No_of_Deals, eReportViewType.AllClientCredit, eReportViewType.AllClientCreditExchangeWise, eReportViewType.AllClientCreditGroupWise, eReportViewType.NSE_FIIPositionCL, eReportViewType.BSE_FIIPositionCL, eReportViewType.Vol_TO_Previous_DayWise_CLAccode, eReportViewType.CL_Collateral_DetailsWithLedg, eReportViewType.Activity_Group_Collateral_Equity, eReportViewType.Segment_Scrip_Collateral_Equity, eReportViewType.Bank_Transfer, eReportViewType.Holiday_Square_Up_Report, eReportViewType.ClientVariationNotReceivedOnEmailID, eReportViewType.EmailNotSend, eReportViewType.AllClientCreditTradewise
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.ClientSearch
                        ' ClientSearch grids carry the key in AccountCode rather than ClientCode.
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("AccountCode")).Trim

                    Case eReportViewType.LogtimeExec
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.ClientAlertTimeDetails
                        ' ClientAlertTimeDetails grids carry the key in AccCode.
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("AccCode")).Trim

                    Case eReportViewType.ClientDetailedAlerts, eReportViewType.InvFCSecuritiesbrokwise
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ClientCode")).Trim
                    Case eReportViewType.ClientNetLimit, eReportViewType.Comm_Payable_AccT_ClieWise, eReportViewType.LedgerAndExposureMarginDetailsEmailSent, eReportViewType.Exc_Position_Sett_Summ_Custodian
                        ' These four views take the code already typed in this form's own
                        ' xtbClientCode box, so the selected row plays no part in the value for
                        ' them.
                        selVal = xtbClientCode.Text

                    Case Else
                        ' Report views not named above end the click without opening anything.
                        Exit Sub
                End Select

                ' Reuse path: an existing combined window that is neither disposed nor hidden gets
                ' the new code and is reloaded through its btnRetrive_Click, called with this
                ' menu's sender and e. A disposed or hidden instance falls through and is replaced
                ' by a new one, and the field then points to the new window.
                If ((ofrmClientpositionIntraCombined IsNot Nothing AndAlso Not ofrmClientpositionIntraCombined.IsDisposed) AndAlso ofrmClientpositionIntraCombined.Visible) Then
                    ofrmClientpositionIntraCombined.xtbClientCode.Text = selVal.Trim
                    ofrmClientpositionIntraCombined.Show()
                    ofrmClientpositionIntraCombined.BringToFront()
                    ofrmClientpositionIntraCombined.btnRetrive_Click(sender, e)
                Else
                    ' A new window is created only when the trimmed key is non-blank. A blank key
                    ' leaves the click with no effect on this path.
                    If (MouseRow <> -1 Or MouseRow <> 0) And selVal.Trim <> "" Then
                        ofrmClientpositionIntraCombined = New frmClientRealTime
                        ofrmClientpositionIntraCombined.MdiParent = g_objMDIMain
                        ' ReportView, Title and the client code are all set before Show and before
                        ' the retrieve call. The window therefore opens as the combined intraday
                        ' report already holding the selected code.
                        ofrmClientpositionIntraCombined.ReportView = eReportViewType.CommonClientCombinedIntraReport
                        ' The main MDI menu entry for this report is disabled whenever the window
                        ' is created from here, and this handler never re-enables it.
                        g_objMDIMain.mnuCLPosition_IntCombined.Enabled = False
                        ofrmClientpositionIntraCombined.Title = "Intraday Combined (Cash+FNO)"
                        ofrmClientpositionIntraCombined.xtbClientCode.Text = selVal.Trim
                        ofrmClientpositionIntraCombined.Show()
                        ofrmClientpositionIntraCombined.BringToFront()
                        ofrmClientpositionIntraCombined.btnRetrive_Click(sender, e)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Exceptions, for example from converting a cell value with CStr, are logged together
            ' with this method's identity, and the click ends without further action.
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the combined scrip-wise commodity quantity window for the scrip on the selected row.
    ''' Only the two FO client scrip combined views are handled. Their ScripCodeNSE column is passed
    ''' on as both the text box value and sClientCd of frmCombinedClPosition.
    ''' </summary>
    Private Sub cmnu_Commodity_CombScripWiseQty1_Click(sender As Object, e As EventArgs) Handles cmnu_Commodity_CombScripWiseQty1.Click
        Try
            Dim selVal As String = Nothing
            If (validselect()) Then

                Select Case ReportView
                    Case eReportViewType.Fo_ClientScripCombinedInt, eReportViewType.Fo_ClientScripRealTimeComb
                        selVal = CStr(c1fgClientRealTime.Rows(MouseRow)("ScripCodeNSE")).Trim
                    Case Else
                        Exit Sub
                End Select

                ' A live, visible window only receives the new code in xtbClientCode and sClientCd
                ' and is brought to the front. Unlike the creation path, no SendClientRequest call
                ' is made here.
                If ((ofrmCombinedScripWiseCommQty IsNot Nothing AndAlso Not ofrmCombinedScripWiseCommQty.IsDisposed) AndAlso ofrmCombinedScripWiseCommQty.Visible) Then
                    ofrmCombinedScripWiseCommQty.xtbClientCode.Text = selVal.Trim
                    ofrmCombinedScripWiseCommQty.sClientCd = selVal.Trim
                    ofrmCombinedScripWiseCommQty.Show()
                    ofrmCombinedScripWiseCommQty.BringToFront()
                Else
                    ' As in the intraday handler, a new window is created only for a non-blank
                    ' trimmed scrip code.
                    If (MouseRow <> -1 Or MouseRow <> 0) And selVal.Trim <> "" Then
                        ofrmCombinedScripWiseCommQty = New frmCombinedClPosition
                        ofrmCombinedScripWiseCommQty.MdiParent = g_objMDIMain
                        ' ReportType selects the Commodity_CombinedScripsWiseQtyDtl1 layout, and
                        ' the matching main menu entry is disabled whenever a window is created
                        ' from here.
                        ofrmCombinedScripWiseCommQty.ReportType = eReportType.Commodity_CombinedScripsWiseQtyDtl1
                        g_objMDIMain.mnuCommodity_CombineReport_CombScripWiseQty.Enabled = False
                        ofrmCombinedScripWiseCommQty.Title = "Combined Scrip Wise Commodity Qty"
                        ofrmCombinedScripWiseCommQty.xtbClientCode.Text = selVal.Trim
                        ofrmCombinedScripWiseCommQty.sClientCd = selVal.Trim
                        ofrmCombinedScripWiseCommQty.Show()
                        ofrmCombinedScripWiseCommQty.BringToFront()
                        ' The request is sent after Show, once sClientCd and the text box both
                        ' hold the selected scrip code.
                        ofrmCombinedScripWiseCommQty.SendClientRequest()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Failures are logged with this method's identity and are not rethrown, so a bad row
            ' or missing column ends the click quietly.
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
End Class
End Namespace
