' Routes decoded server responses to open report windows. Every handler here takes the received
' bytes, decodes them with ProcessDtData using eRetType.dt and MessageCodes.ResClientMaster, and
' acts only when SendComp is set. It then hands the resulting DataTable, or DataSet for the
' arbitrage report, to the matching module-level form reference. A form reference of Nothing means
' that window is not open, and the data is dropped. Most handlers also skip a Nothing table, but a
' few forward the table without checking it. All exceptions, including those thrown by the forms'
' populate methods, are logged through ErrorLog_Common and never rethrown.
Imports TradingRoom
Imports UTIL.mdlRes_NewDTHandling
Imports xCommonStruct.mdlStructures1
Imports xCommonStruct.mdlStructures1.MessageCodes
Imports xHawkEyeClient.mdlRes_ClientCommon
Imports System.Reflection
Imports System
Imports UTIL
Imports DevExpress.Utils
Imports System.IO.Compression

Namespace xHawkEyeClient
Partial Module mdlRes_NewDTHandling

    Public Sub ProcessCashPeakMarginReport(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            ' Decoding happens before any form check, so the bytes are parsed even when no window
            ' is open to receive the result.
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            ' When SendComp is False, the response is discarded without touching any form.
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                ' Only the form reference is tested, not ldt, so PopulateCashPeakMarginReport may
                ' be handed Nothing and has to cope with it.
                If Not IsNothing(oFrmCashPeakMarginReport) Then
                    oFrmCashPeakMarginReport.PopulateCashPeakMarginReport(ldt)
                End If
            End If
        Catch ex As Exception
            ' Because the populate call is inside the Try, errors raised by the form's own code
            ' are logged here and do not reach the caller.
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessVenMarginShortFallNew(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                Dim rptcode As String = ""
                ' A missing table skips population, but the report code step after this block
                ' still runs.
                If Not IsNothing(ldt) Then
                    If Not IsNothing(ofrmVENMARGINSHORTFALLNEWReport) Then
                        ofrmVENMARGINSHORTFALLNEWReport.PopulateVenMarginShortFallNew(ldt)
                    End If
                End If
                ' This sits outside the ldt check, so ShowReportCode runs whenever the window is open, even
                ' when no table came back, and it always receives the empty string from above.
                If Not IsNothing(ofrmVENMARGINSHORTFALLNEWReport) Then
                    ofrmVENMARGINSHORTFALLNEWReport.ShowReportCode(rptcode)
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessTurnOverNewReport(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                ' A Nothing table or a closed window both end the call silently, with no log
                ' entry.
                If Not IsNothing(ldt) Then
                    If Not IsNothing(ofrmTurnoverData_NewReport) Then
                        ofrmTurnoverData_NewReport.PopulateTurnOverNewReport(ldt)
                    End If
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessPaytmOnlineRiskReport(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                If Not IsNothing(ldt) Then
                    If Not IsNothing(ofrmPaytmOnlineRiskReport) Then
                        ofrmPaytmOnlineRiskReport.PopulatePaytmOnlineRiskReport(ldt)
                    End If
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessPaytmOnlineRiskReportDetails(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                If Not IsNothing(ldt) Then
                    ' Details go to the same form instance as the summary handler above, through a
                    ' separate populate method, so both results land in one window.
                    If Not IsNothing(ofrmPaytmOnlineRiskReport) Then
                        ofrmPaytmOnlineRiskReport.PopulatePaytmOnlineRiskReportDetails(ldt)
                    End If
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Public Sub ProcessPaytmOnlineRiskReportNew(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                If Not IsNothing(ldt) Then
                    ' This handler uses its own form reference, so only the newer window is
                    ' updated and ofrmPaytmOnlineRiskReport is left untouched.
                    If Not IsNothing(ofrmPaytmOnlineRiskReportNew) Then
                        ofrmPaytmOnlineRiskReportNew.PopulatePaytmOnlineRiskReportNew(ldt)
                    End If
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessRelianceClientRefNoReport(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                ' There is no null check on ldt here, so the form receives whatever ProcessDtData
                ' returned, Nothing included.
                If Not IsNothing(ofrmRelianceClientRefNoReport) Then
                    ofrmRelianceClientRefNoReport.PopulateRelianceClientRefNoReport(ldt)
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessArbitrageReport1File(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                ' The DataSet result is preferred even though eRetType.dt was requested; if ds is
                ' Nothing, the single table is wrapped instead, so the form always receives a
                ' DataSet. For example, a reply carrying only a table arrives as a new DataSet
                ' whose Tables(0) is that table.
                Dim lds As DataSet = stDt.ds
                If Not IsNothing(lds) Then
                    If Not IsNothing(oFrmArbitrageReport1) Then
                        oFrmArbitrageReport1.PopulateArbitrageReport1File(lds)
                    End If
                Else
                    Dim ltb As DataTable = stDt.dt
                    ' The DataSet is created even when ltb is Nothing; in that case it is
                    ' discarded and the form is not called.
                    lds = New DataSet
                    If Not IsNothing(ltb) Then
                        ' DataSet.Tables.Add throws if the table already belongs to another
                        ' DataSet; that exception would be caught and logged below, and the form
                        ' would not be populated.
                        lds.Tables.Add(ltb)
                        If Not IsNothing(oFrmArbitrageReport1) Then
                            oFrmArbitrageReport1.PopulateArbitrageReport1File(lds)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessFileUploadStatusResponse(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                ' As with the cash peak margin handler, ldt is not checked, so the upload status
                ' form may be handed Nothing.
                If Not IsNothing(oFrmFileUploadStatus) Then
                    oFrmFileUploadStatus.PopulateFileUploadStatus(ldt)
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessLongShortRollOverReport(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                If Not IsNothing(ldt) Then
                    If Not IsNothing(ofrmLongShortRollOverReport) Then
                        ofrmLongShortRollOverReport.PopulateLongShortRollOverReport(ldt)
                    End If
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessClientRemarkSegments(ByVal BytesRecd As Byte())
        Try
            Dim stDt As New UTIL.mdlRes_NewDTHandling.stRetDataDt
            stDt = UTIL.mdlRes_NewDTHandling.ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.ResClientMaster)
            If stDt.SendComp Then
                Dim ldt As DataTable = stDt.dt
                If Not IsNothing(ldt) Then
                    ' Client remark segments go to the fund utilization form rather than to a
                    ' window of their own, so they are applied only while that window is open.
                    If Not IsNothing(ofrmFundUtilization) Then
                        ofrmFundUtilization.PopulateClientRemarkSegments(ldt)
                    End If
                End If
            End If
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Module
End Namespace
