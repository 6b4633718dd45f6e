' Turns server replies that arrive as raw byte arrays into DataTables, then hands each table to
' the report or master form that shows it. Every handler takes the same path. ProcessDtData
' decodes the bytes with the COMPRESS_FLAG_MC return type and the MC_DRV code, and the SendComp
' flag of the result decides whether anything is delivered. The table then goes to one or two
' shared form references, each checked for Nothing first, so a reply for a form that is not set is
' dropped without notice. Handlers only read these references and never assign them. Any exception
' is logged and swallowed, so callers always see a normal return.
Option Explicit On

Imports xCommonStruct.mdlStructures1
Imports xCommonStruct.mdlStructures2
Imports UTIL.mdlRes_NewDTHandling
Imports UTIL.mdlLog
Namespace xHawkEyeClient
Partial Module mdlRes_NewDTHandling
    ''' <summary>
    ''' One entry point for several reply kinds that share a single decoding step. MsgCode only
    ''' chooses the receiving form and method, because ProcessDtData is given MC_DRV whatever
    ''' MsgCode holds. A code with no matching Case falls through the Select, and the decoded table
    ''' is discarded.
    ''' </summary>
    Public Sub ProcessDTNew(ByVal BytesRecd() As Byte, ByVal MsgCode As MessageCodes)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            ' When SendComp is not True, no form is touched and no log entry is written. The same
            ' rule holds in every handler below, so a reply rejected here leaves no trace.
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                Select Case MsgCode
                    ' Two codes reach this form. MC_RaldavelNBFCReportNew fills it through
                    ' PopulateRaldavelNBFCReport, and MC_RaldavelNBFCReportNew1, further down,
                    ' uses PopulateRaldavelNBFCReport1.
                    Case MessageCodes.MC_RaldavelNBFCReportNew : If (IsNothing(oFrmRaldavelNBFCReport) = False) Then oFrmRaldavelNBFCReport.PopulateRaldavelNBFCReport(oTable)
                    ' oFrmPMLANew receives four codes across three methods. MC_PMLANEW goes to
                    ' PopulateCombo.
                    Case MessageCodes.MC_PMLANEW : If (IsNothing(oFrmPMLANew) = False) Then oFrmPMLANew.PopulateCombo(oTable)
                    ' This is the only branch that forwards MsgCode. MC_PMLANEW_UPPER and
                    ' MC_PMLANEW_UPPER_FND reach the same PopulateUPPER call, so the code is the
                    ' only value left that tells them apart.
                    Case MessageCodes.MC_PMLANEW_UPPER, MessageCodes.MC_PMLANEW_UPPER_FND : If (IsNothing(oFrmPMLANew) = False) Then oFrmPMLANew.PopulateUPPER(oTable, MsgCode)
                    Case MessageCodes.MC_PMLANEW_LOWER : If (IsNothing(oFrmPMLANew) = False) Then oFrmPMLANew.PopulateLOWER(oTable)
                    Case MessageCodes.MC_RaldavelNBFCReportNew1 : If (IsNothing(oFrmRaldavelNBFCReport) = False) Then oFrmRaldavelNBFCReport.PopulateRaldavelNBFCReport1(oTable)
                    ' The collateral report has its own form reference. It is filled only when
                    ' this code arrives.
                    Case MessageCodes.MC_FNOCollateralReportNEW : If (IsNothing(oFrmFNOCollateralReportNEW) = False) Then oFrmFNOCollateralReportNEW.PopulateFNOCollateralReport(oTable)
                End Select
            End If
        Catch ex As Exception
            ' GetCurrentMethod is evaluated inside the handler, so the log entry names the handler
            ' that failed rather than the code that called it. Every handler in this module
            ' repeats this pattern.
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ' The exception is not rethrown. A form that was populated before the failure keeps
            ' what it received, and the caller cannot tell that the reply failed.
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' A single-form handler: decode, check SendComp, then deliver to oFrmDisplayDataSms if it is
    ''' set.
    ''' </summary>
    Public Sub ProcessSmsEmailData(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                ' If oFrmDisplayDataSms is Nothing, the decoded table is simply dropped.
                If IsNothing(oFrmDisplayDataSms) = False Then oFrmDisplayDataSms.PopulateSmsEmailData(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' ProcessClientMaster and the five ClientMaster handlers below all feed the same
    ''' ofrmClientMaster. Each uses a different Populate method, so the handler the caller picks
    ''' decides which method receives the table.
    ''' </summary>
    Public Sub ProcessClientMaster(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmClientMaster) = False Then ofrmClientMaster.PopulateData(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Same decode-and-deliver path as the other single-form handlers, aimed at
    ''' ofrmExchangeMemberMaster.PopulateData.
    ''' </summary>
    Public Sub ProcessExchangeMaster(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmExchangeMemberMaster) = False Then ofrmExchangeMemberMaster.PopulateData(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' The table goes only to ofrmTenderMaster.PopulateData. It is ignored when that reference is
    ''' Nothing.
    ''' </summary>
    Public Sub ProcessTenderMaster(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmTenderMaster) = False Then ofrmTenderMaster.PopulateData(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' The table goes only to ofrmHolidayMaster.PopulateData, under the same SendComp and Nothing
    ''' checks as the other handlers.
    ''' </summary>
    Public Sub ProcessHolidayMaster(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmHolidayMaster) = False Then ofrmHolidayMaster.PopulateData(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' One of the ClientMaster handlers; the decoded table goes to PopulateDataSPAN.
    ''' </summary>
    Public Sub ProcessClientMasterSPAN(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmClientMaster) = False Then ofrmClientMaster.PopulateDataSPAN(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' One of the ClientMaster handlers; the decoded table goes to PopulateDataExposure.
    ''' </summary>
    Public Sub ProcessClientMasterExposure(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmClientMaster) = False Then ofrmClientMaster.PopulateDataExposure(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' One of the ClientMaster handlers; the decoded table goes to PopulateDataMTM.
    ''' </summary>
    Public Sub ProcessClientMasterMTM(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmClientMaster) = False Then ofrmClientMaster.PopulateDataMTM(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' One of the ClientMaster handlers; the decoded table goes to PopulateDataPositionLimit.
    ''' </summary>
    Public Sub ProcessClientMasterPositionLimit(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmClientMaster) = False Then ofrmClientMaster.PopulateDataPositionLimit(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' The last ClientMaster handler; the decoded table goes to PopulateDataCMTMLink.
    ''' </summary>
    Public Sub ProcessClientMasterCMTMLink(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmClientMaster) = False Then ofrmClientMaster.PopulateDataCMTMLink(oTable)
            End If

        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' Feeds ofrmNonStockUpdation.PopulateData. Nothing else reads the table.
    ''' </summary>
    Public Sub ProcessNonStockDataReq(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(ofrmNonStockUpdation) = False Then ofrmNonStockUpdation.PopulateData(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Single-form handler for ofrmMCXLatestSPANnew.
    ''' </summary>
    Public Sub ProcessMCXLATESTSPANResponseNew(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable

            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                ' The second argument is a fixed 0 here, whatever the received bytes contain.
                If IsNothing(ofrmMCXLatestSPANnew) = False Then ofrmMCXLatestSPANnew.PopulateData(oTable, 0)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Two forms may receive this reply. oFrmDtReport is filled through PopulateDtDispData, not the
    ''' PopulateDtData used by the report handlers further down, and then ofrmPledgeReportNew is
    ''' filled.
    ''' </summary>
    Public Sub ProcessPledgeReportNew(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmDtReport) = False Then oFrmDtReport.PopulateDtDispData(oTable)
                ' Receives the same DataTable instance that was just given to oFrmDtReport. If the
                ' earlier call throws, this line is skipped and only the log records the failure.
                If IsNothing(ofrmPledgeReportNew) = False Then ofrmPledgeReportNew.PopulatePledgeReportNew(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with ProcessPledgeReportNew. It has the same first recipient and method and differs
    ''' only in calling PopulatePledgeReportNewDetails on ofrmPledgeReportNew.
    ''' </summary>
    Public Sub ProcessPledgeReportNewDetails(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                ' PopulateDtDispData again, as in ProcessPledgeReportNew, unlike the
                ' PopulateDtData calls in the cash, pledge history and generic handlers.
                If IsNothing(oFrmDtReport) = False Then oFrmDtReport.PopulateDtDispData(oTable)
                If IsNothing(ofrmPledgeReportNew) = False Then ofrmPledgeReportNew.PopulatePledgeReportNewDetails(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Feeds the generic report view and the first cash M2M view from one reply.
    ''' </summary>
    Public Sub ProcessCashMTM1Report(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                ' oFrmDtReport is filled first. An exception there skips ofrmPriviNexNew for this
                ' reply, and both receive the same table object.
                If IsNothing(oFrmDtReport) = False Then oFrmDtReport.PopulateDtData(oTable)
                ' Uses the first cash M2M method. ProcessCashMTM2Report differs only in calling
                ' PopulateMaalCashM2M2Data.
                If IsNothing(ofrmPriviNexNew) = False Then ofrmPriviNexNew.PopulateMaalCashM2M1Data(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Same two-recipient pattern as ProcessCashMTM1Report, with the same ordering and failure
    ''' behaviour.
    ''' </summary>
    Public Sub ProcessCashMTM2Report(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmDtReport) = False Then oFrmDtReport.PopulateDtData(oTable)
                If IsNothing(ofrmPriviNexNew) = False Then ofrmPriviNexNew.PopulateMaalCashM2M2Data(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Feeds two independent views from one reply. Either, both or neither form may be set, and
    ''' each is checked on its own.
    ''' </summary>
    Public Sub ProcessOnlineRiskMonitor(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmOnlineRiskMonitor) = False Then oFrmOnlineRiskMonitor.PopulateOnlineRiskMonitor(oTable)
                ' Runs after the monitor form, so an exception from PopulateOnlineRiskMonitor
                ' skips this grid for this reply.
                If IsNothing(oFrmORSDoubleGrid) = False Then oFrmORSDoubleGrid.PopulateORSDoubleGrid(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' The family view has its own handler. It delivers only to oFrmOnlineRiskMonitorFamily and
    ''' never to the two forms above.
    ''' </summary>
    Public Sub ProcessOnlineRiskMonitorFamily(ByVal BytesRecd() As Byte)

        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmOnlineRiskMonitorFamily) = False Then oFrmOnlineRiskMonitorFamily.PopulateOnlineRiskMonitorFamily(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' ProcessPledgeHistory and ProcessPledgeHistDates share oFrmDtReport.PopulateDtData as first
    ''' recipient. They differ only in which oFrmPledgeHistory method gets the table.
    ''' </summary>
    Public Sub ProcessPledgeHistory(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                ' Runs before the pledge history form; a failure here leaves that form unfilled
                ' for this reply.
                If IsNothing(oFrmDtReport) = False Then oFrmDtReport.PopulateDtData(oTable)
                If IsNothing(oFrmPledgeHistory) = False Then oFrmPledgeHistory.PopulatePledgeHistory(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Carries the date list for oFrmPledgeHistory through PopulatePledgeHistDates, with the same
    ''' two-step order as ProcessPledgeHistory.
    ''' </summary>
    Public Sub ProcessPledgeHistDates(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmDtReport) = False Then oFrmDtReport.PopulateDtData(oTable)
                If IsNothing(oFrmPledgeHistory) = False Then oFrmPledgeHistory.PopulatePledgeHistDates(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' Single-form handler for oFrmCommITMOTM.
    ''' </summary>
    Public Sub ProcessCommITMOTM(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmCommITMOTM) = False Then oFrmCommITMOTM.PopulateCommITMOTM(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Single-form handler for oFrmDealMoneyReport. It is skipped silently when that form is not
    ''' set.
    ''' </summary>
    Public Sub ProcessDealMoneyReport(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmDealMoneyReport) = False Then oFrmDealMoneyReport.PopulateDealMoneyReport(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Generic handler. The table goes through PopulateDtData to oFrmDtReport and then to
    ''' oFrmUserDefinedReport, and both receive the same instance.
    ''' </summary>
    Public Sub ProcessDT(ByVal BytesRecd() As Byte)
        Try
            Dim RetVal As New stRetDataDt, oTable As DataTable
            RetVal = ProcessDtData(BytesRecd, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If RetVal.SendComp = True Then
                oTable = RetVal.dt
                If IsNothing(oFrmDtReport) = False Then oFrmDtReport.PopulateDtData(oTable)
                ' If both references are set, this call runs only after
                ' oFrmDtReport.PopulateDtData returns without throwing.
                If IsNothing(oFrmUserDefinedReport) = False Then oFrmUserDefinedReport.PopulateDtData(oTable)
            End If
        Catch ex As Exception
            Dim st As Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod
            ErrorLog_Common(ex, st)
        End Try
    End Sub
End Module
End Namespace
