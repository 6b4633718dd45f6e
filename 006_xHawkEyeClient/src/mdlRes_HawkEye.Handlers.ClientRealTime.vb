Imports System.Reflection
Imports xHawkEyeStructures.mdlStructures
Imports ClientServer.mdlCommon
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Partial Public Module mdlRes_HawkEye

    ' Replies shown in the real-time position windows (frmClientRealTime). Each handler gathers its
    ' report's packets until the one with Pktcount 0, then shows their rows (Resp2Table).

    Private Sub CurrentRateRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionWithBOD) Then ofrmClientpositionWithBOD.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionWithBOD) Then ofrmClientpositionWithBOD.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAlClientsPosn(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllPosn) Then oFrmAllPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllPosn) Then oFrmAllPosn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClientsCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllCash) Then oFrmAllCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllCash) Then oFrmAllCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClientsFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllFno) Then oFrmAllFno.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllFno) Then oFrmAllFno.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClientsIntra(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllIntra) Then oFrmAllIntra.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllIntra) Then oFrmAllIntra.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClientsIntraBSE(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllIntraBse) Then oFrmAllIntraBse.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllIntraBse) Then oFrmAllIntraBse.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClientsIntraCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllIntraCash) Then oFrmAllIntraCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllIntraCash) Then oFrmAllIntraCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClientsIntraFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllIntraFNO) Then oFrmAllIntraFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllIntraFNO) Then oFrmAllIntraFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClientsIntraNSE(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllIntraNse) Then oFrmAllIntraNse.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllIntraNse) Then oFrmAllIntraNse.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllClIntraQtyCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllIntraQtyCash) Then oFrmAllIntraQtyCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllIntraQtyCash) Then oFrmAllIntraQtyCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessAllIntraQtyFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmAllIntraQtyFNO) Then oFrmAllIntraQtyFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmAllIntraQtyFNO) Then oFrmAllIntraQtyFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageAllSegmentPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmARAllSegmentPosnReport) Then oFrmARAllSegmentPosnReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmARAllSegmentPosnReport) Then oFrmARAllSegmentPosnReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageCashFNOPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmARCashFNOReport) Then oFrmARCashFNOReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmARCashFNOReport) Then oFrmARCashFNOReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReport2(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReport2) Then oFrmArbitrageReport2.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReport2) Then oFrmArbitrageReport2.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReport4Response(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReport4) Then oFrmArbitrageReport4.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReport4) Then oFrmArbitrageReport4.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReport5Response(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReport5) Then oFrmArbitrageReport5.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReport5) Then oFrmArbitrageReport5.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBanScripsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBanScrips) Then ofrmBanScrips.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBanScrips) Then ofrmBanScrips.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBanScripsTradesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBanScripsTrades) Then ofrmBanScripsTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBanScripsTrades) Then ofrmBanScripsTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBanScripsummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBanScripsummary) Then ofrmBanScripsummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBanScripsummary) Then ofrmBanScripsummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBCashTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBCashTerminal) Then ofrmBCashTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBCashTerminal) Then ofrmBCashTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBCClientSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBCashSumm) Then ofrmBCashSumm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBCashSumm) Then ofrmBCashSumm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchObligationResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stBranchObligResponse = CType(Bytes2Struct(bytes2Process, GetType(stBranchObligResponse)), stBranchObligResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBrObligation) Then oFrmBrObligation.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBrObligation) Then oFrmBrObligation.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseMCXCommodityTurnOver(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchWiseMCXCommodityTurnOver) Then oFrmBranchWiseMCXCommodityTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchWiseMCXCommodityTurnOver) Then oFrmBranchWiseMCXCommodityTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseMCXNCDEXCommodityTurnOver(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchWiseMCXNCDEXCommodityTurnOver) Then oFrmBranchWiseMCXNCDEXCommodityTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchWiseMCXNCDEXCommodityTurnOver) Then oFrmBranchWiseMCXNCDEXCommodityTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseNCDEXCommodityTurnOver(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBranchWiseNCDEXCommodityTurnOver) Then oFrmBranchWiseNCDEXCommodityTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBranchWiseNCDEXCommodityTurnOver) Then oFrmBranchWiseNCDEXCommodityTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBrObligationResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBrObligation) Then oFrmBrObligation.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBrObligation) Then oFrmBrObligation.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSEFNOLatestSPAN(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stLatestSPANResponse = CType(Bytes2Struct(bytes2Process, GetType(stLatestSPANResponse)), stLatestSPANResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBSEFNOLatestSPAN) Then oFrmBSEFNOLatestSPAN.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBSEFNOLatestSPAN) Then oFrmBSEFNOLatestSPAN.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBulkDealResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBulkDeal) Then ofrmBulkDeal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBulkDeal) Then ofrmBulkDeal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCanFTrades(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCanFTrd) Then ofrmCanFTrd.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCanFTrd) Then ofrmCanFTrd.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCanTrades(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCanTrd) Then ofrmCanTrd.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCanTrd) Then ofrmCanTrd.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCashCollateralDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCashCollateralRep) Then ofrmCashCollateralRep.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCashCollateralRep) Then ofrmCashCollateralRep.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientDataResponse)), stClientDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientData) Then ofrmClientData.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientData) Then ofrmClientData.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClLedBalHistoryResponse = CType(Bytes2Struct(bytes2Process, GetType(stClLedBalHistoryResponse)), stClLedBalHistoryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientLedBalHistory) Then ofrmClientLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientLedBalHistory) Then ofrmClientLedBalHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionCash) Then ofrmClientpositionCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionCash) Then ofrmClientpositionCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientPositionDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientPositionDataResponse)), stClientPositionDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionWithBOD) Then ofrmClientpositionWithBOD.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionWithBOD) Then ofrmClientpositionWithBOD.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionDataResponseTM(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientPositionDataResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientPositionDataResponse)), stClientPositionDataResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionWithBODTM) Then ofrmClientpositionWithBODTM.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionWithBODTM) Then ofrmClientpositionWithBODTM.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionFNO) Then ofrmClientpositionFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionFNO) Then ofrmClientpositionFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionIntraCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionIntraCash) Then ofrmClientpositionIntraCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionIntraCash) Then ofrmClientpositionIntraCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionIntraCombined(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionIntraCombined) Then ofrmClientpositionIntraCombined.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionIntraCombined) Then ofrmClientpositionIntraCombined.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPositionIntraFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionIntraFNO) Then ofrmClientpositionIntraFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionIntraFNO) Then ofrmClientpositionIntraFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientPosnHistory) Then ofrmClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientPosnHistory) Then ofrmClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientRTFlagResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientRT) Then ofrmClientRT.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientRT) Then ofrmClientRT.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientWisePosnLimitResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientWisePosnLimit) Then ofrmClientWisePosnLimit.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientWisePosnLimit) Then ofrmClientWisePosnLimit.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientWiseScripMargin(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientWiseScripMarginResp = CType(Bytes2Struct(bytes2Process, GetType(stClientWiseScripMarginResp)), stClientWiseScripMarginResp)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClientWiseScripMargin) Then oFrmClientWiseScripMargin.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClientWiseScripMargin) Then oFrmClientWiseScripMargin.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClIntCashDealer(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCLIntraCashDealer) Then oFrmCLIntraCashDealer.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCLIntraCashDealer) Then oFrmCLIntraCashDealer.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClIntCombinedDealer(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCLIntraCombinedDealer) Then oFrmCLIntraCombinedDealer.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCLIntraCombinedDealer) Then oFrmCLIntraCombinedDealer.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClIntFNODealer(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCLIntraFNODealer) Then oFrmCLIntraFNODealer.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCLIntraFNODealer) Then oFrmCLIntraFNODealer.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClWiseBCashTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCLWiseBCashTerminal) Then ofrmCLWiseBCashTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCLWiseBCashTerminal) Then ofrmCLWiseBCashTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClWiseCashPLResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCLWiseCashPL) Then ofrmCLWiseCashPL.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCLWiseCashPL) Then ofrmCLWiseCashPL.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClWiseCFPLResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCLWiseCFPL) Then ofrmCLWiseCFPL.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCLWiseCFPL) Then ofrmCLWiseCFPL.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseCombinedCommTOver(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseCombinedCommTOver) Then oFrmClwiseCombinedCommTOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseCombinedCommTOver) Then oFrmClwiseCombinedCommTOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClWiseFNOPLResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCLWiseFNOPL) Then ofrmCLWiseFNOPL.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCLWiseFNOPL) Then ofrmCLWiseFNOPL.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClWiseNCashTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCLWiseNCashTerminal) Then ofrmCLWiseNCashTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCLWiseNCashTerminal) Then ofrmCLWiseNCashTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClWiseNFNOTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCLWiseNFNOTerminal) Then ofrmCLWiseNFNOTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCLWiseNFNOTerminal) Then ofrmCLWiseNFNOTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverBCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverBCash) Then oFrmClwiseTOverBCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverBCash) Then oFrmClwiseTOverBCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverByCombined(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCLwiseTOverCombined) Then oFrmCLwiseTOverCombined.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCLwiseTOverCombined) Then oFrmCLwiseTOverCombined.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverCombinedCurr(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverCombinedCurr) Then oFrmClwiseTOverCombinedCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverCombinedCurr) Then oFrmClwiseTOverCombinedCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverMCX(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverMCX) Then oFrmClwiseTOverMCX.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverMCX) Then oFrmClwiseTOverMCX.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverMCXCurr(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverMCXCurr) Then oFrmClwiseTOverMCXCurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverMCXCurr) Then oFrmClwiseTOverMCXCurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverNCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverNCash) Then oFrmClwiseTOverNCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverNCash) Then oFrmClwiseTOverNCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverNcdex(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverNCDEX) Then oFrmClwiseTOverNCDEX.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverNCDEX) Then oFrmClwiseTOverNCDEX.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverNSECurr(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverNSECurr) Then oFrmClwiseTOverNSECurr.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverNSECurr) Then oFrmClwiseTOverNSECurr.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverNSEFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmCLwiseTOverFNO) Then oFrmCLwiseTOverFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmCLwiseTOverFNO) Then oFrmCLwiseTOverFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverOCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverCash) Then oFrmClwiseTOverCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverCash) Then oFrmClwiseTOverCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCLWiseTOverSPOT(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmClwiseTOverSPOT) Then oFrmClwiseTOverSPOT.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmClwiseTOverSPOT) Then oFrmClwiseTOverSPOT.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedCashQtyDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedCashQtyDetails) Then ofrmCombinedCashQtyDetails.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedCashQtyDetails) Then ofrmCombinedCashQtyDetails.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedClientSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedSumm) Then ofrmCombinedSumm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedSumm) Then ofrmCombinedSumm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedTerminal) Then ofrmCombinedTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedTerminal) Then ofrmCombinedTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommTurnOverResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCommTurnOver) Then ofrmCommTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCommTurnOver) Then ofrmCommTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCRTIntCashSegmentWise(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionIntraCashSegWise) Then ofrmClientpositionIntraCashSegWise.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionIntraCashSegWise) Then ofrmClientpositionIntraCashSegWise.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClLedBalHistoryResponse = CType(Bytes2Struct(bytes2Process, GetType(stClLedBalHistoryResponse)), stClLedBalHistoryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrClientLedBalHistory) Then ofrmCurrClientLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrClientLedBalHistory) Then ofrmCurrClientLedBalHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrTurnOverResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrTurnOver) Then ofrmCurrTurnOver.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrTurnOver) Then ofrmCurrTurnOver.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCustBCResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCustBCTrades) Then ofrmCustBCTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCustBCTrades) Then ofrmCustBCTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCustBDResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCustBDTrades) Then ofrmCustBDTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCustBDTrades) Then ofrmCustBDTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCustNCResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCustNCTrades) Then ofrmCustNCTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCustNCTrades) Then ofrmCustNCTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCustNDResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCustNDTrades) Then ofrmCustNDTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCustNDTrades) Then ofrmCustNDTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessDealerNetPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stDealerNetPosnResponse = CType(Bytes2Struct(bytes2Process, GetType(stDealerNetPosnResponse)), stDealerNetPosnResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmDealerWiseNetPosnReport) Then oFrmDealerWiseNetPosnReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmDealerWiseNetPosnReport) Then oFrmDealerWiseNetPosnReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFamRepClPosnCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFRClPosnCash) Then oFrmFRClPosnCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFRClPosnCash) Then oFrmFRClPosnCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFamRepClPosnFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFRClPosnFNO) Then oFrmFRClPosnFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFRClPosnFNO) Then oFrmFRClPosnFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFamRepClPosnWithBOD(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFRClPosnWithBOD) Then oFrmFRClPosnWithBOD.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFRClPosnWithBOD) Then oFrmFRClPosnWithBOD.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFamRepIntraClPosnCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFRIntraClPosnCash) Then oFrmFRIntraClPosnCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFRIntraClPosnCash) Then oFrmFRIntraClPosnCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFamRepIntraClPosnCombined(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFRIntraClPosnCombined) Then oFrmFRIntraClPosnCombined.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFRIntraClPosnCombined) Then oFrmFRIntraClPosnCombined.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFamRepIntraClPosnFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFRIntraClPosnFNO) Then oFrmFRIntraClPosnFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFRIntraClPosnFNO) Then oFrmFRIntraClPosnFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFirstTradeDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFirstTrade) Then ofrmFirstTrade.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFirstTrade) Then ofrmFirstTrade.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOBSEM2MSummaryIIIRepsonse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmFNOBSEM2MSummaryIII) Then oFrmFNOBSEM2MSummaryIII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmFNOBSEM2MSummaryIII) Then oFrmFNOBSEM2MSummaryIII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOCollateralDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOCollateralRep) Then ofrmFNOCollateralRep.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOCollateralRep) Then ofrmFNOCollateralRep.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientPosnHistory) Then ofrmClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientPosnHistory) Then ofrmClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetMCXClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXClientPosnHistory) Then ofrmMCXClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXClientPosnHistory) Then ofrmMCXClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetMCXCurrClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXCurrClientPosnHistory) Then ofrmMCXCurrClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXCurrClientPosnHistory) Then ofrmMCXCurrClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetNCDEXClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXClientPosnHistory) Then ofrmNCDEXClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXClientPosnHistory) Then ofrmNCDEXClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetNseCurrClPosnHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNseCurrClientPosnHistory) Then ofrmNseCurrClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNseCurrClientPosnHistory) Then ofrmNseCurrClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGiveUpAdd(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmGiveUpApp) Then ofrmGiveUpApp.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmGiveUpApp) Then ofrmGiveUpApp.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGiveUpRej(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmGiveUpRej) Then ofrmGiveUpRej.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmGiveUpRej) Then ofrmGiveUpRej.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGrpWiseTOverBCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmGrpwiseTOverBCash) Then oFrmGrpwiseTOverBCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmGrpwiseTOverBCash) Then oFrmGrpwiseTOverBCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGrpWiseTOverCombined(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmGrpwiseTOverCombined) Then oFrmGrpwiseTOverCombined.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmGrpwiseTOverCombined) Then oFrmGrpwiseTOverCombined.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGrpWiseTOverNCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmGrpwiseTOverNCash) Then oFrmGrpwiseTOverNCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmGrpwiseTOverNCash) Then oFrmGrpwiseTOverNCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGrpWiseTOverNFNO(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmGrpwiseTOverNFNO) Then oFrmGrpwiseTOverNFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmGrpwiseTOverNFNO) Then oFrmGrpwiseTOverNFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGrpWiseTOverOCash(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmGrpwiseTOverOCash) Then oFrmGrpwiseTOverOCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmGrpwiseTOverOCash) Then oFrmGrpwiseTOverOCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIlliquidScripsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stIlliquidscripsResponse = CType(Bytes2Struct(bytes2Process, GetType(stIlliquidscripsResponse)), stIlliquidscripsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIlliquidScrips) Then ofrmIlliquidScrips.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIlliquidScrips) Then ofrmIlliquidScrips.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIlliquidScripsTradesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stIlliquidscripsResponse = CType(Bytes2Struct(bytes2Process, GetType(stIlliquidscripsResponse)), stIlliquidscripsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIlliquidScripsTrades) Then ofrmIlliquidScripsTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIlliquidScripsTrades) Then ofrmIlliquidScripsTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessLatestSPAN(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stLatestSPANResponse = CType(Bytes2Struct(bytes2Process, GetType(stLatestSPANResponse)), stLatestSPANResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmLatestSPAN) Then oFrmLatestSPAN.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmLatestSPAN) Then oFrmLatestSPAN.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessLongShortResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmLongShort) Then oFrmLongShort.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmLongShort) Then oFrmLongShort.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessLongShortScripRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmLongShortScrip) Then oFrmLongShortScrip.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmLongShortScrip) Then oFrmLongShortScrip.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessM2MFnoSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmM2MFnoSummary) Then oFrmM2MFnoSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmM2MFnoSummary) Then oFrmM2MFnoSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessM2MFnoSummaryAnt(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmM2MFnoSummaryAnt) Then oFrmM2MFnoSummaryAnt.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmM2MFnoSummaryAnt) Then oFrmM2MFnoSummaryAnt.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMarketWidePosnLimitResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMarketWidePosnLimit) Then ofrmMarketWidePosnLimit.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMarketWidePosnLimit) Then ofrmMarketWidePosnLimit.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClLedBalHistoryResponse = CType(Bytes2Struct(bytes2Process, GetType(stClLedBalHistoryResponse)), stClLedBalHistoryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXClientLedBalHistory) Then ofrmMCXClientLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXClientLedBalHistory) Then ofrmMCXClientLedBalHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXClientPosnHistory) Then ofrmMCXClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXClientPosnHistory) Then ofrmMCXClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXCurrClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClLedBalHistoryResponse = CType(Bytes2Struct(bytes2Process, GetType(stClLedBalHistoryResponse)), stClLedBalHistoryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXCurrClientLedBalHistory) Then ofrmMCXCurrClientLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXCurrClientLedBalHistory) Then ofrmMCXCurrClientLedBalHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXCurrClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXCurrClientPosnHistory) Then ofrmMCXCurrClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXCurrClientPosnHistory) Then ofrmMCXCurrClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessModFTrades(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmModFTrd) Then ofrmModFTrd.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmModFTrd) Then ofrmModFTrd.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessModTrades(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmModTrd) Then ofrmModTrd.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmModTrd) Then ofrmModTrd.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMTMFNOSUMMARYRepsonse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmMTMFNOSummary) Then oFrmMTMFNOSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmMTMFNOSummary) Then oFrmMTMFNOSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNBCashTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNBCashTerminal) Then ofrmNBCashTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNBCashTerminal) Then ofrmNBCashTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNBClientSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNBCashSumm) Then ofrmNBCashSumm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNBCashSumm) Then ofrmNBCashSumm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCashTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCashTerminal) Then ofrmNCashTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCashTerminal) Then ofrmNCashTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCClientSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCashSumm) Then ofrmNCashSumm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCashSumm) Then ofrmNCashSumm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCDEXClientLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClLedBalHistoryResponse = CType(Bytes2Struct(bytes2Process, GetType(stClLedBalHistoryResponse)), stClLedBalHistoryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXClientLedBalHistory) Then ofrmNCDEXClientLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXClientLedBalHistory) Then ofrmNCDEXClientLedBalHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCDEXClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXClientPosnHistory) Then ofrmNCDEXClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXClientPosnHistory) Then ofrmNCDEXClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNetMarginBrResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmNetPosition) Then oFrmNetPosition.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmNetPosition) Then oFrmNetPosition.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNewClientResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNewClient) Then ofrmNewClient.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNewClient) Then ofrmNewClient.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNFClientSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNFNOSumm) Then ofrmNFNOSumm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNFNOSumm) Then ofrmNFNOSumm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNseCurrClientPosnHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNseCurrClientPosnHistory) Then ofrmNseCurrClientPosnHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNseCurrClientPosnHistory) Then ofrmNseCurrClientPosnHistory.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNseFNOTerminal(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNFNOTerminal) Then ofrmNFNOTerminal.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNFNOTerminal) Then ofrmNFNOTerminal.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSEIlliquidScripsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stIlliquidscripsResponse = CType(Bytes2Struct(bytes2Process, GetType(stIlliquidscripsResponse)), stIlliquidscripsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIlliquidScripsNSE) Then ofrmIlliquidScripsNSE.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIlliquidScripsNSE) Then ofrmIlliquidScripsNSE.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOpenInterestResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stOpenInterestResponse = CType(Bytes2Struct(bytes2Process, GetType(stOpenInterestResponse)), stOpenInterestResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmOpenInterest) Then ofrmOpenInterest.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmOpenInterest) Then ofrmOpenInterest.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOptionPremiumResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stOptionPremium = CType(Bytes2Struct(bytes2Process, GetType(stOptionPremium)), stOptionPremium)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmOptionPremium) Then ofrmOptionPremium.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmOptionPremium) Then ofrmOptionPremium.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOurMktCashPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmOurMktPosnCash) Then oFrmOurMktPosnCash.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmOurMktPosnCash) Then oFrmOurMktPosnCash.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOurMktFNOPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmOurMktPosnFNO) Then oFrmOurMktPosnFNO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmOurMktPosnFNO) Then oFrmOurMktPosnFNO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOurMktMCXPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmOurMktPosnMCX) Then oFrmOurMktPosnMCX.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmOurMktPosnMCX) Then oFrmOurMktPosnMCX.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOurMktNCDEXPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmOurMktPosnNCDEX) Then oFrmOurMktPosnNCDEX.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmOurMktPosnNCDEX) Then oFrmOurMktPosnNCDEX.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessOverallCashTORes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmOverallCashTO) Then ofrmOverallCashTO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmOverallCashTO) Then ofrmOverallCashTO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessRejFTrades(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmRejFTrd) Then ofrmRejFTrd.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmRejFTrd) Then ofrmRejFTrd.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessRejTrades(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmRejTrd) Then ofrmRejTrd.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmRejTrd) Then ofrmRejTrd.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripClientMargin(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmScripClMgn) Then oFrmScripClMgn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmScripClMgn) Then oFrmScripClMgn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripMargin(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmScripWiseMgn) Then oFrmScripWiseMgn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmScripWiseMgn) Then oFrmScripWiseMgn.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripwiseCashSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmScripwiseCashSumm) Then ofrmScripwiseCashSumm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmScripwiseCashSumm) Then ofrmScripwiseCashSumm.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripWiseCombinedTOResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmScripWiseCombinedTO) Then ofrmScripWiseCombinedTO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmScripWiseCombinedTO) Then ofrmScripWiseCombinedTO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessStakeDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmStakeReport) Then ofrmStakeReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmStakeReport) Then ofrmStakeReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTerminalWiseCashSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmTerminalWiseCashSummary) Then oFrmTerminalWiseCashSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmTerminalWiseCashSummary) Then oFrmTerminalWiseCashSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTerminalWiseCombinedSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmTerminalWiseCombinedSummary) Then oFrmTerminalWiseCombinedSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmTerminalWiseCombinedSummary) Then oFrmTerminalWiseCombinedSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTerminalWiseFNOSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmTerminalWiseFNOSummary) Then oFrmTerminalWiseFNOSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmTerminalWiseFNOSummary) Then oFrmTerminalWiseFNOSummary.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTotalBSECashTORes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTBSECashTO) Then ofrmTBSECashTO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTBSECashTO) Then ofrmTBSECashTO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTotalNSECashTOResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTNSECashTO) Then ofrmTNSECashTO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTNSECashTO) Then ofrmTNSECashTO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTotalNSEFNOTORes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTNSEFNOTO) Then ofrmTNSEFNOTO.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTNSEFNOTO) Then ofrmTNSEFNOTO.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTotalTurnOverResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTotalTurnover) Then ofrmTotalTurnover.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTotalTurnover) Then ofrmTotalTurnover.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesBSECashRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBseCashTrades) Then oFrmBseCashTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBseCashTrades) Then oFrmBseCashTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesBSEFnoRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmBseFNOTrades) Then oFrmBseFNOTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmBseFNOTrades) Then oFrmBseFNOTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesDifferenceResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradesDifference) Then ofrmTradesDifference.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradesDifference) Then ofrmTradesDifference.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesNSECashRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmNseCashTrades) Then oFrmNseCashTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmNseCashTrades) Then oFrmNseCashTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesNSEFnoRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmNseFNOTrades) Then oFrmNseFNOTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmNseFNOTrades) Then oFrmNseFNOTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesSLBMRes(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmSLBMTrades) Then oFrmSLBMTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmSLBMTrades) Then oFrmSLBMTrades.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradesWTPANNoResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTrdWTPANNo) Then ofrmTrdWTPANNo.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTrdWTPANNo) Then ofrmTrdWTPANNo.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradingMemberIIIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stTradingMemberReponse = CType(Bytes2Struct(bytes2Process, GetType(stTradingMemberReponse)), stTradingMemberReponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradingMemberIII) Then ofrmTradingMemberIII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradingMemberIII) Then ofrmTradingMemberIII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradingMemberIIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stTradingMemberReponse = CType(Bytes2Struct(bytes2Process, GetType(stTradingMemberReponse)), stTradingMemberReponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradingMemberII) Then ofrmTradingMemberII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradingMemberII) Then ofrmTradingMemberII.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradingMemberIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stTradingMemberReponse = CType(Bytes2Struct(bytes2Process, GetType(stTradingMemberReponse)), stTradingMemberReponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradingMemberI) Then ofrmTradingMemberI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradingMemberI) Then ofrmTradingMemberI.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessTradingMemberLimitResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stTradingMemberLimitResponse = CType(Bytes2Struct(bytes2Process, GetType(stTradingMemberLimitResponse)), stTradingMemberLimitResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmTradingMemberPosnLimit) Then ofrmTradingMemberPosnLimit.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmTradingMemberPosnLimit) Then ofrmTradingMemberPosnLimit.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessXM2MReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmXM2MReport) Then oFrmXM2MReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmXM2MReport) Then oFrmXM2MReport.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub UpdateRealTimeClnt(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientpositionWithBOD) Then ofrmClientpositionWithBOD.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientpositionWithBOD) Then ofrmClientpositionWithBOD.PopulateDtData(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
End Namespace
