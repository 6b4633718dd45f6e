Imports System.Reflection
Imports xHawkEyeStructures.mdlStructures
Imports ClientServer.mdlCommon
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Partial Public Module mdlRes_HawkEye

    ' Replies shown in the report windows (frmDevXReport and the forms built on it, frmdevx2, 026's
    ' report forms), once the packet with Pktcount 0 has arrived.

    Private Sub MarketWidePosnLimit1Response(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarketWidePosnLimit1) Then ofrmMarketWidePosnLimit1.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarketWidePosnLimit1) Then ofrmMarketWidePosnLimit1.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessActualMargin(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessActualMarginNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcNew) Then ofrmMgnCalcNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcNew) Then ofrmMgnCalcNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAgeingReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmAgeing) Then ofrmAgeing.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmAgeing) Then ofrmAgeing.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAlClientsPosnNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmAllPosnNew) Then ofrmAllPosnNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmAllPosnNew) Then ofrmAllPosnNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAlClientsPosnNew1(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmAllPosnNew1) Then ofrmAllPosnNew1.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmAllPosnNew1) Then ofrmAllPosnNew1.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClCashQtyResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllCashQty) Then oFrmAllCashQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllCashQty) Then oFrmAllCashQty.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClFNOQtyResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllFNOQty) Then oFrmAllFNOQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllFNOQty) Then oFrmAllFNOQty.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllSegBODLiveMarginLimit(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stAllSegBODLiveMarginLimitResponse = CType(Bytes2Struct(bytes2Process, GetType(stAllSegBODLiveMarginLimitResponse)), stAllSegBODLiveMarginLimitResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllSegBODLiveMarginLimit) Then oFrmAllSegBODLiveMarginLimit.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllSegBODLiveMarginLimit) Then oFrmAllSegBODLiveMarginLimit.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllSegBODLiveMarginLimitUpdate(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stAllSegBODLiveMarginLimitUpdateResponse = CType(Bytes2Struct(bytes2Process, GetType(stAllSegBODLiveMarginLimitUpdateResponse)), stAllSegBODLiveMarginLimitUpdateResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllSegBODLiveMarginLimitUpdation) Then oFrmAllSegBODLiveMarginLimitUpdation.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllSegBODLiveMarginLimitUpdation) Then oFrmAllSegBODLiveMarginLimitUpdation.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllSegClientPosnDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stAllSegClientPosnResponse = CType(Bytes2Struct(bytes2Process, GetType(stAllSegClientPosnResponse)), stAllSegClientPosnResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmAllSegClientPosn) Then ofrmAllSegClientPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmAllSegClientPosn) Then ofrmAllSegClientPosn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllSegCombinedReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmAllSegCombinedReport) Then ofrmAllSegCombinedReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmAllSegCombinedReport) Then ofrmAllSegCombinedReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllSegmentM2MReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllSegmentM2MReport) Then oFrmAllSegmentM2MReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllSegmentM2MReport) Then oFrmAllSegmentM2MReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAlvomexFNOM2MSummaryIIIRepsonse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAlvomexFNOM2MSummaryIII) Then oFrmAlvomexFNOM2MSummaryIII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAlvomexFNOM2MSummaryIII) Then oFrmAlvomexFNOM2MSummaryIII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReportIXResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReportIX) Then oFrmArbitrageReportIX.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReportIX) Then oFrmArbitrageReportIX.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReportVIIIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageReportVIIIResponse = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageReportVIIIResponse)), stArbitrageReportVIIIResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReportVIII) Then oFrmArbitrageReportVIII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReportVIII) Then oFrmArbitrageReportVIII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReportVIIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReportVII) Then oFrmArbitrageReportVII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReportVII) Then oFrmArbitrageReportVII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReportVIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageReportVIResponse = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageReportVIResponse)), stArbitrageReportVIResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReportVI) Then oFrmArbitrageReportVI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReportVI) Then oFrmArbitrageReportVI.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAZCatResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmAZCat) Then ofrmAZCat.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmAZCat) Then ofrmAZCat.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBanCommSummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBanCommSummary) Then oFrmBanCommSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBanCommSummary) Then oFrmBanCommSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBanCommTradesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBanCommTrades) Then oFrmBanCommTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBanCommTrades) Then oFrmBanCommTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBanScripsTradesdetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchIDs(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchWiseSummary) Then oFrmBranchWiseSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchWiseSummary) Then oFrmBranchWiseSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchOrZoneWiseUncoveredReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchORZoneWiseUncoveredReport) Then oFrmBranchORZoneWiseUncoveredReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchORZoneWiseUncoveredReport) Then oFrmBranchORZoneWiseUncoveredReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchSummaryEntityWise(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchWiseSummary) Then oFrmBranchWiseSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchWiseSummary) Then oFrmBranchWiseSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchSummaryEntityWiseDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchWiseSummary) Then oFrmBranchWiseSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchWiseSummary) Then oFrmBranchWiseSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseScripConcentrationReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stBranchWiseScripConReportResponse = CType(Bytes2Struct(bytes2Process, GetType(stBranchWiseScripConReportResponse)), stBranchWiseScripConReportResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchWiseScripConcentrationReport) Then oFrmBranchWiseScripConcentrationReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchWiseScripConcentrationReport) Then oFrmBranchWiseScripConcentrationReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchwiseTurnover(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_oFrmBranchwiseTurnOver) Then g_oFrmBranchwiseTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_oFrmBranchwiseTurnOver) Then g_oFrmBranchwiseTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBseCommAllClientPosnWithBodNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBseCommAllClientPosnWithBodNew) Then oFrmBseCommAllClientPosnWithBodNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBseCommAllClientPosnWithBodNew) Then oFrmBseCommAllClientPosnWithBodNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBseCommClientPositionDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientPositionDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientPositionDataResponse)), stClientPositionDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBseCommClientPosition) Then ofrmBseCommClientPosition.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBseCommClientPosition) Then ofrmBseCommClientPosition.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSESXAllClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSESXAllBSESXClientPosnBOD) Then ofrmBSESXAllBSESXClientPosnBOD.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSESXAllBSESXClientPosnBOD) Then ofrmBSESXAllBSESXClientPosnBOD.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSESXAllTradesDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSESXAllTrades) Then ofrmBSESXAllTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSESXAllTrades) Then ofrmBSESXAllTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSESXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSESXClientPosnBOD) Then ofrmBSESXClientPosnBOD.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSESXClientPosnBOD) Then ofrmBSESXClientPosnBOD.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSESXClWiseTradesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSESXClwiseTrade) Then ofrmBSESXClwiseTrade.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSESXClwiseTrade) Then ofrmBSESXClwiseTrade.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSESXTerminalWiseSummaryDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSESXTerminalWiseSummary) Then ofrmBSESXTerminalWiseSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSESXTerminalWiseSummary) Then ofrmBSESXTerminalWiseSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCapitalManagementResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCapitalManagement) Then ofrmCapitalManagement.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCapitalManagement) Then ofrmCapitalManagement.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCashCollateralDetailResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCashCollateralDetail) Then ofrmCashCollateralDetail.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCashCollateralDetail) Then ofrmCashCollateralDetail.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCashCollateralNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCashCollateralRepNew) Then ofrmCashCollateralRepNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCashCollateralRepNew) Then ofrmCashCollateralRepNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCashHoldingData(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCashHoldingDetail = CType(Bytes2Struct(bytes2Process, GetType(stCashHoldingDetail)), stCashHoldingDetail)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCashHoldingDetail) Then ofrmCashHoldingDetail.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCashHoldingDetail) Then ofrmCashHoldingDetail.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCashMarginDualDetailsReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCashMarginDualReport) Then oFrmCashMarginDualReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCashMarginDualReport) Then oFrmCashMarginDualReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCashMarginDualReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCashMarginDualReport) Then oFrmCashMarginDualReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCashMarginDualReport) Then oFrmCashMarginDualReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCashMarginReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCashMarginReport) Then oFrmCashMarginReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCashMarginReport) Then oFrmCashMarginReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessChequeDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmChequeDetails) Then oFrmChequeDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmChequeDetails) Then oFrmChequeDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCircuitFilterSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCircuitFilterSummaryResponse = CType(Bytes2Struct(bytes2Process, GetType(stCircuitFilterSummaryResponse)), stCircuitFilterSummaryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCircutFilterSummary) Then oFrmCircutFilterSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCircutFilterSummary) Then oFrmCircutFilterSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCircuitObservation2Response(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCircuitObservationResponse = CType(Bytes2Struct(bytes2Process, GetType(stCircuitObservationResponse)), stCircuitObservationResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCircuitObservation2) Then ofrmCircuitObservation2.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCircuitObservation2) Then ofrmCircuitObservation2.PopulateUpperGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessclientAmountDetailsNOResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFundUtilization) Then ofrmFundUtilization.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFundUtilization) Then ofrmFundUtilization.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessclientAmountDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFundUtilization) Then ofrmFundUtilization.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFundUtilization) Then ofrmFundUtilization.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientBackOfficeDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientBackOfficeDetails) Then oFrmClientBackOfficeDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientBackOfficeDetails) Then oFrmClientBackOfficeDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientBackOfficeDetailsResponseNDFC(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientBackOfficeDetailsNBFC) Then oFrmClientBackOfficeDetailsNBFC.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientBackOfficeDetailsNBFC) Then oFrmClientBackOfficeDetailsNBFC.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientExposureReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientExposureReportResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientExposureReportResponse)), stClientExposureReportResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientExposureReport) Then oFrmClientExposureReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientExposureReport) Then oFrmClientExposureReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientMargin(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionBODAllSegmentsDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionWithBODAllSegments) Then ofrmClientpositionWithBODAllSegments.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionWithBODAllSegments) Then ofrmClientpositionWithBODAllSegments.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientPositionDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientPositionDataResponse)), stClientPositionDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionWithBODNew) Then ofrmClientpositionWithBODNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionWithBODNew) Then ofrmClientpositionWithBODNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionCashNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionCashNew) Then ofrmClientpositionCashNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionCashNew) Then ofrmClientpositionCashNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionFenlarioDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientPositionDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientPositionDataResponse)), stClientPositionDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientPosition) Then oFrmClientPosition.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientPosition) Then oFrmClientPosition.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionFNONew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionFNONew) Then ofrmClientpositionFNONew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionFNONew) Then ofrmClientpositionFNONew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionIntraCashNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionIntraCashNew) Then ofrmClientpositionIntraCashNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionIntraCashNew) Then ofrmClientpositionIntraCashNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionIntraCombinedNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClpositionIntraCombinedNew) Then ofrmClpositionIntraCombinedNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClpositionIntraCombinedNew) Then ofrmClpositionIntraCombinedNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionIntraFNONew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionIntraFNONew) Then ofrmClientpositionIntraFNONew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionIntraFNONew) Then ofrmClientpositionIntraFNONew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionSLBM(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionSLBM) Then ofrmClientpositionSLBM.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionSLBM) Then ofrmClientpositionSLBM.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientRemark(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmRiskObservation) Then ofrmRiskObservation.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmRiskObservation) Then ofrmRiskObservation.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientWiseScripWiseLongShortResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As LongShortResponse = CType(Bytes2Struct(bytes2Process, GetType(LongShortResponse)), LongShortResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientWiseScripWiseLongShort) Then ofrmClientWiseScripWiseLongShort.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientWiseScripWiseLongShort) Then ofrmClientWiseScripWiseLongShort.PopulateClientWiseScripWiseLongShort(lstPackets)
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientWiseScripWiseVarMgn(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientWiseScripWiseVarMgn) Then oFrmClientWiseScripWiseVarMgn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientWiseScripWiseVarMgn) Then oFrmClientWiseScripWiseVarMgn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientWiseUncoveredReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientWiseUncoveredReportResp = CType(Bytes2Struct(bytes2Process, GetType(stClientWiseUncoveredReportResp)), stClientWiseUncoveredReportResp)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientWiseUncoveredReport) Then oFrmClientWiseUncoveredReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientWiseUncoveredReport) Then oFrmClientWiseUncoveredReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLPosnBODTMNewResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCLPosnBODTM) Then ofrmCLPosnBODTM.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCLPosnBODTM) Then ofrmCLPosnBODTM.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedClientSummaryNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedSummNew) Then ofrmCombinedSummNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedSummNew) Then ofrmCombinedSummNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedReport_Escorts(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCombinedReport_Escorts) Then oFrmCombinedReport_Escorts.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCombinedReport_Escorts) Then oFrmCombinedReport_Escorts.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedReportDetails3(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombineMarginReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCombineMarginDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stCombineMarginDataResponse)), stCombineMarginDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCombineMarginReport) Then oFrmCombineMarginReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCombineMarginReport) Then oFrmCombineMarginReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombineMarginReport2(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCombineMarginDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stCombineMarginDataResponse)), stCombineMarginDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombineMargin2) Then ofrmCombineMargin2.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombineMargin2) Then ofrmCombineMargin2.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombMgnMonitorDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCombMgnMonitorResponse = CType(Bytes2Struct(bytes2Process, GetType(stCombMgnMonitorResponse)), stCombMgnMonitorResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCombMgnMonitor) Then oFrmCombMgnMonitor.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCombMgnMonitor) Then oFrmCombMgnMonitor.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombMgnMonitorResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCombMgnMonitorResponse = CType(Bytes2Struct(bytes2Process, GetType(stCombMgnMonitorResponse)), stCombMgnMonitorResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCombMgnMonitor) Then oFrmCombMgnMonitor.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCombMgnMonitor) Then oFrmCombMgnMonitor.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommClientPositionDataResponseTM(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmComClPosnBODTM) Then ofrmComClPosnBODTM.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmComClPosnBODTM) Then ofrmComClPosnBODTM.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommodityRiskReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCommodityRiskReport) Then ofrmCommodityRiskReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCommodityRiskReport) Then ofrmCommodityRiskReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommRMSReportRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCommRMSReport) Then oFrmCommRMSReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCommRMSReport) Then oFrmCommRMSReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCompanyWisePosition(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCompanyWisePositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stCompanyWisePositionResponse)), stCompanyWisePositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCompanyWisePosition) Then oFrmCompanyWisePosition.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCompanyWisePosition) Then oFrmCompanyWisePosition.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessControlStatement(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stControlStatementResponse = CType(Bytes2Struct(bytes2Process, GetType(stControlStatementResponse)), stControlStatementResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmControlStatement) Then oFrmControlStatement.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmControlStatement) Then oFrmControlStatement.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessControlStatementComm(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmControlStatementComm) Then oFrmControlStatementComm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmControlStatementComm) Then oFrmControlStatementComm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCorpusResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReportVI) Then oFrmArbitrageReportVI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReportVI) Then oFrmArbitrageReportVI.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCRTIntCashSegmentWiseNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClpositionIntraCashSegWiseNew) Then ofrmClpositionIntraCashSegWiseNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClpositionIntraCashSegWiseNew) Then ofrmClpositionIntraCashSegWiseNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCRTIntCashSegmentWiseNewHO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmcliwntexchfo) Then oFrmcliwntexchfo.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmcliwntexchfo) Then oFrmcliwntexchfo.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrClientPositionDataResponseTM(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrClPosnBODTM) Then ofrmCurrClPosnBODTM.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrClPosnBODTM) Then ofrmCurrClPosnBODTM.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrClientWisePosnLimitResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCurrClientWisePosnLimit) Then oFrmCurrClientWisePosnLimit.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCurrClientWisePosnLimit) Then oFrmCurrClientWisePosnLimit.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCustomerLastTrade(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCustomerLastTrade = CType(Bytes2Struct(bytes2Process, GetType(stCustomerLastTrade)), stCustomerLastTrade)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCustomerLastTrade) Then ofrmCustomerLastTrade.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCustomerLastTrade) Then ofrmCustomerLastTrade.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCustomerLastTradeAnalysis(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCustomerLastTrade = CType(Bytes2Struct(bytes2Process, GetType(stCustomerLastTrade)), stCustomerLastTrade)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCustomerLastTrade) Then ofrmCustomerLastTrade.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCustomerLastTrade) Then ofrmCustomerLastTrade.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Processdailyalerts(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stdailyalerts = CType(Bytes2Struct(bytes2Process, GetType(stdailyalerts)), stdailyalerts)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmDailyAlerts) Then ofrmDailyAlerts.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmDailyAlerts) Then ofrmDailyAlerts.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDayEndSMSSummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stDayEndSMSSummaryResponse = CType(Bytes2Struct(bytes2Process, GetType(stDayEndSMSSummaryResponse)), stDayEndSMSSummaryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmDayEndSMSSummary) Then oFrmDayEndSMSSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmDayEndSMSSummary) Then oFrmDayEndSMSSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDealerTradeDetailsRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stDealerTradeResponse = CType(Bytes2Struct(bytes2Process, GetType(stDealerTradeResponse)), stDealerTradeResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmDealerTradeDetails) Then oFrmDealerTradeDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmDealerTradeDetails) Then oFrmDealerTradeDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDealerTradeDetailsUpdateRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmDealerTradeDetails) Then oFrmDealerTradeDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmDealerTradeDetails) Then oFrmDealerTradeDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDealerTradeDetailsUpdateResNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmEVNOBEXTradedClientDetails) Then oFrmEVNOBEXTradedClientDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmEVNOBEXTradedClientDetails) Then oFrmEVNOBEXTradedClientDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDealerWiseTurnoverResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stDealerWiseTurnoverResponse = CType(Bytes2Struct(bytes2Process, GetType(stDealerWiseTurnoverResponse)), stDealerWiseTurnoverResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmDealerWiseTurnover) Then ofrmDealerWiseTurnover.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmDealerWiseTurnover) Then ofrmDealerWiseTurnover.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDeliveryIntradayTurnoverResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmDeliveryIntradayTurnOver) Then ofrmDeliveryIntradayTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmDeliveryIntradayTurnOver) Then ofrmDeliveryIntradayTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDerivativesTrendsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stDerivativesTrendsResponse = CType(Bytes2Struct(bytes2Process, GetType(stDerivativesTrendsResponse)), stDerivativesTrendsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmDerivativesTrends) Then oFrmDerivativesTrends.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmDerivativesTrends) Then oFrmDerivativesTrends.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDGCXSUMMARYREPORTDETAILS(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmDGCXSummaryI) Then oFrmDGCXSummaryI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmDGCXSummaryI) Then oFrmDGCXSummaryI.PopulateLowerGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDGCXSummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmDGCXSummaryI) Then oFrmDGCXSummaryI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmDGCXSummaryI) Then oFrmDGCXSummaryI.PopulateUpperGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessEVNOBEXCombinedCommodityResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stEVNOBEXCombinedCommodityResponse = CType(Bytes2Struct(bytes2Process, GetType(stEVNOBEXCombinedCommodityResponse)), stEVNOBEXCombinedCommodityResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmEVNOBEXCombinedCommodity) Then oFrmEVNOBEXCombinedCommodity.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmEVNOBEXCombinedCommodity) Then oFrmEVNOBEXCombinedCommodity.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessExchangeWisePayCashSegment(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stExchangeWisePayInPayOutResponse = CType(Bytes2Struct(bytes2Process, GetType(stExchangeWisePayInPayOutResponse)), stExchangeWisePayInPayOutResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmExchangeWisePayInOutCashSegment) Then oFrmExchangeWisePayInOutCashSegment.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmExchangeWisePayInOutCashSegment) Then oFrmExchangeWisePayInOutCashSegment.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessExchangeWisePayDerivativeSegment(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stExchangeWisePayInPayoutDerivativeSegmentResponse = CType(Bytes2Struct(bytes2Process, GetType(stExchangeWisePayInPayoutDerivativeSegmentResponse)), stExchangeWisePayInPayoutDerivativeSegmentResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmExchangeWisePayInOutDerivativeSegment) Then oFrmExchangeWisePayInOutDerivativeSegment.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmExchangeWisePayInOutDerivativeSegment) Then oFrmExchangeWisePayInOutDerivativeSegment.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFamilyWiseMarginShortfallResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFamilyWiseMarginShortfall) Then oFrmFamilyWiseMarginShortfall.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFamilyWiseMarginShortfall) Then oFrmFamilyWiseMarginShortfall.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessfileDetail(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOCollateralNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFNOCollateralReportNEW) Then oFrmFNOCollateralReportNEW.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFNOCollateralReportNEW) Then oFrmFNOCollateralReportNEW.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOExpiryDate(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stAllExpiryDatesResponse = CType(Bytes2Struct(bytes2Process, GetType(stAllExpiryDatesResponse)), stAllExpiryDatesResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcNew) Then ofrmMgnCalcNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcNew) Then ofrmMgnCalcNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOM2MSummaryIIIRepsonse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFNOM2MSummaryIII) Then oFrmFNOM2MSummaryIII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFNOM2MSummaryIII) Then oFrmFNOM2MSummaryIII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOM2MSummaryVDetailsResponseNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFnom2msummaryVNew) Then oFrmFnom2msummaryVNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFnom2msummaryVNew) Then oFrmFnom2msummaryVNew.PopulateLowerGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOSummAntDetail(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOSummaryAntDetail) Then ofrmFNOSummaryAntDetail.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOSummaryAntDetail) Then ofrmFNOSummaryAntDetail.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOSummDetail(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOSummaryDetail) Then ofrmFNOSummaryDetail.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOSummaryDetail) Then ofrmFNOSummaryDetail.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOSummVenDetail(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOSummaryVenDetail) Then ofrmFNOSummaryVenDetail.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOSummaryVenDetail) Then ofrmFNOSummaryVenDetail.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFOSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stFOSummary = CType(Bytes2Struct(bytes2Process, GetType(stFOSummary)), stFOSummary)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFOSummary) Then oFrmFOSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFOSummary) Then oFrmFOSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetBillDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stBillDetailsResponse = CType(Bytes2Struct(bytes2Process, GetType(stBillDetailsResponse)), stBillDetailsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBillDetails) Then ofrmBillDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBillDetails) Then ofrmBillDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetClientBOSegmentResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientBackOfficeDetails) Then oFrmClientBackOfficeDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientBackOfficeDetails) Then oFrmClientBackOfficeDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetClientBOSegmentResponseNDFC(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientBackOfficeDetailsNBFC) Then oFrmClientBackOfficeDetailsNBFC.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientBackOfficeDetailsNBFC) Then oFrmClientBackOfficeDetailsNBFC.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetScripNamesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmStockUpdate) Then ofrmStockUpdate.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmStockUpdate) Then ofrmStockUpdate.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetZoneRemarks(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stZonalRemarksResp = CType(Bytes2Struct(bytes2Process, GetType(stZonalRemarksResp)), stZonalRemarksResp)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmZoneRemarks) Then oFrmZoneRemarks.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmZoneRemarks) Then oFrmZoneRemarks.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessHedgeReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stHedgeReportDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stHedgeReportDataResponse)), stHedgeReportDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmHedgeReport) Then oFrmHedgeReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmHedgeReport) Then oFrmHedgeReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessHedgeReportCur(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stHedgeReportDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stHedgeReportDataResponse)), stHedgeReportDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmHedgeReportCur) Then oFrmHedgeReportCur.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmHedgeReportCur) Then oFrmHedgeReportCur.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessInMoneyOutMoneyIIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stIntheMoneyOuttheMoneyResponse = CType(Bytes2Struct(bytes2Process, GetType(stIntheMoneyOuttheMoneyResponse)), stIntheMoneyOuttheMoneyResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIntheMoneyOuttheMoneyII) Then ofrmIntheMoneyOuttheMoneyII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIntheMoneyOuttheMoneyII) Then ofrmIntheMoneyOuttheMoneyII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessInMoneyOutMoneyIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stIntheMoneyOuttheMoneyResponse = CType(Bytes2Struct(bytes2Process, GetType(stIntheMoneyOuttheMoneyResponse)), stIntheMoneyOuttheMoneyResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIntheMoneyOuttheMoneyI) Then ofrmIntheMoneyOuttheMoneyI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIntheMoneyOuttheMoneyI) Then ofrmIntheMoneyOuttheMoneyI.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessInvestorCategorywiseTurnover(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stInvestorCategorywiseTurnoverResponse = CType(Bytes2Struct(bytes2Process, GetType(stInvestorCategorywiseTurnoverResponse)), stInvestorCategorywiseTurnoverResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmInvestorCategorywiseTurnover) Then oFrmInvestorCategorywiseTurnover.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmInvestorCategorywiseTurnover) Then oFrmInvestorCategorywiseTurnover.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIpstaAlClientsPosn(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIpstaAllPosn) Then ofrmIpstaAllPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIpstaAllPosn) Then ofrmIpstaAllPosn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIpstaClPosnBODResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIpstaClientpositionWithBODNew) Then ofrmIpstaClientpositionWithBODNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIpstaClientpositionWithBODNew) Then ofrmIpstaClientpositionWithBODNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIssuedCapitalDualReportDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmIssuedCapitalDualReport) Then oFrmIssuedCapitalDualReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmIssuedCapitalDualReport) Then oFrmIssuedCapitalDualReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIssuedCapitalDualReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmIssuedCapitalDualReport) Then oFrmIssuedCapitalDualReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmIssuedCapitalDualReport) Then oFrmIssuedCapitalDualReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessJMRiskReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stJMRiskReportDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stJMRiskReportDataResponse)), stJMRiskReportDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmJMRiskReport) Then oFrmJMRiskReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmJMRiskReport) Then oFrmJMRiskReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessLastTradeTime(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessLiveMarginResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmLiveMargin) Then ofrmLiveMargin.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmLiveMargin) Then ofrmLiveMargin.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessLiveMarketBulkDeals(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stMarketBulkDealsResponse = CType(Bytes2Struct(bytes2Process, GetType(stMarketBulkDealsResponse)), stMarketBulkDealsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmLiveMarketBulkDeals) Then oFrmLiveMarketBulkDeals.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmLiveMarketBulkDeals) Then oFrmLiveMarketBulkDeals.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessM2MFnoSummaryVNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFnom2msummaryVNew) Then oFrmFnom2msummaryVNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFnom2msummaryVNew) Then oFrmFnom2msummaryVNew.PopulateUpperGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessM2MNewT7Details(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmM2MNewT7Details) Then ofrmM2MNewT7Details.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmM2MNewT7Details) Then ofrmM2MNewT7Details.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginExpiry(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stAllExpiryDatesResponse = CType(Bytes2Struct(bytes2Process, GetType(stAllExpiryDatesResponse)), stAllExpiryDatesResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginNewMCXCommPosition(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcComm) Then ofrmMgnCalcComm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcComm) Then ofrmMgnCalcComm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginNewMCXCurrPosition(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginNewNCDEXCommPosition(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginNewNSECurrPosition(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginNewPosition(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcNew) Then ofrmMgnCalcNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcNew) Then ofrmMgnCalcNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginPosition(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginScrip(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginShortfallReplyResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMarginShortfallReply) Then oFrmMarginShortfallReply.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMarginShortfallReply) Then oFrmMarginShortfallReply.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginShortfallResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMarginShortfall) Then oFrmMarginShortfall.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMarginShortfall) Then oFrmMarginShortfall.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginUtilizationReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMgnViewNotification) Then oFrmMgnViewNotification.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMgnViewNotification) Then oFrmMgnViewNotification.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarginUtilizationReportAutoForm(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMgnViewNotification) Then oFrmMgnViewNotification.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMgnViewNotification) Then oFrmMgnViewNotification.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarketBlockDeals(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stMarketBulkDealsResponse = CType(Bytes2Struct(bytes2Process, GetType(stMarketBulkDealsResponse)), stMarketBulkDealsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMarketBlockDeals) Then oFrmMarketBlockDeals.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMarketBlockDeals) Then oFrmMarketBlockDeals.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarketBulkDeals(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stMarketBulkDealsResponse = CType(Bytes2Struct(bytes2Process, GetType(stMarketBulkDealsResponse)), stMarketBulkDealsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMarketBulkDeals) Then oFrmMarketBulkDeals.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMarketBulkDeals) Then oFrmMarketBulkDeals.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarketGainersLosersResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stMarketGainerLosersResponse = CType(Bytes2Struct(bytes2Process, GetType(stMarketGainerLosersResponse)), stMarketGainerLosersResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMarketGainersLosers) Then oFrmMarketGainersLosers.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMarketGainersLosers) Then oFrmMarketGainersLosers.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarketTurnOverResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stMarketTurnOverResponse = CType(Bytes2Struct(bytes2Process, GetType(stMarketTurnOverResponse)), stMarketTurnOverResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMarketTurnOver) Then oFrmMarketTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMarketTurnOver) Then oFrmMarketTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXAlClientsPosnNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXAllPosnNew) Then ofrmMCXAllPosnNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXAllPosnNew) Then ofrmMCXAllPosnNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXAlClientsPosnNewoffline(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXAllPosnNewoffline) Then ofrmMCXAllPosnNewoffline.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXAllPosnNewoffline) Then ofrmMCXAllPosnNewoffline.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXBRClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXBRwiseCLPosnBOD) Then ofrmMCXBRwiseCLPosnBOD.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXBRwiseCLPosnBOD) Then ofrmMCXBRwiseCLPosnBOD.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXClpositionWithBODNew) Then ofrmMCXClpositionWithBODNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXClpositionWithBODNew) Then ofrmMCXClpositionWithBODNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXLiveMarginResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMcxLiveMargin) Then ofrmMcxLiveMargin.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMcxLiveMargin) Then ofrmMcxLiveMargin.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXSXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXSXClpositionWithBODNew) Then ofrmMCXSXClpositionWithBODNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXSXClpositionWithBODNew) Then ofrmMCXSXClpositionWithBODNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMgnCalcMCXCurrNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMgnCalcMCXNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcComm) Then ofrmMgnCalcComm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcComm) Then ofrmMgnCalcComm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMgnCalcNCDEXNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMgnCalcNSECurrNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMgnCalcCurr) Then ofrmMgnCalcCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMgnHistory(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMgnHistoryDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMTMReportSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMTMReportSummary) Then ofrmMTMReportSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMTMReportSummary) Then ofrmMTMReportSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNakedShortCashResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmNakedShortCash) Then oFrmNakedShortCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmNakedShortCash) Then oFrmNakedShortCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNakedShortFNOResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmNakedShortFNO) Then oFrmNakedShortFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmNakedShortFNO) Then oFrmNakedShortFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNBFCAlClientsPosn(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNBFCAllPosn) Then ofrmNBFCAllPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNBFCAllPosn) Then ofrmNBFCAllPosn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCDEXAlClientsPosnNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXAllPosnNew) Then ofrmNCDEXAllPosnNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXAllPosnNew) Then ofrmNCDEXAllPosnNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCDEXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXClpositionWithBODNew) Then ofrmNCDEXClpositionWithBODNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXClpositionWithBODNew) Then ofrmNCDEXClpositionWithBODNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNcdexLiveMarginResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNcdexLiveMargin) Then ofrmNcdexLiveMargin.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNcdexLiveMargin) Then ofrmNcdexLiveMargin.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNetMarginAllBrResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmNetMarginAllBranchWise) Then g_ofrmNetMarginAllBranchWise.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmNetMarginAllBranchWise) Then g_ofrmNetMarginAllBranchWise.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub processNetPositionSymbolWise(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stNetPositionSymbolWiseResponse = CType(Bytes2Struct(bytes2Process, GetType(stNetPositionSymbolWiseResponse)), stNetPositionSymbolWiseResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNetPositionSymbolWise) Then ofrmNetPositionSymbolWise.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNetPositionSymbolWise) Then ofrmNetPositionSymbolWise.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNewMTMReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmNewMTMReport) Then oFrmNewMTMReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmNewMTMReport) Then oFrmNewMTMReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNseCommAllClientPosnWithBodNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmNseCommAllClientPosnWithBodNew) Then oFrmNseCommAllClientPosnWithBodNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmNseCommAllClientPosnWithBodNew) Then oFrmNseCommAllClientPosnWithBodNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNseCommClientPositionDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientPositionDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientPositionDataResponse)), stClientPositionDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNseCommClientPosition) Then ofrmNseCommClientPosition.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNseCommClientPosition) Then ofrmNseCommClientPosition.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNseFnoSummaryNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNseFnoSummaryNew) Then ofrmNseFnoSummaryNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNseFnoSummaryNew) Then ofrmNseFnoSummaryNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSESXXClPosnBODNewDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSESXClpositionWithBODNew) Then ofrmNSESXClpositionWithBODNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSESXClpositionWithBODNew) Then ofrmNSESXClpositionWithBODNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOnlineRiskMonitorDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmORSDoubleGrid) Then oFrmORSDoubleGrid.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmORSDoubleGrid) Then oFrmORSDoubleGrid.PopulateLowerGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOpeningBalSummaryNewResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmOpeningBellSummaryNew) Then oFrmOpeningBellSummaryNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmOpeningBellSummaryNew) Then oFrmOpeningBellSummaryNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOpeningBalSummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmOpeningBellSummary) Then oFrmOpeningBellSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmOpeningBellSummary) Then oFrmOpeningBellSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOptionPremiumNewResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stOptionPremium = CType(Bytes2Struct(bytes2Process, GetType(stOptionPremium)), stOptionPremium)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmOptionPremiumNew) Then oFrmOptionPremiumNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmOptionPremiumNew) Then oFrmOptionPremiumNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOverallCashSummaryNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmOverallCashSummaryNew) Then ofrmOverallCashSummaryNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmOverallCashSummaryNew) Then ofrmOverallCashSummaryNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledge1(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledge1) Then g_ofrmPledge1.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledge1) Then g_ofrmPledge1.PopulateUpperGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledge2(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledge2) Then g_ofrmPledge2.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledge2) Then g_ofrmPledge2.PopulateUpperGrid(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledgeReportIV(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledgereportIV) Then g_ofrmPledgereportIV.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledgereportIV) Then g_ofrmPledgereportIV.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledgeReportStatus(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledgereportV) Then g_ofrmPledgereportV.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledgereportV) Then g_ofrmPledgereportV.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPriviNexStatus(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmPriviNexNew) Then ofrmPriviNexNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessRelianceBOReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmRelBOReport) Then oFrmRelBOReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmRelBOReport) Then oFrmRelBOReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessReliancecoReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmRelCOReport) Then oFrmRelCOReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmRelCOReport) Then oFrmRelCOReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessRelianceHoldingReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmRelHoldingReport) Then oFrmRelHoldingReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmRelHoldingReport) Then oFrmRelHoldingReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Processreport4details2(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmReport4) Then ofrmReport4.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmReport4) Then ofrmReport4.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessRiskHeaders(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmRiskObserv) Then ofrmRiskObserv.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmRiskObserv) Then ofrmRiskObserv.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessRiskReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmRiskReport) Then ofrmRiskReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmRiskReport) Then ofrmRiskReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessSaveChequeDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmChequeDetails) Then oFrmChequeDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmChequeDetails) Then oFrmChequeDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripConcentrationReport(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmScripConcentration) Then ofrmScripConcentration.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmScripConcentration) Then ofrmScripConcentration.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripStPrice(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarginCalc) Then ofrmMarginCalc.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripWiseOpenInterestDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stScripWiseOpnIntersetResponse = CType(Bytes2Struct(bytes2Process, GetType(stScripWiseOpnIntersetResponse)), stScripWiseOpnIntersetResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmScripWiseOpenInterest) Then ofrmScripWiseOpenInterest.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmScripWiseOpenInterest) Then ofrmScripWiseOpenInterest.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripWiseOpenInterestResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stScripWiseOpnIntersetResponse = CType(Bytes2Struct(bytes2Process, GetType(stScripWiseOpnIntersetResponse)), stScripWiseOpnIntersetResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmScripWiseOpenInterest) Then ofrmScripWiseOpenInterest.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmScripWiseOpenInterest) Then ofrmScripWiseOpenInterest.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessStockHighLowResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmStockHighLow) Then oFrmStockHighLow.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmStockHighLow) Then oFrmStockHighLow.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessStockTrendsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stStocksTrendsResponse = CType(Bytes2Struct(bytes2Process, GetType(stStocksTrendsResponse)), stStocksTrendsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmStockTrends) Then oFrmStockTrends.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmStockTrends) Then oFrmStockTrends.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessSummaryReportPerResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stSummaryReportRepsonse = CType(Bytes2Struct(bytes2Process, GetType(stSummaryReportRepsonse)), stSummaryReportRepsonse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmSummaryReport) Then oFrmSummaryReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmSummaryReport) Then oFrmSummaryReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessSummaryReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stSummaryReportRepsonse = CType(Bytes2Struct(bytes2Process, GetType(stSummaryReportRepsonse)), stSummaryReportRepsonse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmSummaryReport) Then oFrmSummaryReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmSummaryReport) Then oFrmSummaryReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTenderMarginMCXResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmTenderMarginMCX) Then oFrmTenderMarginMCX.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmTenderMarginMCX) Then oFrmTenderMarginMCX.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTickerSound(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTicker) Then ofrmTicker.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTicker) Then ofrmTicker.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTotalSecuritiesNewResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stTotalsecuritesResponse = CType(Bytes2Struct(bytes2Process, GetType(stTotalsecuritesResponse)), stTotalsecuritesResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmTotalSecuritiesNewreport) Then oFrmTotalSecuritiesNewreport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmTotalSecuritiesNewreport) Then oFrmTotalSecuritiesNewreport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTotalTradesRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTotalTrades) Then ofrmTotalTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTotalTrades) Then ofrmTotalTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradeBookResonse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradedBanCommResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmTradedBanComm) Then oFrmTradedBanComm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmTradedBanComm) Then oFrmTradedBanComm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradeFileResonse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesDataNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradesDataNew) Then ofrmTradesDataNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradesDataNew) Then ofrmTradesDataNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradingHighlights(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stTradingHighlightsResponse = CType(Bytes2Struct(bytes2Process, GetType(stTradingHighlightsResponse)), stTradingHighlightsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmTradingHighlights) Then oFrmTradingHighlights.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmTradingHighlights) Then oFrmTradingHighlights.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessUnusualVolumeStocksResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmUnusualVolumeStocks) Then oFrmUnusualVolumeStocks.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmUnusualVolumeStocks) Then oFrmUnusualVolumeStocks.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessVenClientPosn(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmVenClientPosn) Then ofrmVenClientPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmVenClientPosn) Then ofrmVenClientPosn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessViewNotification(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stViewNotificationResponse = CType(Bytes2Struct(bytes2Process, GetType(stViewNotificationResponse)), stViewNotificationResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmViewNotification) Then oFrmViewNotification.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmViewNotification) Then oFrmViewNotification.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessViewNotificationAutoForm(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stViewNotificationResponse = CType(Bytes2Struct(bytes2Process, GetType(stViewNotificationResponse)), stViewNotificationResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmViewNotification) Then oFrmViewNotification.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmViewNotification) Then oFrmViewNotification.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessXM2MReportResponseNew(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmXM2MReportNew) Then oFrmXM2MReportNew.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmXM2MReportNew) Then oFrmXM2MReportNew.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
End Namespace
