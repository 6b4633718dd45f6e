' Turns received byte payloads into DataTables and hands each table to the report forms that show
' it. Every handler passes its bytes to ProcessDtData with the eDataTable return type and the same
' fixed MessageCodes value. It acts only when the result's SendComp flag is True. All handlers
' except the combined-report one then give the table to oFrmDtReport first and to one
' screen-specific form second, each only if that form variable is not Nothing. Each handler
' catches and logs its own exceptions, so a failure never reaches the caller but does stop any
' form update still pending in that call.
Imports UTIL.mdlRes_NewDTHandling
Imports UTIL.mdlGenFun
Imports UTIL.mdlRes_i
Imports UTIL.mdlRes_Handling
Imports UTIL.mdlRes_ClientServer_Handling
Imports UTIL.mdlResDataHandling
Imports UTIL.mdlLog


Imports xCommonStruct.mdlStructures1


Namespace xHawkEyeClient
Partial Module mdlRes_NewDTHandling


#Region "mdlprocess Function"

    ''' <summary>
    ''' Entry point for one MTF live payload. It returns nothing, so its only visible effects are
    ''' the two form updates, or a log entry when parsing or either update throws.
    ''' </summary>
    Public Sub ProcessMTFLiveDT(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            ' ProcessDtData turns the raw bytes into a stRetDataDt. The eDataTable argument asks
            ' for the table form of the result, and the MessageCodes value is fixed here rather
            ' than taken from the caller. Every handler in this module passes the same value.
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            ' When SendComp is False the handler returns without touching any form, so a payload
            ' that ProcessDtData does not flag this way has no visible effect here.
            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt

                ' oFrmDtReport is fed before the screen-specific form. Because one Try covers both
                ' calls, an exception inside PopulateDtData means PopulateMTFLiveDtData is never
                ' reached for this payload.
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                ' Both forms receive the same DataTable object, because DataTable is a reference
                ' type and no copy is made in this handler.
                If IsNothing(oFrmMTFLiveReport) = False Then
                    oFrmMTFLiveReport.PopulateMTFLiveDtData(dt)
                End If
            End If

        Catch ex As Exception
            ' The exception is logged under this method's identity and then swallowed, so callers
            ' cannot tell a failed update from a successful one.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same parse-then-dispatch steps as ProcessMTFLiveDT; only the second target differs. None of
    ''' these handlers calls a shared helper beyond ProcessDtData, so a change to the common steps
    ''' has to be repeated in each one.
    ''' </summary>
    Public Sub ProcessTradingWithoutMoneyDT(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                ' Each form has its own Nothing check, so the targets are independent. With
                ' oFrmDtReport set and oFrmTradingWithoutMoney Nothing, only the generic report is
                ' filled.
                If IsNothing(oFrmTradingWithoutMoney) = False Then
                    oFrmTradingWithoutMoney.PopulateTradingWithoutMoneyDtData(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the parsed table to oFrm23LegReport through Populate23LegDtData, after the generic
    ''' report has been given it.
    ''' </summary>
    Public Sub Process23LegDT(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                ' If oFrm23LegReport is Nothing the table is still shown in oFrmDtReport, provided
                ' that form is set.
                If IsNothing(oFrm23LegReport) = False Then
                    oFrm23LegReport.Populate23LegDtData(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' ofrmPriviNexNew is fed by eight handlers: Reverse, Reverse1, Reverse2, M2M, M2M1, Dt, Val
    ''' and Val1. Each one calls a different Populate method, so the handler chosen decides which
    ''' part of that screen is filled.
    ''' </summary>
    Public Sub ProcessPriviNexReverse(ByVal BytesRecd() As Byte)
        ' This handler keeps no state between calls. Each payload is parsed and dispatched on its
        ' own, and nothing is remembered if neither form is set.
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                ' The table is not checked for rows or columns here, so an empty DataTable is
                ' still passed on to both Populate calls.
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ' PopulateMaalReverseData runs only after oFrmDtReport has been given the
                    ' table, so when both forms exist the generic view is always updated first.
                    ofrmPriviNexNew.PopulateMaalReverseData(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' This differs from ProcessPriviNexReverse only in calling PopulateMaalReverse1Data.
    ''' </summary>
    Public Sub ProcessPriviNexReverse1(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            ' SendComp is read from the structure returned for this payload only. A False result
            ' leaves both forms exactly as they were.
            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ' An exception raised inside this call is caught below, after oFrmDtReport has
                    ' already been updated, so the two forms can end up showing different data.
                    ofrmPriviNexNew.PopulateMaalReverse1Data(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' This differs from ProcessPriviNexReverse only in calling PopulateMaalReverse2Data.
    ''' </summary>
    Public Sub ProcessPriviNexReverse2(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ofrmPriviNexNew.PopulateMaalReverse2Data(dt)
                End If
            End If

        Catch ex As Exception
            ' GetCurrentMethod is evaluated inside this handler, so the log entry names
            ' ProcessPriviNexReverse2 even when the fault came from a form's Populate method.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Routes the parsed table to ofrmPriviNexNew through PopulateMaalM2MData, after the generic
    ''' report.
    ''' </summary>
    Public Sub ProcessPriviNexM2M(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ' The handler does not inspect the table's shape. Whether the columns suit
                    ' PopulateMaalM2MData depends entirely on which handler the payload was routed
                    ' to.
                    ofrmPriviNexNew.PopulateMaalM2MData(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' This differs from ProcessPriviNexM2M only in calling PopulateMaalM2M1Data.
    ''' </summary>
    Public Sub ProcessPriviNexM2M1(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ' As with the other ofrmPriviNexNew handlers, only the Populate method called
                    ' here decides which part of that form receives the table.
                    ofrmPriviNexNew.PopulateMaalM2M1Data(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Hands the table to oFrmOpenInterestComm through PopulateCommOpenInterest, after the generic
    ''' report has been filled.
    ''' </summary>
    Public Sub ProcessCommOpenInterest(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(oFrmOpenInterestComm) = False Then
                    ' Skipped when oFrmOpenInterestComm is Nothing; the payload is then dropped
                    ' for that form and is not queued for later.
                    oFrmOpenInterestComm.PopulateCommOpenInterest(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' ProcessCommScrips and ProcessCommExpiry both target oFrmCommCombinedTurnOver. Which of its
    ''' Populate methods receives the table depends only on which of the two handlers is invoked.
    ''' </summary>
    Public Sub ProcessCommScrips(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(oFrmCommCombinedTurnOver) = False Then
                    ' PopulateCommScrips receives the full parsed table; no filtering or column
                    ' selection happens in this handler.
                    oFrmCommCombinedTurnOver.PopulateCommScrips(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Second feed into oFrmCommCombinedTurnOver, this time through PopulateCommExpiry.
    ''' </summary>
    Public Sub ProcessCommExpiry(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(oFrmCommCombinedTurnOver) = False Then
                    oFrmCommCombinedTurnOver.PopulateCommExpiry(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' The four RiskObservation handlers all target ofrmRiskObserv, and the numeric suffix picks
    ''' PopulateRiskObservation1 to 4. A payload routed to the wrong handler fills the wrong method
    ''' without any error here, since the table is never inspected.
    ''' </summary>
    Public Sub ProcessRiskObservation1(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmRiskObserv) = False Then
                    ' Runs only when ofrmRiskObserv is set and SendComp was True; otherwise only
                    ' oFrmDtReport, if present, sees the table.
                    ofrmRiskObserv.PopulateRiskObservation1(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as ProcessRiskObservation1, with PopulateRiskObservation2 as the second target.
    ''' </summary>
    Public Sub ProcessRiskObservation2(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmRiskObserv) = False Then
                    ofrmRiskObserv.PopulateRiskObservation2(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as ProcessRiskObservation1, with PopulateRiskObservation3 as the second target.
    ''' </summary>
    Public Sub ProcessRiskObservation3(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmRiskObserv) = False Then
                    ofrmRiskObserv.PopulateRiskObservation3(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as ProcessRiskObservation1, with PopulateRiskObservation4 as the second target.
    ''' </summary>
    Public Sub ProcessRiskObservation4(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmRiskObserv) = False Then
                    ofrmRiskObserv.PopulateRiskObservation4(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the parsed table to ofrmCustomerLastTrade through PopulateCustomerTrade, after the
    ''' generic report.
    ''' </summary>
    Public Sub ProcessCustomerTrade(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmCustomerLastTrade) = False Then
                    ' An exception here is logged under ProcessCustomerTrade. oFrmDtReport has
                    ' already received the table by then, so the two forms can disagree.
                    ofrmCustomerLastTrade.PopulateCustomerTrade(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' The response table goes to ofrmCircuitObservation through its PopulateParamRequest method.
    ''' </summary>
    Public Sub ProcessParamResponse(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmCircuitObservation) = False Then
                    ' Skipped when ofrmCircuitObservation is Nothing; nothing else in this handler
                    ' depends on that form.
                    ofrmCircuitObservation.PopulateParamRequest(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the parsed table to oFrmAgeingReport through PopulateLedgerBalDate.
    ''' </summary>
    Public Sub ProcessLedgerBalDate(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(oFrmAgeingReport) = False Then
                    ' Like the other handlers, this passes the DataTable object itself. Any change
                    ' PopulateLedgerBalDate makes to it is made to the object oFrmDtReport was
                    ' given.
                    oFrmAgeingReport.PopulateLedgerBalDate(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#Region "Maal Phodo Process DT"

    ''' <summary>
    ''' These handlers share the ofrmPriviNexNew target with the reverse and M2M handlers above.
    ''' </summary>
    Public Sub ProcessPriviNexDT(ByVal BytesRecd() As Byte)
        ' Fills ofrmPriviNexNew through PopulateMaalDtData after the generic report, using the
        ' same fixed parse call as every other handler.
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ofrmPriviNexNew.PopulateMaalDtData(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Fills ofrmPriviNexNew through PopulateMaalValData after the generic report.
    ''' </summary>
    Public Sub ProcessPriviNexVal(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ofrmPriviNexNew.PopulateMaalValData(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ProcessPriviNexVal, with PopulateMaalVal1Data as the second target.
    ''' </summary>
    Public Sub ProcessPriviNexVal1(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    oFrmDtReport.PopulateDtData(dt)
                End If

                If IsNothing(ofrmPriviNexNew) = False Then
                    ofrmPriviNexNew.PopulateMaalVal1Data(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "User Defined Report"

    ''' <summary>
    ''' Unlike the other handlers, this calls PopulateDtDispData on oFrmDtReport rather than
    ''' PopulateDtData. It then calls a method of the same name on oFrmUserDefinedReport, so both
    ''' forms take the display-data path for this table.
    ''' </summary>
    Public Sub ProcessDispDT(ByVal BytesRecd() As Byte)
        Try
            Dim m_StRetData As New stRetDataDt
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt
                If IsNothing(oFrmDtReport) = False Then
                    ' If this call throws, oFrmUserDefinedReport is not updated for this payload
                    ' and the error is logged under ProcessDispDT.
                    oFrmDtReport.PopulateDtDispData(dt)
                End If

                If IsNothing(oFrmUserDefinedReport) = False Then
                    oFrmUserDefinedReport.PopulateDtDispData(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "Combined Report"
    ''' <summary>
    ''' The only handler here that does not update oFrmDtReport: the parsed table goes solely to
    ''' oFrmCombinedReport.
    ''' </summary>
    Public Sub ProcessCombinedReportDetails4(ByVal BytesRecd() As Byte, ByVal MsgCode As MessageCodes)
        Try
            Dim m_StRetData As New stRetDataDt
            ' Parsed with the same fixed MessageCodes value as every other handler in this module.
            m_StRetData = ProcessDtData(BytesRecd, eRetType.eDataTable, CType(19472, MessageCodes))

            If m_StRetData.SendComp Then
                Dim dt As System.Data.DataTable = m_StRetData.dt

                ' When oFrmCombinedReport is Nothing this handler has no visible effect at all,
                ' since no other form is fed.
                If IsNothing(oFrmCombinedReport) = False Then
                    oFrmCombinedReport.PopulateCombreport(dt)
                End If
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

#End Region

End Module
End Namespace
