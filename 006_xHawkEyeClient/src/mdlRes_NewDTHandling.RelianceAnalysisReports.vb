' Receives server replies as raw byte arrays, decodes each one into a DataTable, and sends that
' table to whichever report forms are open. Every handler calls ProcessDtData with the same return
' type and the same message code, whatever the report. The table is used only when the returned
' SendComp flag is set. Most handlers first send it to the shared oFrmDtReport form and then to
' one report-specific form. Both are module-level references that are checked for Nothing, so
' closed forms are skipped. Any exception is logged through ErrorLog_Common and is not rethrown,
' so the caller never sees a failure.
Imports System.Data.OleDb
Imports xHawkEyeClientUtil
Imports C1.Win.C1FlexGrid
Imports System.Data
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports UTIL
Imports xCommonStruct.mdlStructures1

Namespace xHawkEyeClient
Partial Module mdlRes_NewDTHandling

#Region "Reports For Network Positions"

    ''' <summary>
    ''' Decodes a reliance analysis reply and passes the table to the generic display form, then to
    ''' the reliance analysis form's summary loader. This body is the template the rest of the
    ''' module repeats; the other handlers differ only in which form and which Populate method they
    ''' target.
    ''' </summary>
    Public Sub ProcessRelianceAnalysis(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            ' The eDT return type is passed in and the table is read back from the dt field of the
            ' returned structure; only that field and SendComp are used here.
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            ' When SendComp is False the bytes have still been handed to ProcessDtData, but no
            ' form is touched in this call.
            If stRetData.SendComp Then
                ' Both forms below receive this same DataTable reference, so a change either form
                ' makes to the table is visible to the other.
                Dim dtCol As DataTable = stRetData.dt
                ' The form variables are Nothing when the form does not exist, so a reply arriving
                ' with no window open is dropped without error.
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                ' This runs after the generic form, inside the same Try. If PopulateDtDispData
                ' throws, this form is never populated for the reply.
                If IsNothing(ofrmRelAnalysis) = False Then
                    ofrmRelAnalysis.PopulateRelianceAnalysisData(dtCol)
                End If
            End If
        Catch ex As Exception
            ' The exception is logged with the current method's reflection info and then
            ' swallowed, so the message handler that called in keeps running.
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Same decode and gating as ProcessRelianceAnalysis and the same target form, but it calls
    ''' PopulateRelianceAnalysisDetails. Summary and detail replies therefore reach one form through
    ''' separate entry points.
    ''' </summary>
    Public Sub ProcessRelianceAnalysisDetails(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmRelAnalysis) = False Then
                    ofrmRelAnalysis.PopulateRelianceAnalysisDetails(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Routes the decoded table to the combined commodity turnover form after the generic display.
    ''' It is still decoded with the reliance analysis message code.
    ''' </summary>
    Public Sub ProcessCommodityTurnOver(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(oFrmCommCombinedTurnOver) = False Then
                    oFrmCommCombinedTurnOver.PopulateCommTurnOver(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Routes the decoded table to the global surveillance form's detail loader. It is skipped
    ''' silently if that form is Nothing.
    ''' </summary>
    Public Sub ProcessGlobalSurvDetails(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmGlobalSurveillance) = False Then
                    ofrmGlobalSurveillance.PopulateGlobalSurveillanceDetails(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Sends the decoded table to the generic display and then to the MeltelorRMS form's detail
    ''' loader. The form name is used as it stands.
    ''' </summary>
    Public Sub ProcessMeltelorRMSDetails(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmMeltelorRMS) = False Then
                    ofrmMeltelorRMS.PopulateMeltelorRMSDetails(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Sends the commodity MTF report table to the generic display and then to the commodity MTF
    ''' report form.
    ''' </summary>
    Public Sub ProcessCommMTFReport(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmCommMTFReport) = False Then
                    ofrmCommMTFReport.PopulateCommodityMTFReport(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Routes the decoded table to the risk management form after the generic display. The order
    ''' matters only in that an exception in the first call skips the second.
    ''' </summary>
    Public Sub ProcessRiskManagement(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmRiskManagement) = False Then
                    ofrmRiskManagement.PopulateRiskManagement(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Summary half of a pair with ProcessDebitClientTradingDetails. Both write to the same
    ''' ofrmDebitClientTrading form, and this one calls the summary loader.
    ''' </summary>
    Public Sub ProcessDebitClientTrading(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmDebitClientTrading) = False Then
                    ofrmDebitClientTrading.PopulateDebitClientTrading(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Detail half of the debit client trading pair. It uses the same form variable as the summary
    ''' handler, so one open form receives both kinds of reply.
    ''' </summary>
    Public Sub ProcessDebitClientTradingDetails(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmDebitClientTrading) = False Then
                    ofrmDebitClientTrading.PopulateDebitClientTradingDetails(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Feeds only the generic display form; no report-specific form is updated for this reply. If
    ''' oFrmDtReport is Nothing, the decoded table is discarded.
    ''' </summary>
    Public Sub ProcessOnlineMarginMonitor(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then

                Dim dtCol As DataTable = stRetData.dt

                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If

            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' Like ProcessOnlineMarginMonitor, this updates only the generic display form, so the data is
    ''' visible only while that form exists.
    ''' </summary>
    Public Sub ProcessScripMarginClient(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then

                Dim dtCol As DataTable = stRetData.dt

                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' Generic-display-only handler for client position replies; it has the same skip-on-Nothing
    ''' behaviour as the two handlers above.
    ''' </summary>
    Public Sub ProcessClientPosition(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then

                Dim dtCol As DataTable = stRetData.dt

                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' Loads trade reconciliation rows into ofrmTradeReconcileNew through PopulateData.
    ''' ProcessTradeReconciliationStatus updates the same form through PopulateStatus.
    ''' </summary>
    Public Sub ProcessTradeReconciliation(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmTradeReconcileNew) = False Then
                    ofrmTradeReconcileNew.PopulateData(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Status counterpart to ProcessTradeReconciliation. It targets the same ofrmTradeReconcileNew
    ''' instance but calls PopulateStatus, so the form gets data and status through separate
    ''' methods.
    ''' </summary>
    Public Sub ProcessTradeReconciliationStatus(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmTradeReconcileNew) = False Then
                    ofrmTradeReconcileNew.PopulateStatus(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Targets ofrmTradeReconcile, a different module variable from ofrmTradeReconcileNew used by
    ''' the two handlers above. Opening only one of those forms updates only the handlers that
    ''' reference it.
    ''' </summary>
    Public Sub ProcessTradesUpdation(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmTradeReconcile) = False Then
                    ofrmTradeReconcile.PopulateTradesUpdation(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Sends the decoded NBFC report table to the generic display and then to ofrmNBFCReport.
    ''' </summary>
    Public Sub ProcessNBFCReport(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmNBFCReport) = False Then
                    ofrmNBFCReport.PopulateNBFCReport(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Sends the security margin table to the generic display and then to the security margin
    ''' form's loader.
    ''' </summary>
    Public Sub ProcessSecurityMargin(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmSecurityMargin) = False Then
                    ofrmSecurityMargin.PopulateSecurityMargin(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' First of four combined-report handlers (TMOIV, ClientOIV, TMLimit, ClientLimit). Each one
    ''' has its own form variable and Populate method but the same decode call and message code.
    ''' </summary>
    Public Sub ProcessCombinedTMOIVReport(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(oFrmCombinedTMOIV) = False Then
                    oFrmCombinedTMOIV.PopulateCombinedTMOIVReport(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Combined client OIV variant; it updates oFrmCombinedClientOIV only when that variable is not
    ''' Nothing.
    ''' </summary>
    Public Sub ProcessCombinedClientOIVReport(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(oFrmCombinedClientOIV) = False Then
                    oFrmCombinedClientOIV.PopulateCombinedClientOIVReport(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Combined TM limit variant; the decoded table goes to oFrmCombinedTMLimit after the generic
    ''' display.
    ''' </summary>
    Public Sub ProcessCombinedTMLimitReport(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(oFrmCombinedTMLimit) = False Then
                    oFrmCombinedTMLimit.PopulateCombinedTMLimitReport(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Combined client limit variant, the last handler in the network positions region; it follows
    ''' the same two-form order.
    ''' </summary>
    Public Sub ProcessCombinedClientLimitReport(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(oFrmCombinedClientLimit) = False Then
                    oFrmCombinedClientLimit.PopulateCombinedClientLimitReport(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sends alert data to the generic display and then to the alerts generation form. It sits
    ''' outside the report region but follows the same pattern.
    ''' </summary>
    Public Sub ProcessamdAlerts(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtDispData(dtCol)
                End If
                If IsNothing(ofrmAlertsGeneration) = False Then
                    ofrmAlertsGeneration.PopulateAlertsGeneration(dtCol)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Unlike every other handler here, this one never calls oFrmDtReport, so the decoded table
    ''' goes only to the blocking and unblocking file creation form.
    ''' </summary>
    Public Sub ProcessBlockingUnBlockingFileCreation(ByVal BytesRecd As Byte())
        Try
            Dim stRetData As stRetDataDt
            stRetData = ProcessDtData(BytesRecd, eRetType.eDT, MessageCodes.PC_DTMessage_RelianceAnalysis)

            If stRetData.SendComp Then
                Dim dtCol As DataTable = stRetData.dt
                ' Nothing else consumes the table in this handler, so if this form is Nothing the
                ' reply is decoded and then dropped.
                If IsNothing(ofrmBlockingUnBlockingFileCreation) = False Then
                    ofrmBlockingUnBlockingFileCreation.PopulateBlockingUnBlockingFile(dtCol)
                End If
            End If
        Catch ex As Exception
            ' A failure in ProcessDtData or in the file creation form's loader is logged here and
            ' not passed back to the caller.
            Call ErrorLog_Common(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
End Module
End Namespace
