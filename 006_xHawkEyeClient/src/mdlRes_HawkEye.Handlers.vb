Imports System.Reflection
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdlStructures
Imports ClientServer.mdlCommon
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Partial Public Module mdlRes_HawkEye

    ''' <summary>
    ''' Second stop of every reply ProcessDataHawkEye routes: the table-packed (combined) report
    ''' replies go to ProcessDTNew, which unpacks them and fills their window, the commodity latest
    ''' SPAN and the SMS/e-mail data tables to their own handlers. Other codes were handled, or
    ''' dropped, by the Select of ProcessDataHawkEye.
    ''' </summary>
    Private Sub CombinedReportHawkEye(ByVal Bytes2Process() As Byte, ByVal iMsgCode As MessageCodes)
        Select Case iMsgCode
            Case MessageCodes.MC_RaldavelNBFCReportNew, MessageCodes.MC_RaldavelNBFCReportNew1, MessageCodes.MC_PMLANEW,
                 MessageCodes.MC_PMLANEW_UPPER, MessageCodes.MC_PMLANEW_UPPER_FND, MessageCodes.MC_PMLANEW_LOWER
                ProcessDTNew(Bytes2Process, iMsgCode)
            Case MessageCodes.NCDEXLatestSPANNEW : ProcessNCDEXLATESTSPANResponseNew(Bytes2Process)
            Case MessageCodes.BSECOMMLatestSPANNEW : ProcessBSECOMMLATESTSPANResponseNew(Bytes2Process)
            Case MessageCodes.NSECOMMLatestSPANNEW : ProcessNSECOMMLATESTSPANResponseNew(Bytes2Process)
            Case MessageCodes.MCXLatestSPANNEW : ProcessMCXLATESTSPANResponseNew(Bytes2Process)
            Case MessageCodes.SmsEmailData : ProcessSmsEmailData(Bytes2Process)
            Case MessageCodes.KitStatusResponse, MessageCodes.ViewLimitRequestResp, MessageCodes.LoadPayOutResponse, MessageCodes.CTCLRefreshData,
                 MessageCodes.CSS_ClPersonalDetResp, MessageCodes.CSS_ClientDetailResponse, MessageCodes.CSS_LedgerBalanceResp, MessageCodes.CSS_HoldingPosn,
                 MessageCodes.CSS_ClientRTCashResp, MessageCodes.CSS_ClientRTFNOResp, MessageCodes.CSS_MCXClPosnwithBOD, MessageCodes.CSS_NCDEXclPosnwithBOD,
                 MessageCodes.CSS_NSESX, MessageCodes.CSS_MCXSX, MessageCodes.CSS_ClientTradesResp, MessageCodes.CSS_NakedSell,
                 MessageCodes.Util_PendingRespHO, MessageCodes.Util_SearchCircResp, MessageCodes.Util_PendingJVRespHO, MessageCodes.Util_PendingJoRespHO,
                 MessageCodes.Util_PendingAssetResp, MessageCodes.Util_CMSPendingResp, MessageCodes.Util_GetUnCheckedVchrsResp
                g_objMDIMain.ShowScreenReply(Bytes2Process, iMsgCode)
        End Select
    End Sub

    ''' <summary>
    ''' One packet of a paged reply for the handler mbHandler: its packets gather until the one with
    ''' Pktcount 0, then their rows (Resp2Table) go to the window's sPopulate method, or, with
    ''' bPacketList, the gathered packets themselves. A packet that does not decode counts as an
    ''' empty one, as CType of Nothing to the structure gave before.
    ''' </summary>
    Private Sub ShowReply(ByVal bytes2Process() As Byte, ByVal tPacket As Type, ByVal oForm As Object, ByVal sPopulate As String, ByVal mbHandler As MethodBase, Optional ByVal bPacketList As Boolean = False, Optional ByVal sKey As String = Nothing)
        Try
            sKey = If(sKey, mbHandler.Name)
            If Not m_dicReplyPackets.ContainsKey(sKey) Then m_dicReplyPackets(sKey) = New ArrayList
            Dim lstPackets As ArrayList = m_dicReplyPackets(sKey)
            Dim stPacket As Object = If(Bytes2Struct(bytes2Process, tPacket), Activator.CreateInstance(tPacket))
            lstPackets.Add(stPacket)
            If Not IsNothing(oForm) Then oForm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oForm) Then CallByName(oForm, sPopulate, CallType.Method, If(bPacketList, lstPackets, Resp2Table(lstPackets)))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, mbHandler)
        End Try
    End Sub
    Private ReadOnly m_dicReplyPackets As New Dictionary(Of String, ArrayList)

    ''' <summary>The report window that last asked under each request code.</summary>
    Private ReadOnly m_dicReportAskers As New Dictionary(Of MessageCodes, Form)

    Public Sub RememberReportAsker(ByVal iCode As MessageCodes, ByVal oForm As Form)
        SyncLock m_dicReportAskers
            m_dicReportAskers(iCode) = oForm
        End SyncLock
    End Sub

    ''' <summary>
    ''' A reply under a report window's own request code that no arm routes: its packets (the general
    ''' position packet) go to the window that asked, while it is open.
    ''' </summary>
    Private Sub ShowAskersReply(ByVal bytes2Process() As Byte, ByVal iMsgCode As MessageCodes)
        Dim oForm As Form = Nothing
        SyncLock m_dicReportAskers
            If Not m_dicReportAskers.TryGetValue(iMsgCode, oForm) Then Exit Sub
        End SyncLock
        If oForm.IsDisposed Then Exit Sub
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oForm, "PopulateDtData", MethodBase.GetCurrentMethod(), False, iMsgCode.ToString)
    End Sub

    ''' <summary>
    ''' The rows of a paged reply as one table: each packet's record array (its first array field
    ''' of structures) gives one row per filled record, one column per public field or property of
    ''' the record. A packet without such an array is one row itself. Records whose values are all
    ''' empty or zero are the unused slots of a fixed-size packet and are left out.
    ''' </summary>
    Friend Function Resp2Table(ByVal alPackets As ArrayList) As DataTable
        Dim dt As New DataTable
        For Each oPacket As Object In alPackets
            Dim aRecs As Array = Nothing
            For Each fi As FieldInfo In oPacket.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                Dim tElem As Type = fi.FieldType.GetElementType()
                If fi.FieldType.IsArray AndAlso tElem.IsValueType AndAlso Not tElem.IsPrimitive AndAlso Not tElem.IsEnum Then
                    aRecs = CType(fi.GetValue(oPacket), Array)
                    Exit For
                End If
            Next
            If aRecs Is Nothing Then
                AddRecordRow(dt, oPacket)
            Else
                For Each oRec As Object In aRecs
                    AddRecordRow(dt, oRec)
                Next
            End If
        Next
        Return dt
    End Function

    ''' <summary>Adds one record to the table (columns made on first sight), unless it is blank.</summary>
    Private Sub AddRecordRow(ByVal dt As DataTable, ByVal oRec As Object)
        Dim lstNames As New List(Of String), lstValues As New List(Of Object)
        Dim bFilled As Boolean = False
        For Each mi As MemberInfo In oRec.GetType().GetMembers(BindingFlags.Public Or BindingFlags.Instance)
            Dim oValue As Object, tValue As Type
            If TypeOf mi Is FieldInfo Then
                tValue = CType(mi, FieldInfo).FieldType
                oValue = CType(mi, FieldInfo).GetValue(oRec)
            ElseIf TypeOf mi Is PropertyInfo AndAlso CType(mi, PropertyInfo).CanRead AndAlso CType(mi, PropertyInfo).GetIndexParameters().Length = 0 Then
                tValue = CType(mi, PropertyInfo).PropertyType
                oValue = CType(mi, PropertyInfo).GetValue(oRec, Nothing)
            Else
                Continue For
            End If
            If tValue.IsArray OrElse Not (tValue.IsPrimitive OrElse tValue.IsEnum OrElse tValue Is GetType(String) OrElse tValue Is GetType(Decimal) OrElse tValue Is GetType(Date)) Then Continue For
            If tValue Is GetType(String) Then
                oValue = If(oValue Is Nothing, "", CStr(oValue).Replace(ControlChars.NullChar, "").Trim())
                If CStr(oValue) <> "" Then bFilled = True
            ElseIf tValue.IsEnum Then
                oValue = oValue.ToString()
                tValue = GetType(String)
            ElseIf Not oValue.Equals(Activator.CreateInstance(tValue)) Then
                bFilled = True
            End If
            If Not dt.Columns.Contains(mi.Name) Then dt.Columns.Add(mi.Name, tValue)
            lstNames.Add(mi.Name)
            lstValues.Add(oValue)
        Next
        If Not bFilled Then Exit Sub
        Dim row As DataRow = dt.NewRow()
        For i As Integer = 0 To lstNames.Count - 1
            row(lstNames(i)) = lstValues(i)
        Next
        dt.Rows.Add(row)
    End Sub

    ''' <summary>The "what's new" text the server sends, shown to the user.</summary>
    Private Sub ProcessWhatsNew(ByVal bytes2Process() As Byte)
        Try
            Dim stMsg As stMessageAll = CType(Bytes2Struct(bytes2Process, GetType(stMessageAll)), stMessageAll)
            ShowActivity(stMsg.Msg, True, False)
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' One trade as it happens (no packet count): the trades of the session so far are shown in the
    ''' trade window, newest last.
    ''' </summary>
    Private Sub ProcessSingleTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstTrades As New ArrayList
            lstTrades.Add(CType(Bytes2Struct(bytes2Process, GetType(SingleTradeResponse)), SingleTradeResponse))
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstTrades))
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Risky-client replies (201 "High", 203 "Low") for the real-time client window: each risk
    ''' level gathers its own packets; the finished set is shown with its level in a Risk column.
    ''' </summary>
    Private Sub ProcessRiskyClientResponse(ByVal bytes2Process() As Byte, ByVal sRisk As String)
        Static htPackets As New Hashtable
        ShowRiskyClients(ofrmClientRT, htPackets, bytes2Process, sRisk)
    End Sub

    ''' <summary>The same for the commodity real-time window (18006 "High", 18007 "Low").</summary>
    Private Sub ProcessRiskyClientCommResponse(ByVal bytes2Process() As Byte, ByVal sRisk As String)
        Static htPackets As New Hashtable
        ShowRiskyClients(ofrmClientRTCOmm, htPackets, bytes2Process, sRisk)
    End Sub

    Private Sub ShowRiskyClients(ByVal oForm As frmClientRealTime, ByVal htPackets As Hashtable, ByVal bytes2Process() As Byte, ByVal sRisk As String)
        Try
            If Not htPackets.ContainsKey(sRisk) Then htPackets(sRisk) = New ArrayList
            Dim lstPackets As ArrayList = CType(htPackets(sRisk), ArrayList)
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oForm) Then oForm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                Dim dt As DataTable = Resp2Table(lstPackets)
                dt.Columns.Add("Risk", GetType(String), "'" & sRisk & "'")
                If Not IsNothing(oForm) Then oForm.PopulateDtData(dt)
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The server's note that the offline MCX positions changed (19228, no data of its own): the
    ''' offline window asks for its report again.
    ''' </summary>
    Private Sub Processofflineupdate()
        Try
            If Not IsNothing(ofrmMCXAllPosnNewoffline) AndAlso Not ofrmMCXAllPosnNewoffline.IsDisposed Then ofrmMCXAllPosnNewoffline.SendReq4ReportsRefresh()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ' Replies shown in the real-time position windows (frmClientRealTime).

    Private Sub CurrentRateRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionWithBOD, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAlClientsPosn(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllPosn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClientsCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClientsFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllFno, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClientsIntra(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllIntra, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClientsIntraBSE(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllIntraBse, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClientsIntraCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllIntraCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClientsIntraFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllIntraFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClientsIntraNSE(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllIntraNse, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClIntraQtyCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllIntraQtyCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllIntraQtyFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllIntraQtyFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageAllSegmentPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmARAllSegmentPosnReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageCashFNOPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmARCashFNOReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReport2(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReport2, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReport4Response(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReport4, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReport5Response(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReport5, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBanScripsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBanScrips, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBanScripsTradesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBanScripsTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBanScripsummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBanScripsummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBCashTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBCashTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBCClientSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBCashSumm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchObligationResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stBranchObligResponse), oFrmBrObligation, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseMCXCommodityTurnOver(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBranchWiseMCXCommodityTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseMCXNCDEXCommodityTurnOver(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBranchWiseMCXNCDEXCommodityTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseNCDEXCommodityTurnOver(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBranchWiseNCDEXCommodityTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBrObligationResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBrObligation, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSEFNOLatestSPAN(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stLatestSPANResponse), oFrmBSEFNOLatestSPAN, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBulkDealResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBulkDeal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCanFTrades(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCanFTrd, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCanTrades(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCanTrd, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCashCollateralDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCashCollateralRep, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientDataResponse), ofrmClientData, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClLedBalHistoryResponse), ofrmClientLedBalHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientPositionDataResponse), ofrmClientpositionWithBOD, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionDataResponseTM(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientPositionDataResponse), ofrmClientpositionWithBODTM, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionIntraCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionIntraCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionIntraCombined(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionIntraCombined, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionIntraFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionIntraFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientRTFlagResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientRT, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientWisePosnLimitResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientWisePosnLimit, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientWiseScripMargin(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientWiseScripMarginResp), oFrmClientWiseScripMargin, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClIntCashDealer(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCLIntraCashDealer, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClIntCombinedDealer(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCLIntraCombinedDealer, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClIntFNODealer(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCLIntraFNODealer, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClWiseBCashTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCLWiseBCashTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClWiseCashPLResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCLWiseCashPL, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClWiseCFPLResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCLWiseCFPL, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseCombinedCommTOver(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseCombinedCommTOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClWiseFNOPLResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCLWiseFNOPL, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClWiseNCashTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCLWiseNCashTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClWiseNFNOTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCLWiseNFNOTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverBCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverBCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverByCombined(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCLwiseTOverCombined, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverCombinedCurr(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverCombinedCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverMCX(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverMCX, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverMCXCurr(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverMCXCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverNCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverNCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverNcdex(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverNCDEX, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverNSECurr(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverNSECurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverNSEFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCLwiseTOverFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverOCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLWiseTOverSPOT(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClwiseTOverSPOT, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedCashQtyDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCombinedCashQtyDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedClientSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCombinedSumm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCombinedTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommTurnOverResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCommTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCRTIntCashSegmentWise(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionIntraCashSegWise, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClLedBalHistoryResponse), ofrmCurrClientLedBalHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrTurnOverResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCustBCResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCustBCTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCustBDResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCustBDTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCustNCResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCustNCTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCustNDResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCustNDTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDealerNetPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stDealerNetPosnResponse), oFrmDealerWiseNetPosnReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFamRepClPosnCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFRClPosnCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFamRepClPosnFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFRClPosnFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFamRepClPosnWithBOD(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFRClPosnWithBOD, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFamRepIntraClPosnCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFRIntraClPosnCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFamRepIntraClPosnCombined(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFRIntraClPosnCombined, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFamRepIntraClPosnFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFRIntraClPosnFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFirstTradeDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFirstTrade, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOBSEM2MSummaryIIIRepsonse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFNOBSEM2MSummaryIII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOCollateralDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFNOCollateralRep, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetMCXClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetMCXCurrClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXCurrClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetNCDEXClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCDEXClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetNseCurrClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNseCurrClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGiveUpAdd(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmGiveUpApp, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGiveUpRej(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmGiveUpRej, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGrpWiseTOverBCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmGrpwiseTOverBCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGrpWiseTOverCombined(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmGrpwiseTOverCombined, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGrpWiseTOverNCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmGrpwiseTOverNCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGrpWiseTOverNFNO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmGrpwiseTOverNFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGrpWiseTOverOCash(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmGrpwiseTOverOCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIlliquidScripsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stIlliquidscripsResponse), ofrmIlliquidScrips, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIlliquidScripsTradesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stIlliquidscripsResponse), ofrmIlliquidScripsTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessLatestSPAN(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stLatestSPANResponse), oFrmLatestSPAN, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessLongShortResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmLongShort, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessLongShortScripRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmLongShortScrip, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessM2MFnoSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmM2MFnoSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessM2MFnoSummaryAnt(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmM2MFnoSummaryAnt, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarketWidePosnLimitResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarketWidePosnLimit, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClLedBalHistoryResponse), ofrmMCXClientLedBalHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXCurrClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClLedBalHistoryResponse), ofrmMCXCurrClientLedBalHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXCurrClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXCurrClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessModFTrades(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmModFTrd, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessModTrades(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmModTrd, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMTMFNOSUMMARYRepsonse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmMTMFNOSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNBCashTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNBCashTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNBClientSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNBCashSumm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCashTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCashTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCClientSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCashSumm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCDEXClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClLedBalHistoryResponse), ofrmNCDEXClientLedBalHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCDEXClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCDEXClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNetMarginBrResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmNetPosition, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNewClientResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNewClient, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNFClientSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNFNOSumm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNseCurrClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNseCurrClientPosnHistory, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNseFNOTerminal(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNFNOTerminal, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSEIlliquidScripsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stIlliquidscripsResponse), ofrmIlliquidScripsNSE, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOpenInterestResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stOpenInterestResponse), ofrmOpenInterest, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOptionPremiumResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stOptionPremium), ofrmOptionPremium, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOurMktCashPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmOurMktPosnCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOurMktFNOPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmOurMktPosnFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOurMktMCXPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmOurMktPosnMCX, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOurMktNCDEXPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmOurMktPosnNCDEX, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOverallCashTORes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmOverallCashTO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessRejFTrades(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmRejFTrd, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessRejTrades(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmRejTrd, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripClientMargin(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmScripClMgn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripMargin(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmScripWiseMgn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripwiseCashSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmScripwiseCashSumm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripWiseCombinedTOResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmScripWiseCombinedTO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessStakeDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmStakeReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTerminalWiseCashSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmTerminalWiseCashSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTerminalWiseCombinedSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmTerminalWiseCombinedSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTerminalWiseFNOSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmTerminalWiseFNOSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTotalBSECashTORes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTBSECashTO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTotalNSECashTOResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTNSECashTO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTotalNSEFNOTORes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTNSEFNOTO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTotalTurnOverResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTotalTurnover, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesBSECashRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBseCashTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesBSEFnoRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBseFNOTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesDifferenceResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradesDifference, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesNSECashRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmNseCashTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesNSEFnoRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmNseFNOTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesSLBMRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmSLBMTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesWTPANNoResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTrdWTPANNo, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradingMemberIIIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stTradingMemberReponse), ofrmTradingMemberIII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradingMemberIIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stTradingMemberReponse), ofrmTradingMemberII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradingMemberIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stTradingMemberReponse), ofrmTradingMemberI, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradingMemberLimitResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stTradingMemberLimitResponse), ofrmTradingMemberPosnLimit, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessXM2MReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmXM2MReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub UpdateRealTimeClnt(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionWithBOD, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub

    ' Replies shown in the two-grid position windows (frmCombinedClPosition): summaries upper, details lower.

    Private Sub ProcessArbitrageCurr3DetResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageRep3Response), ofrmArbitrageCurr3, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageCurr3Response(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageRep3Response), ofrmArbitrageCurr3, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReport3DetResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageRep3Response), ofrmArbitrageReport3, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReport3Response(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageRep3Response), ofrmArbitrageReport3, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageTradesDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReport6, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageTradesSummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReport6, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitRepI(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReport1, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitRepISectorWise(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReportISectorWise, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbritageReportIDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbritage1Details), oFrmArbitrageReport1, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbritageReportISecWiseDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReportISectorWise, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBanScripProsummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmbanscrippro, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseCashSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBrWiseCashSummary, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseCashSummaryDetail(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBrWiseCashSummary, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseFNOSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBrWiseFNOSummary, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseFNOSummaryDetail(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBrWiseFNOSummary, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBrWiseLedBalHistory, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBrWiseFNOM2MSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stBrFNOM2MSummaryResponse), ofrmBrWiseFNOM2MSummary, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBrWiseFNOM2MSummaryDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stBrFNOM2MSummaryResponse), ofrmBrWiseFNOM2MSummary, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSEGroupWiseCashQtyDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSEGrpWiseCashQty, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSEGroupWiseCashQtyResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSEGrpWiseCashQty, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCircuitObservationDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCircuitObservationResponse), ofrmCircuitObservation, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCircuitObservationIIDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCircuitObservationResponse), ofrmCircuitObservationII, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCircuitObservationIIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCircuitObservationResponse), ofrmCircuitObservationII, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCircuitObservationResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCircuitObservationResponse), ofrmCircuitObservation, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClCombinedPositionBODResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCombinedCLPosn, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientExchSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientExchSummaryResponse), ofrmClientExchSummary, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientExchSummaryDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientExchSummaryDetailsResponse), ofrmClientExchSummary, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedCashQty(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCombinedCashQty, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedFNOQty(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCombinedFNOQty, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommCrossTradeDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCommCrossTrades, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommCrossTradeResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCommCrossTrades, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommSelfTradeDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCommSelfTrades, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommSelfTradeResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCommSelfTrades, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCrossTradeResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCrossTrades, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCrossTradesDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCrossTrades, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrBranchWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrBrWiseLedBalHistory, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrBranchWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrCrossTradeDtailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrCrossTrades, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrCrossTradeResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrCrossTrades, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrSelfTradeDtailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrSelfTrades, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrSelfTradeResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrSelfTrades, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOM2MBSESummaryVDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmM2MBSEFnoSummaryV, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOM2MSummaryVDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmM2MFnoSummaryV, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOScripWiseDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFNOScripWiseData, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOScripWiseMktPosnDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stFNOScripMktPosnResponse), ofrmFNOScripWiseMktPosn, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOScripWiseMktPosnResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stFNOScripMktPosnResponse), ofrmFNOScripWiseMktPosn, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOScripWisePosnDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFNOScripWiseData, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetBSEGroupNamesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSEGrpWiseCashQty, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetCurrLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetMCXCurrLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXCurrBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetMCXLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetNCDEXLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCDEXBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetNSEASNGSMGroupNamesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSEASMGSMReport, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetSegmentASMGSMReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSEASMGSMReport, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGrpWiseArbitrageReport3DetResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageRep3Response), ofrmGroupWiseArbitrageReport, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGrpWiseArbitrageReport3Response(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageRep3Response), ofrmGroupWiseArbitrageReport, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIlliquidScripSummaryDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmIlliquidScripsummary, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIlliquidScripsummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stIlliquidscripsResponse), ofrmIlliquidScripsummary, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIntScripWiseCashQtyResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stScripWiseQtyResponse), ofrmCombinedCashQty, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIntScripWiseFNOQtyResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stScripWiseQtyResponse), ofrmCombinedFNOQty, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessM2MBSEFnoSummaryV(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmM2MBSEFnoSummaryV, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessM2MFnoSummaryV(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmM2MFnoSummaryV, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXBrWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXBrWiseLedBalHistory, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXBrWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXCurrBrWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXCurrBrWiseLedBalHistory, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXCurrBrWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXCurrBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCDEXBrWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCDEXBrWiseLedBalHistory, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCDEXBrWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCDEXBrWiseLedBalHistory, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSEASMGSMReportDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSEASMGSMReport, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSEASMGSMReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSEASMGSMReport, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSEBSESummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSEBSESummary, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSEBSESummaryDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSEBSESummary, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSEMCXSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSEMCXSummary, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSEMCXSummaryDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stNSEMCXSummaryDetailsReportResponse), ofrmNSEMCXSummary, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub

    Private Sub ProcessPhysicalDelivery(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(M2MSummaryRes), oFrmPhysicalDelivery, "PopulatePhysicalDelivery", MethodBase.GetCurrentMethod(), True)
    End Sub

    Private Sub ProcessPhysicalDeliveryDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientPositionResponse), oFrmPhysicalDelivery, "PopulatePhysicalDeliveryDetails", MethodBase.GetCurrentMethod(), True)
    End Sub

    Private Sub ProcessPledgeReportI(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledgeReportI, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPledgeReportIDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledgeReportI, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPledgeReportII(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledgereportII, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPledgeReportIIDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledgereportII, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripAnalysisDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmScripAnalysis, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripAnalysisResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmScripAnalysis, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessSelfTradeResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmSelfTrades, "PopulateUpperTable", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessSelfTradesDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmSelfTrades, "PopulateLowerTable", MethodBase.GetCurrentMethod())
    End Sub

    ' Replies shown in the report windows (frmDevXReport and the forms built on it, frmdevx2, 026's report forms).

    Private Sub MarketWidePosnLimit1Response(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarketWidePosnLimit1, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessActualMargin(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarginCalc, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessActualMarginNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAgeingReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmAgeing, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAlClientsPosnNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmAllPosnNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAlClientsPosnNew1(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmAllPosnNew1, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClCashQtyResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllCashQty, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllClFNOQtyResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllFNOQty, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllSegBODLiveMarginLimit(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stAllSegBODLiveMarginLimitResponse), oFrmAllSegBODLiveMarginLimit, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllSegBODLiveMarginLimitUpdate(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stAllSegBODLiveMarginLimitUpdateResponse), oFrmAllSegBODLiveMarginLimitUpdation, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllSegClientPosnDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stAllSegClientPosnResponse), ofrmAllSegClientPosn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllSegCombinedReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmAllSegCombinedReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAllSegmentM2MReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAllSegmentM2MReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAlvomexFNOM2MSummaryIIIRepsonse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmAlvomexFNOM2MSummaryIII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReportIXResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReportIX, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReportVIIIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageReportVIIIResponse), oFrmArbitrageReportVIII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReportVIIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReportVII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessArbitrageReportVIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stArbitrageReportVIResponse), oFrmArbitrageReportVI, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessAZCatResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmAZCat, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBanCommSummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBanCommSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBanCommTradesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBanCommTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBanScripsTradesdetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradeFile, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchIDs(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBranchWiseSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchOrZoneWiseUncoveredReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBranchORZoneWiseUncoveredReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchSummaryEntityWise(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBranchWiseSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchSummaryEntityWiseDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBranchWiseSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchWiseScripConcentrationReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stBranchWiseScripConReportResponse), oFrmBranchWiseScripConcentrationReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBranchwiseTurnover(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_oFrmBranchwiseTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBseCommAllClientPosnWithBodNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmBseCommAllClientPosnWithBodNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBseCommClientPositionDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientPositionDataResponse), ofrmBseCommClientPosition, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSESXAllClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSESXAllBSESXClientPosnBOD, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSESXAllTradesDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSESXAllTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSESXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSESXClientPosnBOD, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSESXClWiseTradesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSESXClwiseTrade, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessBSESXTerminalWiseSummaryDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmBSESXTerminalWiseSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCapitalManagementResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCapitalManagement, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCashCollateralDetailResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCashCollateralDetail, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCashCollateralNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCashCollateralRepNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCashHoldingData(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCashHoldingDetail), ofrmCashHoldingDetail, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCashMarginDualDetailsReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCashMarginDualReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCashMarginDualReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCashMarginDualReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCashMarginReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCashMarginReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessChequeDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmChequeDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCircuitFilterSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCircuitFilterSummaryResponse), oFrmCircutFilterSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCircuitObservation2Response(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCircuitObservationResponse), ofrmCircuitObservation2, "PopulateUpperGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessclientAmountDetailsNOResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFundUtilization, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessclientAmountDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFundUtilization, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientBackOfficeDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClientBackOfficeDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientBackOfficeDetailsResponseNDFC(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClientBackOfficeDetailsNBFC, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientExposureReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientExposureReportResponse), oFrmClientExposureReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientMargin(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClientMargin, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionBODAllSegmentsDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionWithBODAllSegments, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientPositionDataResponse), ofrmClientpositionWithBODNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionCashNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionCashNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionFenlarioDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientPositionDataResponse), oFrmClientPosition, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionFNONew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionFNONew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionIntraCashNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionIntraCashNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionIntraCombinedNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClpositionIntraCombinedNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionIntraFNONew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionIntraFNONew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientPositionSLBM(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClientpositionSLBM, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientRemark(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradeFile, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmRiskObservation, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub

    Private Sub ProcessClientWiseScripWiseLongShortResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(LongShortResponse), ofrmClientWiseScripWiseLongShort, "PopulateClientWiseScripWiseLongShort", MethodBase.GetCurrentMethod(), True)
    End Sub

    Private Sub ProcessClientWiseScripWiseVarMgn(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClientWiseScripWiseVarMgn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessClientWiseUncoveredReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientWiseUncoveredReportResp), oFrmClientWiseUncoveredReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCLPosnBODTMNewResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCLPosnBODTM, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedClientSummaryNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCombinedSummNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedReport_Escorts(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCombinedReport_Escorts, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombinedReportDetails3(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradeFile, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombineMarginReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCombineMarginDataResponse), oFrmCombineMarginReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombineMarginReport2(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCombineMarginDataResponse), ofrmCombineMargin2, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombMgnMonitorDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCombMgnMonitorResponse), oFrmCombMgnMonitor, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCombMgnMonitorResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCombMgnMonitorResponse), oFrmCombMgnMonitor, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommClientPositionDataResponseTM(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmComClPosnBODTM, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommodityRiskReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCommodityRiskReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCommRMSReportRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCommRMSReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCompanyWisePosition(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCompanyWisePositionResponse), oFrmCompanyWisePosition, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessControlStatement(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stControlStatementResponse), oFrmControlStatement, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessControlStatementComm(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmControlStatementComm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCorpusResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmArbitrageReportVI, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCRTIntCashSegmentWiseNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmClpositionIntraCashSegWiseNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCRTIntCashSegmentWiseNewHO(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmcliwntexchfo, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrClientPositionDataResponseTM(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmCurrClPosnBODTM, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCurrClientWisePosnLimitResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmCurrClientWisePosnLimit, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCustomerLastTrade(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCustomerLastTrade), ofrmCustomerLastTrade, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessCustomerLastTradeAnalysis(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stCustomerLastTrade), ofrmCustomerLastTrade, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub Processdailyalerts(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stdailyalerts), ofrmDailyAlerts, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDayEndSMSSummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stDayEndSMSSummaryResponse), oFrmDayEndSMSSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDealerTradeDetailsRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stDealerTradeResponse), oFrmDealerTradeDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDealerTradeDetailsUpdateRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmDealerTradeDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDealerTradeDetailsUpdateResNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmEVNOBEXTradedClientDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDealerWiseTurnoverResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stDealerWiseTurnoverResponse), ofrmDealerWiseTurnover, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDeliveryIntradayTurnoverResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmDeliveryIntradayTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDerivativesTrendsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stDerivativesTrendsResponse), oFrmDerivativesTrends, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDGCXSUMMARYREPORTDETAILS(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmDGCXSummaryI, "PopulateLowerGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessDGCXSummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmDGCXSummaryI, "PopulateUpperGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessEVNOBEXCombinedCommodityResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stEVNOBEXCombinedCommodityResponse), oFrmEVNOBEXCombinedCommodity, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessExchangeWisePayCashSegment(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stExchangeWisePayInPayOutResponse), oFrmExchangeWisePayInOutCashSegment, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessExchangeWisePayDerivativeSegment(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stExchangeWisePayInPayoutDerivativeSegmentResponse), oFrmExchangeWisePayInOutDerivativeSegment, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFamilyWiseMarginShortfallResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFamilyWiseMarginShortfall, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessfileDetail(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradeFile, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOCollateralNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFNOCollateralReportNEW, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOExpiryDate(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stAllExpiryDatesResponse), ofrmMgnCalcNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOM2MSummaryIIIRepsonse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFNOM2MSummaryIII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOM2MSummaryVDetailsResponseNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFnom2msummaryVNew, "PopulateLowerGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOSummAntDetail(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFNOSummaryAntDetail, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOSummDetail(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFNOSummaryDetail, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFNOSummVenDetail(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmFNOSummaryVenDetail, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessFOSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stFOSummary), oFrmFOSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetBillDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stBillDetailsResponse), ofrmBillDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetClientBOSegmentResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClientBackOfficeDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetClientBOSegmentResponseNDFC(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmClientBackOfficeDetailsNBFC, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetScripNamesResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmStockUpdate, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessGetZoneRemarks(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stZonalRemarksResp), oFrmZoneRemarks, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessHedgeReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stHedgeReportDataResponse), oFrmHedgeReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessHedgeReportCur(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stHedgeReportDataResponse), oFrmHedgeReportCur, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessInMoneyOutMoneyIIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stIntheMoneyOuttheMoneyResponse), ofrmIntheMoneyOuttheMoneyII, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessInMoneyOutMoneyIResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stIntheMoneyOuttheMoneyResponse), ofrmIntheMoneyOuttheMoneyI, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessInvestorCategorywiseTurnover(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stInvestorCategorywiseTurnoverResponse), oFrmInvestorCategorywiseTurnover, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIpstaAlClientsPosn(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmIpstaAllPosn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIpstaClPosnBODResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmIpstaClientpositionWithBODNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIssuedCapitalDualReportDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmIssuedCapitalDualReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessIssuedCapitalDualReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmIssuedCapitalDualReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessJMRiskReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stJMRiskReportDataResponse), oFrmJMRiskReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessLastTradeTime(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradeFile, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessLiveMarginResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmLiveMargin, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessLiveMarketBulkDeals(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stMarketBulkDealsResponse), oFrmLiveMarketBulkDeals, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessM2MFnoSummaryVNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmFnom2msummaryVNew, "PopulateUpperGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessM2MNewT7Details(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmM2MNewT7Details, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginExpiry(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stAllExpiryDatesResponse), ofrmMarginCalc, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginNewMCXCommPosition(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcComm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginNewMCXCurrPosition(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginNewNCDEXCommPosition(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginNewNSECurrPosition(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginNewPosition(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginPosition(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarginCalc, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginScrip(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarginCalc, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginShortfallReplyResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmMarginShortfallReply, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginShortfallResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmMarginShortfall, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginUtilizationReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmMgnViewNotification, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarginUtilizationReportAutoForm(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmMgnViewNotification, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarketBlockDeals(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stMarketBulkDealsResponse), oFrmMarketBlockDeals, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarketBulkDeals(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stMarketBulkDealsResponse), oFrmMarketBulkDeals, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarketGainersLosersResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stMarketGainerLosersResponse), oFrmMarketGainersLosers, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMarketTurnOverResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stMarketTurnOverResponse), oFrmMarketTurnOver, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXAlClientsPosnNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXAllPosnNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXAlClientsPosnNewoffline(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXAllPosnNewoffline, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXBRClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXBRwiseCLPosnBOD, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXClpositionWithBODNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXLiveMarginResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMcxLiveMargin, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMCXSXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMCXSXClpositionWithBODNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMgnCalcMCXCurrNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMgnCalcMCXNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcComm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMgnCalcNCDEXNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMgnCalcNSECurrNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMgnCalcCurr, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMgnHistory(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarginCalc, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMgnHistoryDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarginCalc, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessMTMReportSummary(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMTMReportSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNakedShortCashResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmNakedShortCash, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNakedShortFNOResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmNakedShortFNO, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNBFCAlClientsPosn(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNBFCAllPosn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCDEXAlClientsPosnNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCDEXAllPosnNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNCDEXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNCDEXClpositionWithBODNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNcdexLiveMarginResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNcdexLiveMargin, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNetMarginAllBrResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmNetMarginAllBranchWise, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub processNetPositionSymbolWise(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stNetPositionSymbolWiseResponse), ofrmNetPositionSymbolWise, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNewMTMReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmNewMTMReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNseCommAllClientPosnWithBodNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmNseCommAllClientPosnWithBodNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNseCommClientPositionDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stClientPositionDataResponse), ofrmNseCommClientPosition, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNseFnoSummaryNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNseFnoSummaryNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessNSESXXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmNSESXClpositionWithBODNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOnlineRiskMonitorDetails(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmORSDoubleGrid, "PopulateLowerGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOpeningBalSummaryNewResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmOpeningBellSummaryNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOpeningBalSummaryResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmOpeningBellSummary, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOptionPremiumNewResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stOptionPremium), oFrmOptionPremiumNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessOverallCashSummaryNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmOverallCashSummaryNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPledge1(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledge1, "PopulateUpperGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPledge2(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledge2, "PopulateUpperGrid", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPledgeReportIV(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledgereportIV, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPledgeReportStatus(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), g_ofrmPledgereportV, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessPriviNexStatus(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmPriviNexNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessRelianceBOReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmRelBOReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessReliancecoReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmRelCOReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessRelianceHoldingReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmRelHoldingReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub Processreport4details2(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmReport4, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessRiskHeaders(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmRiskObserv, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessRiskReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmRiskReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessSaveChequeDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmChequeDetails, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripConcentrationReport(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmScripConcentration, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripStPrice(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmMarginCalc, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripWiseOpenInterestDetailsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stScripWiseOpnIntersetResponse), ofrmScripWiseOpenInterest, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessScripWiseOpenInterestResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stScripWiseOpnIntersetResponse), ofrmScripWiseOpenInterest, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessStockHighLowResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmStockHighLow, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessStockTrendsResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stStocksTrendsResponse), oFrmStockTrends, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessSummaryReportPerResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stSummaryReportRepsonse), oFrmSummaryReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessSummaryReportResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stSummaryReportRepsonse), oFrmSummaryReport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTenderMarginMCXResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmTenderMarginMCX, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTickerSound(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTicker, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTotalSecuritiesNewResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stTotalsecuritesResponse), oFrmTotalSecuritiesNewreport, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTotalTradesRes(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTotalTrades, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradeBookResonse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradeFile, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradedBanCommResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmTradedBanComm, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradeFileResonse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradeFile, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradesDataNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmTradesDataNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessTradingHighlights(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stTradingHighlightsResponse), oFrmTradingHighlights, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessUnusualVolumeStocksResponse(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmUnusualVolumeStocks, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessVenClientPosn(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), ofrmVenClientPosn, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessViewNotification(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stViewNotificationResponse), oFrmViewNotification, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessViewNotificationAutoForm(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stViewNotificationResponse), oFrmViewNotification, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub
    Private Sub ProcessXM2MReportResponseNew(ByVal bytes2Process() As Byte)
        ShowReply(bytes2Process, GetType(stUserPositionResponse), oFrmXM2MReportNew, "PopulateDtData", MethodBase.GetCurrentMethod())
    End Sub

End Module
End Namespace
