Imports System.Reflection
Imports xHawkEyeStructures.mdlStructures
Imports ClientServer.mdlCommon
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Partial Public Module mdlRes_HawkEye

    ' Replies shown in the two-grid position windows (frmCombinedClPosition): summary replies in the
    ' upper grid, detail replies in the lower, once the packet with Pktcount 0 has arrived.

    Private Sub ProcessArbitrageCurr3DetResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageRep3Response = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageRep3Response)), stArbitrageRep3Response)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmArbitrageCurr3) Then ofrmArbitrageCurr3.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmArbitrageCurr3) Then ofrmArbitrageCurr3.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageCurr3Response(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageRep3Response = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageRep3Response)), stArbitrageRep3Response)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmArbitrageCurr3) Then ofrmArbitrageCurr3.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmArbitrageCurr3) Then ofrmArbitrageCurr3.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReport3DetResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageRep3Response = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageRep3Response)), stArbitrageRep3Response)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmArbitrageReport3) Then ofrmArbitrageReport3.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmArbitrageReport3) Then ofrmArbitrageReport3.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageReport3Response(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageRep3Response = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageRep3Response)), stArbitrageRep3Response)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmArbitrageReport3) Then ofrmArbitrageReport3.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmArbitrageReport3) Then ofrmArbitrageReport3.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageTradesDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReport6) Then oFrmArbitrageReport6.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReport6) Then oFrmArbitrageReport6.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitrageTradesSummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReport6) Then oFrmArbitrageReport6.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReport6) Then oFrmArbitrageReport6.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitRepI(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReport1) Then oFrmArbitrageReport1.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReport1) Then oFrmArbitrageReport1.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbitRepISectorWise(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReportISectorWise) Then oFrmArbitrageReportISectorWise.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReportISectorWise) Then oFrmArbitrageReportISectorWise.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbritageReportIDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbritage1Details = CType(Bytes2Struct(bytes2Process, GetType(stArbritage1Details)), stArbritage1Details)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReport1) Then oFrmArbitrageReport1.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReport1) Then oFrmArbitrageReport1.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessArbritageReportISecWiseDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmArbitrageReportISectorWise) Then oFrmArbitrageReportISectorWise.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmArbitrageReportISectorWise) Then oFrmArbitrageReportISectorWise.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBanScripProsummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmbanscrippro) Then oFrmbanscrippro.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmbanscrippro) Then oFrmbanscrippro.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseCashSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseCashSummary) Then ofrmBrWiseCashSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseCashSummary) Then ofrmBrWiseCashSummary.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseCashSummaryDetail(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseCashSummary) Then ofrmBrWiseCashSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseCashSummary) Then ofrmBrWiseCashSummary.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseFNOSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseFNOSummary) Then ofrmBrWiseFNOSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseFNOSummary) Then ofrmBrWiseFNOSummary.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseFNOSummaryDetail(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseFNOSummary) Then ofrmBrWiseFNOSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseFNOSummary) Then ofrmBrWiseFNOSummary.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseLedBalHistory) Then ofrmBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseLedBalHistory) Then ofrmBrWiseLedBalHistory.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBranchWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseLedBalHistory) Then ofrmBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseLedBalHistory) Then ofrmBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBrWiseFNOM2MSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stBrFNOM2MSummaryResponse = CType(Bytes2Struct(bytes2Process, GetType(stBrFNOM2MSummaryResponse)), stBrFNOM2MSummaryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseFNOM2MSummary) Then ofrmBrWiseFNOM2MSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseFNOM2MSummary) Then ofrmBrWiseFNOM2MSummary.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBrWiseFNOM2MSummaryDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stBrFNOM2MSummaryResponse = CType(Bytes2Struct(bytes2Process, GetType(stBrFNOM2MSummaryResponse)), stBrFNOM2MSummaryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseFNOM2MSummary) Then ofrmBrWiseFNOM2MSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseFNOM2MSummary) Then ofrmBrWiseFNOM2MSummary.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSEGroupWiseCashQtyDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSEGrpWiseCashQty) Then ofrmBSEGrpWiseCashQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSEGrpWiseCashQty) Then ofrmBSEGrpWiseCashQty.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessBSEGroupWiseCashQtyResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSEGrpWiseCashQty) Then ofrmBSEGrpWiseCashQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSEGrpWiseCashQty) Then ofrmBSEGrpWiseCashQty.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCircuitObservationDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCircuitObservationResponse = CType(Bytes2Struct(bytes2Process, GetType(stCircuitObservationResponse)), stCircuitObservationResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCircuitObservation) Then ofrmCircuitObservation.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCircuitObservation) Then ofrmCircuitObservation.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCircuitObservationIIDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCircuitObservationResponse = CType(Bytes2Struct(bytes2Process, GetType(stCircuitObservationResponse)), stCircuitObservationResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCircuitObservationII) Then ofrmCircuitObservationII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCircuitObservationII) Then ofrmCircuitObservationII.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCircuitObservationIIResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCircuitObservationResponse = CType(Bytes2Struct(bytes2Process, GetType(stCircuitObservationResponse)), stCircuitObservationResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCircuitObservationII) Then ofrmCircuitObservationII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCircuitObservationII) Then ofrmCircuitObservationII.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCircuitObservationResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stCircuitObservationResponse = CType(Bytes2Struct(bytes2Process, GetType(stCircuitObservationResponse)), stCircuitObservationResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCircuitObservation) Then ofrmCircuitObservation.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCircuitObservation) Then ofrmCircuitObservation.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClCombinedPositionBODResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedCLPosn) Then ofrmCombinedCLPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedCLPosn) Then ofrmCombinedCLPosn.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientExchSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientExchSummaryResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientExchSummaryResponse)), stClientExchSummaryResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientExchSummary) Then ofrmClientExchSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientExchSummary) Then ofrmClientExchSummary.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessClientExchSummaryDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientExchSummaryDetailsResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientExchSummaryDetailsResponse)), stClientExchSummaryDetailsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmClientExchSummary) Then ofrmClientExchSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmClientExchSummary) Then ofrmClientExchSummary.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedCashQty(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedCashQty) Then ofrmCombinedCashQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedCashQty) Then ofrmCombinedCashQty.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCombinedFNOQty(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedFNOQty) Then ofrmCombinedFNOQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedFNOQty) Then ofrmCombinedFNOQty.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommCrossTradeDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCommCrossTrades) Then ofrmCommCrossTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCommCrossTrades) Then ofrmCommCrossTrades.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommCrossTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCommCrossTrades) Then ofrmCommCrossTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCommCrossTrades) Then ofrmCommCrossTrades.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommSelfTradeDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCommSelfTrades) Then ofrmCommSelfTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCommSelfTrades) Then ofrmCommSelfTrades.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCommSelfTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCommSelfTrades) Then ofrmCommSelfTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCommSelfTrades) Then ofrmCommSelfTrades.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCrossTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCrossTrades) Then ofrmCrossTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCrossTrades) Then ofrmCrossTrades.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCrossTradesDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCrossTrades) Then ofrmCrossTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCrossTrades) Then ofrmCrossTrades.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrBranchWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrBrWiseLedBalHistory) Then ofrmCurrBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrBrWiseLedBalHistory) Then ofrmCurrBrWiseLedBalHistory.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrBranchWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrBrWiseLedBalHistory) Then ofrmCurrBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrBrWiseLedBalHistory) Then ofrmCurrBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrCrossTradeDtailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrCrossTrades) Then ofrmCurrCrossTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrCrossTrades) Then ofrmCurrCrossTrades.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrCrossTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrCrossTrades) Then ofrmCurrCrossTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrCrossTrades) Then ofrmCurrCrossTrades.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrSelfTradeDtailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrSelfTrades) Then ofrmCurrSelfTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrSelfTrades) Then ofrmCurrSelfTrades.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessCurrSelfTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrSelfTrades) Then ofrmCurrSelfTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrSelfTrades) Then ofrmCurrSelfTrades.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOM2MBSESummaryVDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmM2MBSEFnoSummaryV) Then oFrmM2MBSEFnoSummaryV.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmM2MBSEFnoSummaryV) Then oFrmM2MBSEFnoSummaryV.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOM2MSummaryVDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmM2MFnoSummaryV) Then oFrmM2MFnoSummaryV.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmM2MFnoSummaryV) Then oFrmM2MFnoSummaryV.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOScripWiseDataResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOScripWiseData) Then ofrmFNOScripWiseData.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOScripWiseData) Then ofrmFNOScripWiseData.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOScripWiseMktPosnDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stFNOScripMktPosnResponse = CType(Bytes2Struct(bytes2Process, GetType(stFNOScripMktPosnResponse)), stFNOScripMktPosnResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOScripWiseMktPosn) Then ofrmFNOScripWiseMktPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOScripWiseMktPosn) Then ofrmFNOScripWiseMktPosn.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOScripWiseMktPosnResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stFNOScripMktPosnResponse = CType(Bytes2Struct(bytes2Process, GetType(stFNOScripMktPosnResponse)), stFNOScripMktPosnResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOScripWiseMktPosn) Then ofrmFNOScripWiseMktPosn.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOScripWiseMktPosn) Then ofrmFNOScripWiseMktPosn.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessFNOScripWisePosnDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmFNOScripWiseData) Then ofrmFNOScripWiseData.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmFNOScripWiseData) Then ofrmFNOScripWiseData.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetBSEGroupNamesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBSEGrpWiseCashQty) Then ofrmBSEGrpWiseCashQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBSEGrpWiseCashQty) Then ofrmBSEGrpWiseCashQty.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetCurrLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCurrBrWiseLedBalHistory) Then ofrmCurrBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCurrBrWiseLedBalHistory) Then ofrmCurrBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmBrWiseLedBalHistory) Then ofrmBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmBrWiseLedBalHistory) Then ofrmBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetMCXCurrLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXCurrBrWiseLedBalHistory) Then ofrmMCXCurrBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXCurrBrWiseLedBalHistory) Then ofrmMCXCurrBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetMCXLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXBrWiseLedBalHistory) Then ofrmMCXBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXBrWiseLedBalHistory) Then ofrmMCXBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetNCDEXLedBalHistoryDatesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXBrWiseLedBalHistory) Then ofrmNCDEXBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXBrWiseLedBalHistory) Then ofrmNCDEXBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetNSEASNGSMGroupNamesResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGetSegmentASMGSMReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGrpWiseArbitrageReport3DetResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageRep3Response = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageRep3Response)), stArbitrageRep3Response)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmGroupWiseArbitrageReport) Then ofrmGroupWiseArbitrageReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmGroupWiseArbitrageReport) Then ofrmGroupWiseArbitrageReport.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessGrpWiseArbitrageReport3Response(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stArbitrageRep3Response = CType(Bytes2Struct(bytes2Process, GetType(stArbitrageRep3Response)), stArbitrageRep3Response)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmGroupWiseArbitrageReport) Then ofrmGroupWiseArbitrageReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmGroupWiseArbitrageReport) Then ofrmGroupWiseArbitrageReport.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIlliquidScripSummaryDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIlliquidScripsummary) Then ofrmIlliquidScripsummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIlliquidScripsummary) Then ofrmIlliquidScripsummary.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIlliquidScripsummaryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stIlliquidscripsResponse = CType(Bytes2Struct(bytes2Process, GetType(stIlliquidscripsResponse)), stIlliquidscripsResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmIlliquidScripsummary) Then ofrmIlliquidScripsummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmIlliquidScripsummary) Then ofrmIlliquidScripsummary.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIntScripWiseCashQtyResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stScripWiseQtyResponse = CType(Bytes2Struct(bytes2Process, GetType(stScripWiseQtyResponse)), stScripWiseQtyResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedCashQty) Then ofrmCombinedCashQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedCashQty) Then ofrmCombinedCashQty.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessIntScripWiseFNOQtyResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stScripWiseQtyResponse = CType(Bytes2Struct(bytes2Process, GetType(stScripWiseQtyResponse)), stScripWiseQtyResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmCombinedFNOQty) Then ofrmCombinedFNOQty.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmCombinedFNOQty) Then ofrmCombinedFNOQty.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessM2MBSEFnoSummaryV(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmM2MBSEFnoSummaryV) Then oFrmM2MBSEFnoSummaryV.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmM2MBSEFnoSummaryV) Then oFrmM2MBSEFnoSummaryV.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessM2MFnoSummaryV(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmM2MFnoSummaryV) Then oFrmM2MFnoSummaryV.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmM2MFnoSummaryV) Then oFrmM2MFnoSummaryV.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXBrWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXBrWiseLedBalHistory) Then ofrmMCXBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXBrWiseLedBalHistory) Then ofrmMCXBrWiseLedBalHistory.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXBrWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXBrWiseLedBalHistory) Then ofrmMCXBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXBrWiseLedBalHistory) Then ofrmMCXBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXCurrBrWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXCurrBrWiseLedBalHistory) Then ofrmMCXCurrBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXCurrBrWiseLedBalHistory) Then ofrmMCXCurrBrWiseLedBalHistory.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessMCXCurrBrWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmMCXCurrBrWiseLedBalHistory) Then ofrmMCXCurrBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmMCXCurrBrWiseLedBalHistory) Then ofrmMCXCurrBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCDEXBrWiseLedBalHistoryDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXBrWiseLedBalHistory) Then ofrmNCDEXBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXBrWiseLedBalHistory) Then ofrmNCDEXBrWiseLedBalHistory.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNCDEXBrWiseLedBalHistoryResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNCDEXBrWiseLedBalHistory) Then ofrmNCDEXBrWiseLedBalHistory.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNCDEXBrWiseLedBalHistory) Then ofrmNCDEXBrWiseLedBalHistory.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSEASMGSMReportDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSEASMGSMReportResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEASMGSMReport) Then ofrmNSEASMGSMReport.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSEBSESummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEBSESummary) Then ofrmNSEBSESummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEBSESummary) Then ofrmNSEBSESummary.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSEBSESummaryDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEBSESummary) Then ofrmNSEBSESummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEBSESummary) Then ofrmNSEBSESummary.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSEMCXSummary(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEMCXSummary) Then ofrmNSEMCXSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEMCXSummary) Then ofrmNSEMCXSummary.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessNSEMCXSummaryDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stNSEMCXSummaryDetailsReportResponse = CType(Bytes2Struct(bytes2Process, GetType(stNSEMCXSummaryDetailsReportResponse)), stNSEMCXSummaryDetailsReportResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmNSEMCXSummary) Then ofrmNSEMCXSummary.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmNSEMCXSummary) Then ofrmNSEMCXSummary.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPhysicalDelivery(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As M2MSummaryRes = CType(Bytes2Struct(bytes2Process, GetType(M2MSummaryRes)), M2MSummaryRes)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmPhysicalDelivery) Then oFrmPhysicalDelivery.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmPhysicalDelivery) Then oFrmPhysicalDelivery.PopulatePhysicalDelivery(lstPackets)
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPhysicalDeliveryDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stClientPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stClientPositionResponse)), stClientPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oFrmPhysicalDelivery) Then oFrmPhysicalDelivery.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(oFrmPhysicalDelivery) Then oFrmPhysicalDelivery.PopulatePhysicalDeliveryDetails(lstPackets)
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledgeReportI(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledgeReportI) Then g_ofrmPledgeReportI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledgeReportI) Then g_ofrmPledgeReportI.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledgeReportIDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledgeReportI) Then g_ofrmPledgeReportI.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledgeReportI) Then g_ofrmPledgeReportI.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledgeReportII(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledgereportII) Then g_ofrmPledgereportII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledgereportII) Then g_ofrmPledgereportII.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessPledgeReportIIDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(g_ofrmPledgereportII) Then g_ofrmPledgereportII.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(g_ofrmPledgereportII) Then g_ofrmPledgereportII.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripAnalysisDetails(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmScripAnalysis) Then ofrmScripAnalysis.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmScripAnalysis) Then ofrmScripAnalysis.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessScripAnalysisResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmScripAnalysis) Then ofrmScripAnalysis.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmScripAnalysis) Then ofrmScripAnalysis.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessSelfTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmSelfTrades) Then ofrmSelfTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmSelfTrades) Then ofrmSelfTrades.PopulateUpperTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub ProcessSelfTradesDetailsResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstPackets As New ArrayList
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(ofrmSelfTrades) Then ofrmSelfTrades.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                If Not IsNothing(ofrmSelfTrades) Then ofrmSelfTrades.PopulateLowerTable(Resp2Table(lstPackets))
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
End Namespace
