' Reassembles multi-packet server replies for several report forms: each handler turns the raw
' bytes into a structure with Bytes2Struct, appends it to its own Static ArrayList, and shows the
' packet's count on the matching form. A packet whose count field is 0 closes the batch, so every
' packet gathered so far is passed in one call to the form's populate method and the list is
' emptied for the next request. Pairs of handlers feed the same form with separate lists, so
' summary and details batches never mix. Any exception is logged through ErrorLog_Common rather
' than raised to the caller.
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeStructures.mdlEnumrations
Imports xHawkEyeStructures.mdlRequests
Imports System.Reflection
Imports UTIL.mdlLog
Imports Microsoft.Office.Interop
Imports ClientServer.mdlCommon
Imports DevExpress.XtraGrid.Views.Grid


Namespace xHawkEyeClient
Partial Public Module mdlRes_HawkEye


#Region "Response"


    ''' <summary>
    ''' Handles one packet of a reply for ofrmClientWiseScripWiseLongShort; each call adds one
    ''' record and only the packet carrying a zero count triggers display.
    ''' </summary>
    Private Sub ProcessClientWiseScripWiseLongShortDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            ' A Static local keeps its contents between calls, so packets from earlier calls stay
            ' here until the closing packet clears them; the list belongs to this method alone.
            Static lstClientWiseScripWiseLongShortDetailsResponse As New ArrayList
            Dim stClientWiseScripWiseLongShortDetailsResponse As stUserPositionResponse = New stUserPositionResponse()
            ' The New instance only supplies its runtime type to Bytes2Struct and is replaced at
            ' once by the decoded copy.
            stClientWiseScripWiseLongShortDetailsResponse = CType(Bytes2Struct(bytes2Process, stClientWiseScripWiseLongShortDetailsResponse.GetType()), stUserPositionResponse)
            lstClientWiseScripWiseLongShortDetailsResponse.Add(stClientWiseScripWiseLongShortDetailsResponse)
            ' The counter is updated on every packet, including the closing one, so the form shows
            ' progress while the batch is still arriving.
            If Not IsNothing(ofrmClientWiseScripWiseLongShort) Then
                ofrmClientWiseScripWiseLongShort.DisplayCounter(stClientWiseScripWiseLongShortDetailsResponse.Pktcount)
            End If

            ' Example: packets with counts 2, 1 and 0 leave three records in the list, and all
            ' three go to the form on the third call.
            If stClientWiseScripWiseLongShortDetailsResponse.Pktcount = 0 Then
                If Not IsNothing(ofrmClientWiseScripWiseLongShort) Then
                    ofrmClientWiseScripWiseLongShort.PopulateClientWiseScripWiseLongShortDetails(lstClientWiseScripWiseLongShortDetailsResponse)
                End If

                ' Clear runs even when the form is Nothing, so a batch that arrives with no open
                ' form is dropped rather than carried into the next request. If the populate call
                ' throws, the catch runs first and Clear is skipped, so those records stay in the
                ' list and are passed again with the next batch.
                lstClientWiseScripWiseLongShortDetailsResponse.Clear()
            End If

        Catch ex As Exception
            ' The current method is passed so the log entry names the handler that failed.
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Collects packets for the summary part of ofrmCASHNONCASHReport and hands them over with
    ''' PopulateCASHNONCASHREPORT once a zero-count packet arrives.
    ''' </summary>
    Private Sub ProcessCASHNONCASHREPORTResponse(ByVal bytes2Process() As Byte)
        Try
            ' Kept apart from the details list below, although both handlers update the counter on
            ' the same form.
            Static lstCASHNONCASHREPORTResponse As New ArrayList
            Dim stCASHNONCASHREPORTResponse As stUserPositionResponse = New stUserPositionResponse()
            stCASHNONCASHREPORTResponse = CType(Bytes2Struct(bytes2Process, stCASHNONCASHREPORTResponse.GetType()), stUserPositionResponse)
            lstCASHNONCASHREPORTResponse.Add(stCASHNONCASHREPORTResponse)
            ' Both this handler and the details handler write to this counter, so it shows
            ' whichever batch sent the latest packet.
            If Not IsNothing(ofrmCASHNONCASHReport) Then
                ofrmCASHNONCASHReport.DisplayCounter(stCASHNONCASHREPORTResponse.Pktcount)
            End If

            If stCASHNONCASHREPORTResponse.Pktcount = 0 Then
                If Not IsNothing(ofrmCASHNONCASHReport) Then
                    ofrmCASHNONCASHReport.PopulateCASHNONCASHREPORT(lstCASHNONCASHREPORTResponse)
                End If

                lstCASHNONCASHREPORTResponse.Clear()
            End If

        Catch ex As Exception
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers the details batch for ofrmCASHNONCASHReport, following the same add, count and flush
    ''' steps as the summary handler but calling PopulateCASHNONCASHDetailsReport.
    ''' </summary>
    Private Sub ProcessCASHNONCASHDetailsReportResponse(ByVal bytes2Process() As Byte)
        Try
            ' Separate Static list, so a details batch can arrive while a summary batch is still
            ' open without the two being combined.
            Static lstCASHNONCASHDetailsReportResponse As New ArrayList
            Dim stCASHNONCASHDetailsReportResponse As stUserPositionResponse = New stUserPositionResponse()
            stCASHNONCASHDetailsReportResponse = CType(Bytes2Struct(bytes2Process, stCASHNONCASHDetailsReportResponse.GetType()), stUserPositionResponse)
            lstCASHNONCASHDetailsReportResponse.Add(stCASHNONCASHDetailsReportResponse)
            If Not IsNothing(ofrmCASHNONCASHReport) Then
                ofrmCASHNONCASHReport.DisplayCounter(stCASHNONCASHDetailsReportResponse.Pktcount)
            End If

            If stCASHNONCASHDetailsReportResponse.Pktcount = 0 Then
                If Not IsNothing(ofrmCASHNONCASHReport) Then
                    ofrmCASHNONCASHReport.PopulateCASHNONCASHDetailsReport(lstCASHNONCASHDetailsReportResponse)
                End If

                lstCASHNONCASHDetailsReportResponse.Clear()
            End If

        Catch ex As Exception
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers packets of type stMarginCollateralSummaryResponse for ofrmMarginCollateralSummary
    ''' and flushes them to PopulateMarginCollateralSummaryReport on the zero-count packet.
    ''' </summary>
    Private Sub ProcessMarginCollateralSummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstMarginCollateralSummaryResponse As New ArrayList
            ' The local has the same name as its structure type; the New call and GetType still
            ' refer to the type.
            Dim stMarginCollateralSummaryResponse As stMarginCollateralSummaryResponse = New stMarginCollateralSummaryResponse()
            stMarginCollateralSummaryResponse = CType(Bytes2Struct(bytes2Process, stMarginCollateralSummaryResponse.GetType()), stMarginCollateralSummaryResponse)
            lstMarginCollateralSummaryResponse.Add(stMarginCollateralSummaryResponse)
            If Not IsNothing(ofrmMarginCollateralSummary) Then
                ofrmMarginCollateralSummary.DisplayCounter(stMarginCollateralSummaryResponse.Pktcount)
            End If

            ' Only the zero-count packet triggers display; a packet with any other count,
            ' including a negative one, just adds to the list.
            If stMarginCollateralSummaryResponse.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCollateralSummary) Then
                    ofrmMarginCollateralSummary.PopulateMarginCollateralSummaryReport(lstMarginCollateralSummaryResponse)
                End If

                lstMarginCollateralSummaryResponse.Clear()
            End If

        Catch ex As Exception
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Second batch for ofrmMarginCollateralSummary, decoded as stUserPositionResponse and passed
    ''' to PopulateMarginCollateralSummaryReport1.
    ''' </summary>
    Private Sub ProcessMarginCollateralSummaryDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstMarginCollateralSummaryDetailsResponse As New ArrayList
            Dim stMarginCollateralSummaryDetailsResponse As stUserPositionResponse = New stUserPositionResponse()
            stMarginCollateralSummaryDetailsResponse = CType(Bytes2Struct(bytes2Process, stMarginCollateralSummaryDetailsResponse.GetType()), stUserPositionResponse)
            lstMarginCollateralSummaryDetailsResponse.Add(stMarginCollateralSummaryDetailsResponse)
            ' Shares the form's counter with the summary handler above.
            If Not IsNothing(ofrmMarginCollateralSummary) Then
                ofrmMarginCollateralSummary.DisplayCounter(stMarginCollateralSummaryDetailsResponse.Pktcount)
            End If

            If stMarginCollateralSummaryDetailsResponse.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCollateralSummary) Then
                    ofrmMarginCollateralSummary.PopulateMarginCollateralSummaryReport1(lstMarginCollateralSummaryDetailsResponse)
                End If

                lstMarginCollateralSummaryDetailsResponse.Clear()
            End If

        Catch ex As Exception
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the main batch for ofrmScripWisePhysicalDeliveryReport and passes it to
    ''' PopulateScripWisePhysicalDeliveryReport when the count reaches zero.
    ''' </summary>
    Private Sub ProcessScripWisePhysicalDeliveryReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstScripWisePhysicalDeliveryReportResponse As New ArrayList
            Dim stScripWisePhysicalDeliveryReportResponse As stUserPositionResponse = New stUserPositionResponse()
            stScripWisePhysicalDeliveryReportResponse = CType(Bytes2Struct(bytes2Process, stScripWisePhysicalDeliveryReportResponse.GetType()), stUserPositionResponse)
            lstScripWisePhysicalDeliveryReportResponse.Add(stScripWisePhysicalDeliveryReportResponse)
            If Not IsNothing(ofrmScripWisePhysicalDeliveryReport) Then
                ofrmScripWisePhysicalDeliveryReport.DisplayCounter(stScripWisePhysicalDeliveryReportResponse.Pktcount)
            End If

            ' Only a Nothing check is made here; unlike the details handler, a disposed form still
            ' receives the populate call.
            If stScripWisePhysicalDeliveryReportResponse.Pktcount = 0 Then
                If Not IsNothing(ofrmScripWisePhysicalDeliveryReport) Then
                    ofrmScripWisePhysicalDeliveryReport.PopulateScripWisePhysicalDeliveryReport(lstScripWisePhysicalDeliveryReportResponse)
                End If

                lstScripWisePhysicalDeliveryReportResponse.Clear()
            End If

        Catch ex As Exception
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Details batch for ofrmScripWisePhysicalDeliveryReport, decoded as M2MSummaryRes, whose count
    ''' field is spelled PktCount.
    ''' </summary>
    Private Sub ProcessScripWisePhysicalDeliveryReportDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstScripWisePhysicalDeliveryResponse As New ArrayList
            ' Decoding uses this structure type, so the byte layout must match M2MSummaryRes
            ' rather than the summary handler's structure.
            Dim stScripWisePhysicalDeliveryReportDetailsResponse As M2MSummaryRes = New M2MSummaryRes()
            stScripWisePhysicalDeliveryReportDetailsResponse = CType(Bytes2Struct(bytes2Process, stScripWisePhysicalDeliveryReportDetailsResponse.GetType()), M2MSummaryRes)
            lstScripWisePhysicalDeliveryResponse.Add(stScripWisePhysicalDeliveryReportDetailsResponse)
            If Not IsNothing(ofrmScripWisePhysicalDeliveryReport) Then
                ofrmScripWisePhysicalDeliveryReport.DisplayCounter(stScripWisePhysicalDeliveryReportDetailsResponse.PktCount)
            End If

            If stScripWisePhysicalDeliveryReportDetailsResponse.PktCount = 0 Then
                ' Populating is skipped for a form that has been closed and disposed; the list is
                ' still cleared below.
                If Not IsNothing(ofrmScripWisePhysicalDeliveryReport) AndAlso ofrmScripWisePhysicalDeliveryReport.IsDisposed = False Then
                    ofrmScripWisePhysicalDeliveryReport.PopulateScripWisePhysicalDeliveryReportDetails(lstScripWisePhysicalDeliveryResponse)
                End If

                lstScripWisePhysicalDeliveryResponse.Clear()
            End If

        Catch ex As Exception
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Collects stPeakMgnReportRes packets for ofrmCombinePeakMgnReport and passes the whole batch
    ''' to PopulateCombinePeakMgnReport on the zero-count packet.
    ''' </summary>
    Private Sub ProcessCombinePeakMgnReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstCombinePeakMgnReportResponse As New ArrayList
            Dim stCombinePeakMgnReportResponse As stPeakMgnReportRes = New stPeakMgnReportRes()
            stCombinePeakMgnReportResponse = CType(Bytes2Struct(bytes2Process, stCombinePeakMgnReportResponse.GetType()), stPeakMgnReportRes)
            lstCombinePeakMgnReportResponse.Add(stCombinePeakMgnReportResponse)
            If Not IsNothing(ofrmCombinePeakMgnReport) Then
                ofrmCombinePeakMgnReport.DisplayCounter(stCombinePeakMgnReportResponse.PktCount)
            End If

            ' The counter call above has already shown zero by the time this flush runs.
            If stCombinePeakMgnReportResponse.PktCount = 0 Then
                If Not IsNothing(ofrmCombinePeakMgnReport) Then
                    ofrmCombinePeakMgnReport.PopulateCombinePeakMgnReport(lstCombinePeakMgnReportResponse)
                End If
                lstCombinePeakMgnReportResponse.Clear()
            End If
        Catch ex As Exception
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Details batch for ofrmCombinePeakMgnReport, decoded as stPeakMgnReportResDetails and kept in
    ''' its own Static list.
    ''' </summary>
    Private Sub ProcessCombinePeakMgnReportResponseDetails(ByVal bytes2Process() As Byte)
        Try
            ' Lives for the whole run, so records left over from a batch that never sent a
            ' zero-count packet are included in the next one.
            Static lstCombinePeakMgnReportResponseDetails As New ArrayList
            Dim stCombinePeakMgnReportResponseDetails As stPeakMgnReportResDetails = New stPeakMgnReportResDetails()
            stCombinePeakMgnReportResponseDetails = CType(Bytes2Struct(bytes2Process, stCombinePeakMgnReportResponseDetails.GetType()), stPeakMgnReportResDetails)
            lstCombinePeakMgnReportResponseDetails.Add(stCombinePeakMgnReportResponseDetails)
            If Not IsNothing(ofrmCombinePeakMgnReport) Then
                ofrmCombinePeakMgnReport.DisplayCounter(stCombinePeakMgnReportResponseDetails.PktCount)
            End If

            If stCombinePeakMgnReportResponseDetails.PktCount = 0 Then
                ' As with the other details handler, a disposed form is skipped but its records
                ' are still discarded.
                If Not IsNothing(ofrmCombinePeakMgnReport) AndAlso ofrmCombinePeakMgnReport.IsDisposed = False Then
                    ofrmCombinePeakMgnReport.PopulateCombinePeakMgnReportDetails(lstCombinePeakMgnReportResponseDetails)
                End If
                ' Emptying the list here starts the next request with no earlier records.
                lstCombinePeakMgnReportResponseDetails.Clear()
            End If
        Catch ex As Exception
            ' Failures in decoding, counting or populating all end here; the packet is lost, but
            ' the method itself does not throw.
            Dim oMethod As MethodBase = MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, oMethod)
        End Try
    End Sub

#End Region


End Module
End Namespace
