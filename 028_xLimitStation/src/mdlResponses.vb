Imports LimitStructure.mdlStructureServer
Imports LimitStructure.mdlCommon
Imports ClassLibrary.mdlCommon

''' <summary>
''' The server's replies as ProcessData hands them on: each is read into its structure, kept in
''' g_objLimitReqs and passed to the windows that show it. Replies for windows of the larger program
''' that this one does not hold are only logged.
''' </summary>
Public Module mdlResponses

    Public Sub ProcessLoginResponse(ByVal Bytes2Process() As Byte)
        Try
            Dim objResp As LoginResponse = CType(Bytes2Struct(Bytes2Process, GetType(LoginResponse)), LoginResponse)
            UpdateLogFile("Login: " & objResp.Message)
            If objResp.Success Then gblVar.LastLoginDt = objResp.LastLoginDt
            g_objMDIMain.OnLoginResponse(objResp)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>The morning limits of the clients this login sees.</summary>
    Public Sub ProcessInitLimit(ByVal Bytes2Process() As Byte)
        Try
            Dim alInit As New ArrayList
            alInit.Add(Bytes2Struct(Bytes2Process, GetType(InitLimits)))
            g_objLimitReqs.AddInitialLimit(alInit)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>The requests already raised today.</summary>
    Public Sub ProcessDayLimit(ByVal Bytes2Process() As Byte)
        Try
            Dim alReqs As New ArrayList
            alReqs.Add(Bytes2Struct(Bytes2Process, GetType(RequestedLimits)))
            g_objLimitReqs.AddLimitReq(alReqs)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub ProccesLoginIDWiseLimitAmt(ByVal Bytes2Process() As Byte)
        Try
            Dim objResp As LoginIdWiseLimitAmt = CType(Bytes2Struct(Bytes2Process, GetType(LoginIdWiseLimitAmt)), LoginIdWiseLimitAmt)
            For Each stData As LoginIdWiseLimitAmtData In objResp.Data
                If stData.LoginId = gblVar.UserID.Trim Then g_stLoginLimitAmt = stData
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A request as the server took it in (docket number, status): the station's own (bOwn, 14009)
    ''' or another station's (14011).
    ''' </summary>
    Public Sub ProcessNewLimit(ByVal Bytes2Process() As Byte, ByVal bOwn As Boolean)
        Try
            Dim stLimitReq As ReqLimitData = CType(Bytes2Struct(Bytes2Process, GetType(ReqLimitData)), ReqLimitData)
            g_objLimitReqs.AddLimitReq(stLimitReq)
            If g_ofrmLimit IsNot Nothing AndAlso Not g_ofrmLimit.IsDisposed Then g_ofrmLimit.UpdateNewLimit(stLimitReq)
            If g_ofrmViewAllLimit IsNot Nothing AndAlso Not g_ofrmViewAllLimit.IsDisposed Then g_ofrmViewAllLimit.UpdateNewLimit(stLimitReq)
            UpdateLog("Limit request " & stLimitReq.DocketNo & " for " & stLimitReq.ClientCode & ": " & stLimitReq.Status.ToString, bOwn)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A limit raised and approved by head office: this station's own (14024) or another's sent to
    ''' all (14025, bMcast), which leaves the head-office form's fields as they are.
    ''' </summary>
    Public Sub ProcessNewLimitByHO(ByVal Bytes2Process() As Byte, ByVal bMcast As Boolean, ByVal bOwn As Boolean)
        Try
            Dim stLimitReq As ReqLimitData = CType(Bytes2Struct(Bytes2Process, GetType(ReqLimitData)), ReqLimitData)
            g_objLimitReqs.AddLimitReq(stLimitReq)
            If g_ofrmLimit IsNot Nothing AndAlso Not g_ofrmLimit.IsDisposed Then g_ofrmLimit.UpdateNewLimitByHo(stLimitReq)
            If g_ofrmViewAllLimit IsNot Nothing AndAlso Not g_ofrmViewAllLimit.IsDisposed Then g_ofrmViewAllLimit.UpdateNewLimitByHo(stLimitReq)
            If g_ofrmReqApproveByHo IsNot Nothing AndAlso Not g_ofrmReqApproveByHo.IsDisposed Then g_ofrmReqApproveByHo.ClearFields(bMcast)
            UpdateLog("Limit " & stLimitReq.DocketNo & " for " & stLimitReq.ClientCode & " approved by head office", bOwn)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub ProcessGetBankName(ByVal Bytes2Process() As Byte)
        Try
            Dim alBanks As New ArrayList
            alBanks.Add(Bytes2Struct(Bytes2Process, GetType(ClientBankInfoRes)))
            If g_ofrmLimit IsNot Nothing AndAlso Not g_ofrmLimit.IsDisposed Then g_ofrmLimit.AddBankToCmb(alBanks)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>Head office's decision on a request (approved, partly approved or rejected).</summary>
    Public Sub ProcessUpdateStatusByHoResponse(ByVal Bytes2Process() As Byte)
        Try
            Dim stUpd As UpdateStatusHo = CType(Bytes2Struct(Bytes2Process, GetType(UpdateStatusHo)), UpdateStatusHo)
            g_objLimitReqs.UpdateApprovedReq(stUpd)
            If g_ofrmLimit IsNot Nothing AndAlso Not g_ofrmLimit.IsDisposed Then g_ofrmLimit.UpdateLimit(stUpd)
            If g_ofrmViewAllLimit IsNot Nothing AndAlso Not g_ofrmViewAllLimit.IsDisposed Then g_ofrmViewAllLimit.UpdateLimit(stUpd)
            UpdateLog("Limit request " & stUpd.DocketNo & " for " & stUpd.ClientCode & ": " & stUpd.status.ToString & " " & stUpd.HORemarks, True)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private m_msChqImage As New IO.MemoryStream

    ''' <summary>A cheque image comes in pieces; the last one (SendComplete) shows it.</summary>
    Public Sub ProcessViewChqImageResponse(ByVal Bytes2Process() As Byte)
        Try
            Dim stImg As ChequeImage = CType(Bytes2Struct(Bytes2Process, GetType(ChequeImage)), ChequeImage)
            m_msChqImage.Write(stImg.ImageData, 0, stImg.Length)
            If stImg.SendComplete Then
                Dim abImage() As Byte = m_msChqImage.ToArray
                m_msChqImage = New IO.MemoryStream
                g_objLimitReqs.AddChequeImage(stImg.DocketNo, abImage)
                g_objMDIMain.DispChqImg(abImage)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub ProcessCancelAddLimiReq(ByVal Bytes2Process() As Byte)
        Try
            Dim stReq As ViewChqImageReq = CType(Bytes2Struct(Bytes2Process, GetType(ViewChqImageReq)), ViewChqImageReq)
            If g_ofrmLimit IsNot Nothing AndAlso Not g_ofrmLimit.IsDisposed Then g_ofrmLimit.CancelNewLimitReq(stReq.DocketNo)
            UpdateLog("Limit request " & stReq.DocketNo & " cancelled", True)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ' Replies for windows this program does not hold: logged only.
    Public Sub ProccesXtbToEnableResponse(ByVal Bytes2Process() As Byte)
        UpdateLogFile("XtbToEnable reply not used here")
    End Sub
    Public Sub ProccesPredefinedReasons(ByVal Bytes2Process() As Byte)
        UpdateLogFile("PredefinedReasons reply not used here")
    End Sub
    Public Sub ProccesColumn2HideResponse(ByVal Bytes2Process() As Byte)
        UpdateLogFile("Column2Hide reply not used here")
    End Sub
    Public Sub ProcessLimitUpdationLog(ByVal Bytes2Process() As Byte)
        UpdateLogFile("LimitUpdationLog reply not used here")
    End Sub
    Public Sub ProcessGetHistoryDate(ByVal Bytes2Process() As Byte)
        UpdateLogFile("GetLimitHistoryDate reply not used here")
    End Sub
    Public Sub ProcessGetHistoryData(ByVal Bytes2Process() As Byte)
        UpdateLogFile("GetHisToricalData reply not used here")
    End Sub
    Public Sub ProcessGetLimitHistoryDateWiseClientCode(ByVal Bytes2Process() As Byte)
        UpdateLogFile("GetLimitHistoryDateWiseClientCode reply not used here")
    End Sub
    Public Sub ProcessEntityIDs(ByVal Bytes2Process() As Byte)
        UpdateLogFile("GetEntityIds reply not used here")
    End Sub
    Public Sub ProcessExchangeData(ByVal Bytes2Process() As Byte)
        UpdateLogFile("GetExchange reply not used here")
    End Sub
    Public Sub ProcessBrokGridData(ByVal Bytes2Process() As Byte)
        UpdateLogFile("BrokGridData reply not used here")
    End Sub
    Public Sub ProcessBrokGridExchWiseData(ByVal Bytes2Process() As Byte)
        UpdateLogFile("BrokGridExchWiseData reply not used here")
    End Sub
    Public Sub ProcessDesigNationMaster(ByVal Bytes2Process() As Byte)
        UpdateLogFile("DesigNationMaster reply not used here")
    End Sub
    Public Sub ProcessBrokGridDataEntityWise(ByVal Bytes2Process() As Byte)
        UpdateLogFile("BrokGridDataEntityWise reply not used here")
    End Sub
    Public Sub ProcessBrokGridDataDateWise(ByVal Bytes2Process() As Byte)
        UpdateLogFile("BrokGridDataDateWise reply not used here")
    End Sub
    Public Sub ProcessGETMappedBrIPLIST(ByVal Bytes2Process() As Byte)
        UpdateLogFile("GETMappedBrIPLIST reply not used here")
    End Sub
    Public Sub ProcessClientCodeManagerMismatch(ByVal Bytes2Process() As Byte)
        UpdateLogFile("ClientCodeManagerMismatch reply not used here")
    End Sub
    Public Sub ProcessStatusDetailsResponse(ByVal Bytes2Process() As Byte)
        UpdateLogFile("StatusDetails reply not used here")
    End Sub
    Public Sub ProcessClientVersionRes(ByVal Bytes2Process() As Byte)
        UpdateLogFile("ClientVersionRes reply not used here")
    End Sub
    Public Sub ProcessAutoUpdateResp(ByVal Bytes2Process() As Byte)
        UpdateLogFile("AutoUpdateResp reply not used here")
    End Sub
End Module
