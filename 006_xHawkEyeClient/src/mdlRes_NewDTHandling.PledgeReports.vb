' Decodes report responses that arrive as byte arrays and hands the result to whichever report
' form should display it. Every handler takes the same path: ProcessDtData turns BytesRecd into a
' stRetDataDt, always with MessageCodes.DTResponse_NEW2, asking either for a single DataTable
' (eRetType.dt) or for a DataSet (eRetType.ds). The result is passed on only when SendComp is
' True. The target forms are held in variables declared outside these methods, and each is checked
' against Nothing before use, so a response for a form that is not open is dropped. Any exception
' raised while decoding or populating is logged through ErrorLog_Common and not rethrown.
Imports System.Reflection
Imports xCommonStruct
Imports UTIL.mdlRes_NewDTHandling
Imports UTIL.mdlGenRes
Imports UTIL.mdlLog
Imports UTIL.mdlMiscFunc
Imports UTIL.mdlGeneralMiscFunc

Namespace xHawkEyeClient
Partial Module mdlRes_NewDTHandling

    ''' <summary>
    ''' Handles one decoded response by asking ProcessDtData for a single table. When SendComp is
    ''' False nothing further happens: no form is updated and nothing is logged, so the form keeps
    ''' whatever it was already showing.
    ''' </summary>
    Public Sub ProcessCircuitObservation2DetResponse(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            ' Every handler in this module passes the same DTResponse_NEW2 code, so the code does
            ' not pick the report. Which form receives the table depends only on which handler was
            ' called for these bytes.
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)

            ' SendComp is the only gate. RetData.dt is not checked for Nothing or for zero rows
            ' here, so an empty table is still passed to the form when SendComp is True.
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt

                ' The IsNothing guard covers a form that was never opened or whose variable has
                ' been cleared. Without it, a response arriving after the form is gone would raise
                ' a NullReferenceException, which the Catch would then log.
                If Not IsNothing(ofrmCircuitObservation2) Then ofrmCircuitObservation2.PopulateofrmCircuitObservation2(ldt)

            End If
        Catch ex As Exception
            ' MethodBase.GetCurrentMethod names this handler in the log, which is why
            ' System.Reflection is imported. The exception is swallowed here, so the code that
            ' passed in the bytes never learns that decoding or display failed.
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same decode, gate and populate sequence as the handler above; the only
    ''' difference is the target, oFrmVenScripConcReport.
    ''' </summary>
    Public Sub ProcessVenScripConcReport(ByVal BytesRecd() As Byte)
        Try

            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)

            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(oFrmVenScripConcReport) Then oFrmVenScripConcReport.PopulateVenScripConcReport(ldt)

            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Sends one table to two forms. Each form is checked on its own, so either one can be open
    ''' without the other. oFrmDtReport is always populated first, and both forms receive the same
    ''' DataTable instance, because this method makes no copy.
    ''' </summary>
    Public Sub ProcessPriviNexFile(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                Dim ldt As DataTable = RetData.dt
                ' If PopulateDtData throws, control jumps to the Catch before ofrmPriviNexNew is
                ' reached, so the second form misses this response entirely.
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtData(ldt)
                If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.PopulateMaalClientData(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Public Sub ProcessPriviNexFile1(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                Dim ldt As DataTable = RetData.dt
                ' Same order and shared table as in ProcessPriviNexFile. Only the Maal Phodo
                ' target differs: analysis data goes to PopulateMaalAnaData.
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtData(ldt)
                ' PopulateMaalAnaData and PopulateMaalAnalysisData (used by the next handler) are
                ' separate methods on the same form. Keep them apart when editing either handler.
                If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.PopulateMaalAnaData(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' A third use of the two-form pattern. It differs from ProcessPriviNexFile1 only in its last
    ''' call, PopulateMaalAnalysisData, so the two handlers must stay bound to their own messages.
    ''' </summary>
    Public Sub ProcessPriviNexAnalysis(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                Dim ldt As DataTable = RetData.dt
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtData(ldt)
                If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.PopulateMaalAnalysisData(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Single-target handler for oFrmClientPosition. The form method is named
    ''' PopulateCientPosition, and any rename has to match that spelling on the form.
    ''' </summary>
    Public Sub ProcessClientPositionAsthaDataResponse(ByVal BytesRecd() As Byte)
        Try

            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)

            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(oFrmClientPosition) Then oFrmClientPosition.PopulateCientPosition(ldt)

            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The summary response for pledge report III. It shares g_ofrmPledgereport with the details
    ''' handler below, and the form can tell the two responses apart only by which Populate method
    ''' is called, because both are decoded with the same message code.
    ''' </summary>
    Public Sub ProcessPledgeReportIII(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_ofrmPledgereport) Then g_ofrmPledgereport.PopulatePledgeReportIII(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' The details counterpart of ProcessPledgeReportIII. It fills the same form through
    ''' PopulatePledgeReportIIIDetails, so swapping the two handlers would put detail rows into the
    ''' summary view.
    ''' </summary>
    Public Sub ProcessPledgeReportIIIDetails(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_ofrmPledgereport) Then g_ofrmPledgereport.PopulatePledgeReportIIIDetails(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Fills g_oFrmBranchwiseTurnOver through PopulateBranchwiseClient, using the same single-table
    ''' path as the other handlers.
    ''' </summary>
    Public Sub ProcessBranchwiseClient(ByVal BytesRecd() As Byte)
        Try

            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_oFrmBranchwiseTurnOver) Then g_oFrmBranchwiseTurnOver.PopulateBranchwiseClient(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Summary response for g_oFrmReport3. It is paired with ProcessReport3Details, which targets
    ''' the same form with a different Populate method.
    ''' </summary>
    Public Sub Processreport3(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_oFrmReport3) Then g_oFrmReport3.Populatereport3(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Detail rows for g_oFrmReport3. The guard and the error logging match the summary handler, so
    ''' a missing form drops both kinds of response the same way.
    ''' </summary>
    Public Sub ProcessReport3Details(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_oFrmReport3) Then g_oFrmReport3.PopulateReport3Details(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Single-table handler for g_oFrmSquareOfReport.
    ''' </summary>
    Public Sub ProcessSquareOfReport(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_oFrmSquareOfReport) Then g_oFrmSquareOfReport.PopulateSquareOfReport(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Pledge1 and Pledge2 details go to two separate forms, g_ofrmPledge1 and g_ofrmPledge2.
    ''' Opening one of them does not make the other receive data.
    ''' </summary>
    Public Sub ProcessPledge1Details(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_ofrmPledge1) Then g_ofrmPledge1.PopulatePledge1Details(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same as ProcessPledge1Details, but the target is g_ofrmPledge2 and the call is
    ''' PopulatePledge2Details.
    ''' </summary>
    Public Sub ProcessPledge2Details(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_ofrmPledge2) Then g_ofrmPledge2.PopulatePledge2Details(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the two-form pattern with oFrmAgeingReport as the second target. As in the PriviNex
    ''' handlers, oFrmDtReport is fed first, and an exception there skips PopulateNewAgeingData.
    ''' </summary>
    Public Sub ProcessAgeingNewReport(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                Dim ldt As DataTable = RetData.dt
                If Not IsNothing(oFrmDtReport) Then oFrmDtReport.PopulateDtData(ldt)
                If Not IsNothing(oFrmAgeingReport) Then oFrmAgeingReport.PopulateNewAgeingData(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Summary response for g_ofrmUnpledgereportI. It is paired with ProcessUnPledgeReportDetails,
    ''' which targets the same form.
    ''' </summary>
    Public Sub ProcessUnPledgeReportIReport(ByVal BytesRecd() As Byte)
        Try

            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_ofrmUnpledgereportI) Then g_ofrmUnpledgereportI.PopulateUnPledgeReportI(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Detail rows for the same unpledge form, delivered through PopulateUnPledgeReportIDetails.
    ''' </summary>
    Public Sub ProcessUnPledgeReportDetails(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_ofrmUnpledgereportI) Then g_ofrmUnpledgereportI.PopulateUnPledgeReportIDetails(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Single-table handler for g_ofrmPledgereportV.
    ''' </summary>
    Public Sub ProcessPledgeReportV(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(g_ofrmPledgereportV) Then g_ofrmPledgereportV.PopulatePledgeReportV(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for a DataSet instead of a table: eRetType.ds is passed and RetData.ds is read. The
    ''' requested type and the field that is read must change together.
    ''' </summary>
    Public Sub ProcessMaalFile(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.ds, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                Dim lds As DataSet = RetData.ds
                ' Only ofrmPriviNexNew receives the set. Unlike the table-based PriviNex handlers,
                ' this one does not feed oFrmDtReport.
                If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.PopulatePriviNexFile(lds)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same DataSet path as ProcessMaalFile; the set goes to PopulateDownloadMTMFiles on
    ''' ofrmPriviNexNew.
    ''' </summary>
    Public Sub ProcessDownloadMTMFiles(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.ds, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                Dim lds As DataSet = RetData.ds
                If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.PopulateDownloadMTMFiles(lds)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same DataSet path again, this time through PopulateDownloadReverseFiles. All three
    ''' DataSet handlers depend on ofrmPriviNexNew being open.
    ''' </summary>
    Public Sub ProcessDownloadReverseFiles(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.ds, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                Dim lds As DataSet = RetData.ds
                If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.PopulateDownloadReverseFiles(lds)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' This NCDEX handler is one of three SPAN handlers; the NSECOMM and BSECOMM handlers below
    ''' match it except for the target form. Each one passes the literal 0 as the second argument to
    ''' PopulateData.
    ''' </summary>
    Public Sub ProcessNCDEXLATESTSPANResponseNew(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)

            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(ofrmNCDEXLatestSPANnew) Then ofrmNCDEXLatestSPANnew.PopulateData(ldt, 0)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the NCDEX handler, but the target is ofrmNSECOMMLatestSPANnew, with the same fixed
    ''' second argument of 0.
    ''' </summary>
    Public Sub ProcessNSECOMMLATESTSPANResponseNew(ByVal BytesRecd() As Byte)
        Try

            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)

            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(ofrmNSECOMMLatestSPANnew) Then ofrmNSECOMMLatestSPANnew.PopulateData(ldt, 0)

            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same again for ofrmBSECOMMLatestSPANnew. A change to how one SPAN form is populated likely
    ''' belongs in all three handlers.
    ''' </summary>
    Public Sub ProcessBSECOMMLATESTSPANResponseNew(ByVal BytesRecd() As Byte)
        Try

            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)

            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(ofrmBSECOMMLatestSPANnew) Then ofrmBSECOMMLatestSPANnew.PopulateData(ldt, 0)

            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Single-table handler for oFrmRelPositionConversionReport.
    ''' </summary>
    Public Sub ProcessReliancePositionconversionReport(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(oFrmRelPositionConversionReport) Then oFrmRelPositionConversionReport.PopulateRelPositionConversionReport(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Single-table handler for oFrmPeakMarginReport. Like every handler here, it updates nothing
    ''' unless SendComp is True and the form variable is set.
    ''' </summary>
    Public Sub ProcessPeakMarginReport(ByVal BytesRecd() As Byte)
        Try
            Dim RetData As stRetDataDt
            '************* Initialisation ***********
            RetData = New stRetDataDt
            RetData = ProcessDtData(BytesRecd, eRetType.dt, MessageCodes.DTResponse_NEW2)
            If RetData.SendComp Then
                '************** Set Completed  *********************
                Dim ldt As DataTable
                ldt = RetData.dt
                If Not IsNothing(oFrmPeakMarginReport) Then oFrmPeakMarginReport.PopulatePeakMarginReport(ldt)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Module
End Namespace
