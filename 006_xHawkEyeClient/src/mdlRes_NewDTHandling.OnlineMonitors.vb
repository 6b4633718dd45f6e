' Converts received byte payloads into DataTables and hands each table to whichever report or
' monitor form reference is currently set. Every handler follows one path: it passes the bytes to
' ProcessDtData asking for a DataTable, tests the returned structure's SendComp flag, reads its dt
' field, then calls the matching Populate method on each form reference that is not Nothing. These
' methods read the form references as shared state but never assign them, so a handler only has a
' visible effect once the relevant form object exists. Any exception, from decoding or from a
' form's Populate method, is logged through ErrorLog_Common and swallowed, so callers never see a
' failure.
Imports xCommonStruct
Imports UTIL.mdlLog
Imports UTIL.mdlRes_NewDTHandling
Imports System.Reflection

Namespace xHawkEyeClient
Partial Module mdlRes_NewDTHandling

    ''' <summary>
    ''' Handles the blocking/unblocking file creation status payload; the decoded table goes to
    ''' PopulateBlockingUnBlockingFileStatus on ofrmBlockingUnBlockingFileCreation.
    ''' </summary>
    Public Sub ProcessBlockingUnBlockingFileCreationStatus(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtBlockingUnBlockingFileCreationStatus As DataTable
            ' Every handler in this module makes this same call with eRetType.DataTable and
            ' MessageCodes.AlertsForm, and only BytesRecd varies, so the handlers differ solely in
            ' which form receives the result.
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            ' When SendComp is False nothing is forwarded and nothing is logged, so a payload that
            ' ProcessDtData does not flag this way is dropped without trace.
            If stRetDataDt.SendComp Then
                dtBlockingUnBlockingFileCreationStatus = stRetDataDt.dt
                ' With a Nothing reference the decoded table is discarded rather than kept, so
                ' data that arrives before the form object exists is never shown on it later.
                If Not IsNothing(ofrmBlockingUnBlockingFileCreation) Then
                    ' The Populate call runs inside the Try, so an exception thrown by the form
                    ' while loading the table is also caught and logged here instead of reaching
                    ' the caller.
                    ofrmBlockingUnBlockingFileCreation.PopulateBlockingUnBlockingFileStatus(dtBlockingUnBlockingFileCreationStatus)
                End If
            End If
        Catch ex As Exception
            ' GetCurrentMethod records this handler as the source in the log entry; the exception
            ' is not rethrown, so whatever dispatched the message carries on normally.
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Forwards the decoded table to oFrmReport1.PopulateReport1 under the same SendComp and
    ''' Nothing checks as the other handlers.
    ''' </summary>
    Public Sub ProcessReport1(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then
                ReportData = stRetDataDt.dt
                If Not IsNothing(oFrmReport1) Then
                    oFrmReport1.PopulateReport1(ReportData)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same steps with the same target as ProcessReport2 below: both decode the bytes
    ''' and call PopulateReport2 on oFrmReport2.
    ''' </summary>
    Public Sub ProcessReport2old(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtReport2 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtReport2 = stRetDataDt.dt
                If Not IsNothing(oFrmReport2) Then
                    oFrmReport2.PopulateReport2(dtReport2)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Decodes the bytes and passes the table to oFrmReport2.PopulateReport2.
    ''' </summary>
    Public Sub ProcessReport2(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtReport2 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtReport2 = stRetDataDt.dt
                If Not IsNothing(oFrmReport2) Then
                    oFrmReport2.PopulateReport2(dtReport2)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Report5 payloads are delivered to oFrmReport5.PopulateReport5.
    ''' </summary>
    Public Sub ProcessReport5(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtReport5 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtReport5 = stRetDataDt.dt
                If Not IsNothing(oFrmReport5) Then
                    oFrmReport5.PopulateReport5(dtReport5)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Report6 payloads are delivered to oFrmReport6.Populatereport6.
    ''' </summary>
    Public Sub Processreport6(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtreport6 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtreport6 = stRetDataDt.dt
                If Not IsNothing(oFrmReport6) Then
                    oFrmReport6.Populatereport6(dtreport6)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Sends the table to ofrmReport4.Populatereport4; Processreport4Details1 targets the same form
    ''' reference with a different populate method, so both kinds of payload update one form.
    ''' </summary>
    Public Sub Processreport4(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtreport4 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtreport4 = stRetDataDt.dt
                If Not IsNothing(ofrmReport4) Then
                    ofrmReport4.Populatereport4(dtreport4)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Delivers the table to oFrmReport7.PopulateReport7; the Combo handler below uses the same
    ''' form reference.
    ''' </summary>
    Public Sub ProcessReport7(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtReport7 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtReport7 = stRetDataDt.dt
                If Not IsNothing(oFrmReport7) Then
                    oFrmReport7.PopulateReport7(dtReport7)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Targets oFrmReport7 like ProcessReport7 but calls the form's ProcessReport7Combo instead of
    ''' PopulateReport7, so which handler is invoked decides which part of that form receives the
    ''' table.
    ''' </summary>
    Public Sub ProcessReport7Combo(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtReport7 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtReport7 = stRetDataDt.dt
                If Not IsNothing(oFrmReport7) Then
                    oFrmReport7.ProcessReport7Combo(dtReport7)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Second handler for ofrmReport4: the table goes to Populatereport4Details1 rather than
    ''' Populatereport4.
    ''' </summary>
    Public Sub Processreport4Details1(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtreport4Details1 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtreport4Details1 = stRetDataDt.dt
                If Not IsNothing(ofrmReport4) Then
                    ofrmReport4.Populatereport4Details1(dtreport4Details1)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Combined report detail rows are delivered to
    ''' oFrmCombinedReport.PopulateCombinedReportDetails1.
    ''' </summary>
    Public Sub ProcessCombinedreportDetails1(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtreportCombinedDetails1 As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtreportCombinedDetails1 = stRetDataDt.dt
                If Not IsNothing(oFrmCombinedReport) Then
                    oFrmCombinedReport.PopulateCombinedReportDetails1(dtreportCombinedDetails1)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Client detail rows are delivered to ofrmclientDetails.Populateclientdetails.
    ''' </summary>
    Public Sub ProcessClientDetails(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtclientDetails As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtclientDetails = stRetDataDt.dt
                If Not IsNothing(ofrmclientDetails) Then
                    ofrmclientDetails.Populateclientdetails(dtclientDetails)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Decodes the payload and passes the table to oFrmQuavetixreport.PopulateQuavetixreport.
    ''' </summary>
    Public Sub ProcessQuavetixreport(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtQuavetixreport As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtQuavetixreport = stRetDataDt.dt
                If Not IsNothing(oFrmQuavetixreport) Then
                    oFrmQuavetixreport.PopulateQuavetixreport(dtQuavetixreport)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Scrip-wise client position payloads go to oFrmScripwiseClientPosition.
    ''' </summary>
    Public Sub ProcessScripwiseClientPosition(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtScripwiseClientPosition As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtScripwiseClientPosition = stRetDataDt.dt
                If Not IsNothing(oFrmScripwiseClientPosition) Then
                    ' The form method called is PopulateDealMoneyReport, not one named after this
                    ' handler, so trace the displayed table by that name.
                    oFrmScripwiseClientPosition.PopulateDealMoneyReport(dtScripwiseClientPosition)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub


    ''' <summary>
    ''' Fans one decoded table out to up to three forms in fixed order: oFrmDtReport, then
    ''' oFrmOnlineMonitor, then oFrmOnlineMonitorNew_MCX. Each Nothing check is independent, so any
    ''' subset can be updated, but if an earlier Populate call throws, the Catch skips the remaining
    ''' forms for this payload.
    ''' </summary>
    Public Sub ProcessOnlineMonitor_MCX(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then
                ReportData = stRetDataDt.dt

                ' All receiving forms get the same DataTable object rather than copies, so any
                ' change one form makes to the table's rows or columns is seen by the forms
                ' populated after it.
                If Not IsNothing(oFrmDtReport) Then
                    oFrmDtReport.PopulateDtDispData(ReportData)
                End If

                ' oFrmOnlineMonitor is also fed by ProcessOnlineMonitor_NCDEX, so it holds
                ' whichever exchange's table arrived most recently.
                If Not IsNothing(oFrmOnlineMonitor) Then
                    oFrmOnlineMonitor.PopulateOnlineMonitor(ReportData)
                End If

                ' Every New form in this module is fed through PopulateData with 0 as the second
                ' argument.
                If Not IsNothing(oFrmOnlineMonitorNew_MCX) Then
                    oFrmOnlineMonitorNew_MCX.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Same three-stage fan-out as the MCX online monitor, for OI data: oFrmDtReport first, then
    ''' oFrmOMM_OI_TM through PopulateOmmOITMOIV, then oFrmOMM_OI_TMNew_MCX.
    ''' </summary>
    Public Sub ProcessOmmOITMOIV_MCX(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then
                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmDtReport) Then
                    oFrmDtReport.PopulateDtDispData(ReportData)
                End If

                ' ProcessOmmOITMOIV_NCDEX also writes to oFrmOMM_OI_TM, so this form is handed MCX
                ' or NCDEX tables depending on which payload came last.
                If Not IsNothing(oFrmOMM_OI_TM) Then
                    oFrmOMM_OI_TM.PopulateOmmOITMOIV(ReportData)
                End If

                If Not IsNothing(oFrmOMM_OI_TMNew_MCX) Then
                    oFrmOMM_OI_TMNew_MCX.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Client-wise OI has two targets only, oFrmDtReport and then oFrmOMM_OI_ClientWiseNew_MCX; no
    ''' older single-exchange form sits between them.
    ''' </summary>
    Public Sub ProcessOMMOIClientWise_MCX(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then
                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmDtReport) Then
                    oFrmDtReport.PopulateDtDispData(ReportData)
                End If

                If Not IsNothing(oFrmOMM_OI_ClientWiseNew_MCX) Then
                    oFrmOMM_OI_ClientWiseNew_MCX.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' NCDEX counterpart of ProcessOnlineMonitor_MCX with the same order; oFrmDtReport and
    ''' oFrmOnlineMonitor are shared with the MCX handler, while the third form is specific to
    ''' NCDEX.
    ''' </summary>
    Public Sub ProcessOnlineMonitor_NCDEX(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then
                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmDtReport) Then
                    oFrmDtReport.PopulateDtDispData(ReportData)
                End If

                If Not IsNothing(oFrmOnlineMonitor) Then
                    oFrmOnlineMonitor.PopulateOnlineMonitor(ReportData)
                End If

                If Not IsNothing(oFrmOnlineMonitorNew_NCDEX) Then
                    oFrmOnlineMonitorNew_NCDEX.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' NSE commodity data reaches only oFrmOnlineMonitorNew_NSEComm; unlike the MCX and NCDEX
    ''' handlers, oFrmDtReport and oFrmOnlineMonitor are left untouched.
    ''' </summary>
    Public Sub ProcessOnlineMonitor_NSEComm(ByVal BytesRecd() As Byte)

        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable

            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then

                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmOnlineMonitorNew_NSEComm) Then
                    oFrmOnlineMonitorNew_NSEComm.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' BSE commodity counterpart of the NSE handler: only oFrmOnlineMonitorNew_BSEComm is
    ''' populated.
    ''' </summary>
    Public Sub ProcessOnlineMonitor_BSEComm(ByVal BytesRecd() As Byte)

        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable

            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then

                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmOnlineMonitorNew_BSEComm) Then
                    oFrmOnlineMonitorNew_BSEComm.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub


    ''' <summary>
    ''' PMLA report rows are delivered to ofrmPMLAReport.PopulatePMLAReport.
    ''' </summary>
    Public Sub ProcessPMLAReport(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim dtPMLAreport As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)
            If stRetDataDt.SendComp Then
                dtPMLAreport = stRetDataDt.dt
                If Not IsNothing(ofrmPMLAReport) Then
                    ofrmPMLAReport.PopulatePMLAReport(dtPMLAreport)
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' NCDEX counterpart of ProcessOmmOITMOIV_MCX: oFrmDtReport, then the shared oFrmOMM_OI_TM,
    ''' then oFrmOMM_OI_TMNew_NCDEX.
    ''' </summary>
    Public Sub ProcessOmmOITMOIV_NCDEX(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then
                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmDtReport) Then
                    oFrmDtReport.PopulateDtDispData(ReportData)
                End If

                If Not IsNothing(oFrmOMM_OI_TM) Then
                    oFrmOMM_OI_TM.PopulateOmmOITMOIV(ReportData)
                End If

                If Not IsNothing(oFrmOMM_OI_TMNew_NCDEX) Then
                    oFrmOMM_OI_TMNew_NCDEX.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' NSE commodity OI data reaches only oFrmOMM_OI_TMNew_NSEComm; the shared oFrmDtReport and
    ''' oFrmOMM_OI_TM forms are not updated.
    ''' </summary>
    Public Sub ProcessOmmOITMOIV_NSEComm(ByVal BytesRecd() As Byte)

        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable

            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then

                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmOMM_OI_TMNew_NSEComm) Then
                    oFrmOMM_OI_TMNew_NSEComm.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' BSE commodity OI data reaches only oFrmOMM_OI_TMNew_BSEComm.
    ''' </summary>
    Public Sub ProcessOmmOITMOIV_BSEComm(ByVal BytesRecd() As Byte)

        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable

            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then

                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmOMM_OI_TMNew_BSEComm) Then
                    oFrmOMM_OI_TMNew_BSEComm.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' NCDEX counterpart of ProcessOMMOIClientWise_MCX: oFrmDtReport first, then
    ''' oFrmOMM_OI_ClientWiseNew_NCDEX, each sharing the one decoded table.
    ''' </summary>
    Public Sub ProcessOMMOIClientWise_NCDEX(ByVal BytesRecd() As Byte)
        Try
            Dim stRetDataDt As stRetDataDt = New stRetDataDt
            Dim ReportData As DataTable
            stRetDataDt = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.AlertsForm)

            If stRetDataDt.SendComp Then
                ReportData = stRetDataDt.dt

                If Not IsNothing(oFrmDtReport) Then
                    oFrmDtReport.PopulateDtDispData(ReportData)
                End If

                If Not IsNothing(oFrmOMM_OI_ClientWiseNew_NCDEX) Then
                    oFrmOMM_OI_ClientWiseNew_NCDEX.PopulateData(ReportData, 0)
                End If

            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
End Namespace
