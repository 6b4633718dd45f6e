' Handlers for replies that the server sends back as tables. Most of them take the raw bytes of
' one reply and pass them to ProcessDtData, which decodes them into a stRetDataDt. Only when that
' result's SendComp is True do they hand the decoded DataTable to whichever module-level form
' variables currently hold a window, in the order the checks are written. A form variable that is
' Nothing just skips that window, so one reply can refresh no screens, one screen or several.
' Apart from the lower-grid table cached in g_dtdorlalixdualreportlowwerdt, the handlers keep no
' state of their own. Any exception raised inside a handler's Try is passed to ErrorLog_Common and
' is not propagated to the caller.
Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Imports UTIL.mdlRes_NewDTHandling
Imports UTIL.mdlLog
Imports ClassLibrary.mdlCommon
Imports ClassLibrary.mdlMATIP1
Imports ClassLibrary.mdlPosition
Imports ClassLibrary.mdlGlobalVariables
Namespace xHawkEyeClient
Partial Module mdlRes_NewDTHandling
    

    ''' <summary>
    ''' Sends the decoded table only to oFrmOMM_OI_ClientWiseNew_NSEComm. The BSE handler below has
    ''' the same body and differs only in its target form.
    ''' </summary>
    Public Sub ProcessOMMOIClientWise_NSEComm(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            ' Every handler here except ProcessDorlalixdualrequpper decodes with MSG_NEW_DT,
            ' whichever request the reply answers.
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            ' When SendComp is False, no form is touched for this reply, and nothing here keeps
            ' the bytes for a later attempt.
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt

                If Not IsNothing(oFrmOMM_OI_ClientWiseNew_NSEComm) Then
                    ' PopulateData gets the decoded table and a fixed second argument of 0, like
                    ' every two-argument PopulateData call in this module.
                    oFrmOMM_OI_ClientWiseNew_NSEComm.PopulateData(dt, 0)
                End If

            End If

        Catch ex As Exception
            ' GetCurrentMethod gives ErrorLog_Common the MethodBase of the running handler, so the
            ' log entry names the method that failed. Every handler in this module ends with the
            ' same two lines.
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the NSE handler above, except that the table goes to
    ''' oFrmOMM_OI_ClientWiseNew_BSEComm.
    ''' </summary>
    Public Sub ProcessOMMOIClientWise_BSEComm(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt

                If Not IsNothing(oFrmOMM_OI_ClientWiseNew_BSEComm) Then
                    oFrmOMM_OI_ClientWiseNew_BSEComm.PopulateData(dt, 0)
                End If

            End If

        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Same fan-out as ProcessCommodityPosnReq, except that ofrmCPApproval is never updated. A
    ''' reply routed here leaves the approval window's position data as it was.
    ''' </summary>
    Public Sub ProcessCommodityPosnReq1(ByVal BytesRecd() As Byte)
        Try
            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' oFrmDtReport is fed first. If its PopulateDtDispData throws, control jumps to
                ' the Catch, and the position windows below miss this reply.
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtDispData(dt)
                If Not IsNothing(ofrmCommodityPosn) Then
                    ofrmCommodityPosn.PopulateCommodityPosnReq(dt)
                End If
                If Not IsNothing(ofrmCommodityPosnNew) Then
                    ofrmCommodityPosnNew.PopulateData(dt, 0)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes up to four windows from one reply, in this order: the generic table report, the
    ''' two commodity position windows, then the position part of the approval window.
    ''' </summary>
    Public Sub ProcessCommodityPosnReq(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)

            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' Each open window receives the same DataTable reference; this handler makes no
                ' separate copies.
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtDispData(dt)
                If Not IsNothing(ofrmCommodityPosn) Then
                    ofrmCommodityPosn.PopulateCommodityPosnReq(dt)
                End If
                If Not IsNothing(ofrmCommodityPosnNew) Then
                    ofrmCommodityPosnNew.PopulateData(dt, 0)
                End If
                ' Position rows reach ofrmCPApproval through PopulatePosnData, while the margin
                ' handlers send their rows through PopulateMgnData.
                If Not IsNothing(ofrmCPApproval) Then
                    ofrmCPApproval.PopulatePosnData(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Margin counterpart of ProcessCommodityPosnReq: the report window, the two commodity margin
    ''' windows and the approval window's margin part, in that order.
    ''' </summary>
    Public Sub ProcessCommodityMarginReq(ByVal BytesRecd() As Byte)
        Try
            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtDispData(dt)
                If Not IsNothing(ofrmCommodityMargin) Then

                    ofrmCommodityMargin.PopulateCommodityMarginReq(dt)
                End If
                ' This call runs whether or not ofrmCommodityMargin was open, because each window
                ' has its own independent Nothing check.
                If Not IsNothing(ofrmCommodityMarginNew) Then
                    ofrmCommodityMarginNew.PopulateData(dt, 0)
                End If
                If Not IsNothing(ofrmCPApproval) Then
                    ' PopulateMgnData keeps margin rows on the margin side of ofrmCPApproval,
                    ' apart from the position rows.
                    ofrmCPApproval.PopulateMgnData(dt)
                End If

            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' The body matches ProcessCommodityPosnReq line for line, so position approval replies refresh
    ''' exactly the same windows as ordinary position replies.
    ''' </summary>
    Public Sub ProcessCommodityPosnApprovalReq(ByVal BytesRecd() As Byte)
        Try
            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtDispData(dt)
                If Not IsNothing(ofrmCommodityPosn) Then
                    ofrmCommodityPosn.PopulateCommodityPosnReq(dt)
                End If
                If Not IsNothing(ofrmCommodityPosnNew) Then
                    ofrmCommodityPosnNew.PopulateData(dt, 0)
                End If
                If Not IsNothing(ofrmCPApproval) Then
                    ofrmCPApproval.PopulatePosnData(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' The body matches ProcessCommodityMarginReq, so a margin approval reply refreshes the report,
    ''' both margin windows and the approval window's margin part.
    ''' </summary>
    Public Sub ProcessCommodityMarginApprovalReq(ByVal BytesRecd() As Byte)
        Try
            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtDispData(dt)
                If Not IsNothing(ofrmCommodityMargin) Then
                    ofrmCommodityMargin.PopulateCommodityMarginReq(dt)
                End If
                If Not IsNothing(ofrmCommodityMarginNew) Then
                    ofrmCommodityMarginNew.PopulateData(dt, 0)
                End If
                If Not IsNothing(ofrmCPApproval) Then
                    ofrmCPApproval.PopulateMgnData(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Only ofrmCPApproval is updated here, through its one-argument PopulateData, and not through
    ''' the position or margin methods used above.
    ''' </summary>
    Public Sub ProcessApproveTradesReq(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                If Not IsNothing(ofrmCPApproval) Then
                    ofrmCPApproval.PopulateData(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' The decoded table goes to ofrmCPApproval.ExportData rather than to a populate method. If
    ''' that window is closed, the reply goes nowhere.
    ''' </summary>
    Public Sub ProcessRMSExportGU(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                If Not IsNothing(ofrmCPApproval) Then
                    ofrmCPApproval.ExportData(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    Public Sub ProcessMarginAlerts(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
            End If

        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try

    End Sub
    Public Sub ProcessTMOIALERTs(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' MsgCode plays no part in decoding. It is only forwarded, together with the decoded
    ''' ReportCode, to the main window's populate call.
    ''' </summary>
    Public Sub ProcessDynamicReport(ByVal BytesRecd() As Byte, ByVal MsgCode As MessageCodes)
        Try
            Dim oDtStructData As New stRetDataDt


            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)

            If oDtStructData.SendComp = True Then
                ' A DataTable result takes priority: the DataSet is checked only when dt is
                ' Nothing. If both are Nothing, this reply produces no call at all.
                If Not IsNothing(oDtStructData.dt) Then
                    Dim dt As DataTable = oDtStructData.dt
                    g_objMDIMain.populateDynamicReport(dt, MsgCode, oDtStructData.ReportCode)
                ElseIf Not IsNothing(oDtStructData.ds) Then
                    Dim ds As DataSet = oDtStructData.ds
                    ' DataSet results go to populateDynamicReport1, which receives the whole set
                    ' with the same MsgCode and ReportCode.
                    g_objMDIMain.populateDynamicReport1(ds, MsgCode, oDtStructData.ReportCode)
                End If
            End If

        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' This overload takes an ErrorMessage instead of bytes and passes it straight to
    ''' g_objMDIMain.ShowErrMsg, with no decoding and no SendComp check.
    ''' </summary>
    Public Sub ProcessDynamicReport(ByVal oErrorMessage As ErrorMessage)
        Try
            g_objMDIMain.ShowErrMsg(oErrorMessage)
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    Public Sub ProcessClientOIALERTs(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    Public Sub ProcessMenuNamesResponse(ByVal BytesRecd() As Byte)
        Try
            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' AndAlso short-circuits, so IsDisposed is read only on a reference that is not
                ' Nothing. A disposed main window is skipped instead of being given the table.
                If Not IsNothing(g_objMDIMain) AndAlso Not g_objMDIMain.IsDisposed Then g_objMDIMain.ChangeMenuCaption(dt)
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    Public Sub ProcessScripDashboard(ByVal BytesRecd() As Byte)
        Try
            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' Single target: the table reaches ofrmScripDashboard while it is open and is
                ' discarded otherwise.
                If Not IsNothing(ofrmScripDashboard) Then ofrmScripDashboard.PopulateScripDashboardData(dt)
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    Public Sub ProcessDGCXAllEXCHSummary(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' The summary table is delivered only while ofrmDGCXAllEXCHSummary holds a window.
                ' Nothing keeps it for a window opened later.
                If Not IsNothing(ofrmDGCXAllEXCHSummary) Then
                    ofrmDGCXAllEXCHSummary.PopulateDGCXAllEXCHSummary(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    Public Sub ProcessPMLA1(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' oFrmPMLA receives the table through PopulatePMLA1; no other window is updated
                ' from this reply.
                If Not IsNothing(oFrmPMLA) Then
                    oFrmPMLA.PopulatePMLA1(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    'Added as part of MIP Version DT Handling
    Public Sub ProcessVarMarginResponse(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' The global g_ofrmVarMarginBSE_NSE is the only consumer of this reply.
                If Not IsNothing(g_ofrmVarMarginBSE_NSE) Then
                    g_ofrmVarMarginBSE_NSE.PopulateVarMargin(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    Public Sub ProcessMarginDifferencereportResponse(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' The decoded table goes to g_ofrmMarginDiffReport alone, through
                ' PopulateMarginDifferencereport.
                If Not IsNothing(g_ofrmMarginDiffReport) Then
                    g_ofrmMarginDiffReport.PopulateMarginDifferencereport(dt)

                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    Public Sub ProcessOfflineOrdersResponse(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' Offline order rows reach g_ofrmOfflineOrders only when that global holds a
                ' window.
                If Not IsNothing(g_ofrmOfflineOrders) Then
                    g_ofrmOfflineOrders.PopulateOfflineOrders(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    Public Sub ProcessDorlalixdualreq(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' The table is stored in g_dtdorlalixdualreportlowwerdt before the form check, so
                ' the module-level value is replaced even while the report window is closed.
                g_dtdorlalixdualreportlowwerdt = dt
                If Not IsNothing(oFrmDorlalixDueReport) Then
                    ' The form is given the stored reference, which is the same object as dt.
                    oFrmDorlalixDueReport.PopulateDorlalixDualReportlowergrid(g_dtdorlalixdualreportlowwerdt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other decoding handlers, this one passes the caller's MsgCode to ProcessDtData,
    ''' so the caller chooses the message code the decoding is done with.
    ''' </summary>
    Public Sub ProcessDorlalixdualrequpper(ByVal BytesRecd() As Byte, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes)
        Try

            Dim oDtStructData As stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MsgCode)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' Conv2Str turns ReportCode into a string before the table check, so the code is
                ' ready for ShowReportCode even when the reply has no table.
                Dim rptcode As String = ClassLibrary.mdlCommon.Conv2Str(oDtStructData.ReportCode)
                ' Only this handler checks dt for Nothing before populating. A reply without a
                ' table skips the upper grid but still reaches the report-code step.
                If Not IsNothing(dt) Then
                    If Not IsNothing(oFrmDorlalixDueReport) Then
                        oFrmDorlalixDueReport.PopulateDorlalixDualReportuppergrid(dt)
                    End If
                End If
                ' ShowReportCode runs whenever the window is open, with or without a table in this reply.
                If Not IsNothing(oFrmDorlalixDueReport) Then
                    oFrmDorlalixDueReport.ShowReportCode(rptcode)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub

    Public Sub ProcessScripProDetailsResponse(ByVal BytesRecd() As Byte)
        Try

            Dim oDtStructData As New stRetDataDt
            oDtStructData = ProcessDtData(BytesRecd, eRetType.DataTable, MessageCodes.MSG_NEW_DT)
            If oDtStructData.SendComp = True Then
                Dim dt As DataTable = oDtStructData.dt
                ' The table goes to oFrmbanscrippro.PopulateScripProdet while that window is open
                ' and is dropped otherwise.
                If Not IsNothing(oFrmbanscrippro) Then
                    oFrmbanscrippro.PopulateScripProdet(dt)
                End If
            End If
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            ErrorLog_Common(ex, st)
        End Try
    End Sub
   
End Module
End Namespace
