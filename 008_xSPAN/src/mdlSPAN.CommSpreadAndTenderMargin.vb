Option Strict On
Imports ClassLibrary
Imports xHawkEyeStructures
Imports xHawkEyeStructures.Custom
Partial Public Module mdlSPAN
#Region "CalcComm"

    ''' <summary>
    ''' This function measures distance (interval) between the most recent maturity and all other maturities and gets the minimum distance. Output: seperately lists the minimum spread value for all the maturities.
    ''' </summary>
    ''' <param name="slExpiry">SortedList of Maturity and Net Qty of each maturity</param>
    ''' <returns>Minimum Interval . This function measures distance (interval) between the most recent maturity and all other maturities and gets the minimum distance.</returns>
    Private Function MeasureDist(ByRef slExpiry As SortedList, ByVal bHedgeLongs As Boolean, ByVal sContract As String) As Integer
        'First Phase (Long to Long or Short to Short) hedging should consider on minimum interval always 
        Dim dMinInterval As Integer                     'Minimum interval between First contract and other maturities 
        Dim heLastMaturity As HedgedExp                 'Object of HedgedExp class for latest maturity 
        Dim dInterval As Integer                        'Interval (distance) between maturties 
        Dim heCurrMaturity As HedgedExp                 'Object to hold details of Maturities in loop 
        Dim i As Integer
        Try
            heLastMaturity = New HedgedExp
            For i = 0 To slExpiry.Count - 1
                heLastMaturity = DirectCast(slExpiry.GetByIndex(i), HedgedExp)
                heLastMaturity.HedgeOptMin = 0
                heLastMaturity.HedgeOpts = String.Empty
                heLastMaturity.HedgeOptKeys = String.Empty
                ' Only maturities on the side being hedged, judged by OrgQty, get options.
                ' Partners are tested on Qty, the quantity still open.
                If (heLastMaturity.OrgQty > 0 AndAlso bHedgeLongs = True) OrElse (heLastMaturity.OrgQty < 0 AndAlso bHedgeLongs = False) Then
                    For l As Integer = 0 To slExpiry.Count - 1
                        heCurrMaturity = DirectCast(slExpiry.GetByIndex(l), HedgedExp)
                        If l <> i AndAlso heLastMaturity.Qty <> 0 AndAlso ((heCurrMaturity.Qty < 0 AndAlso bHedgeLongs = True) OrElse (heCurrMaturity.Qty > 0 AndAlso bHedgeLongs = False)) Then
                            dInterval = CalcInterval(slExpiry, i, l, sContract)
                            ' HedgeOpts keeps the signed interval and HedgeOptKeys the partner
                            ' key, each followed by a comma, while the minimum uses the absolute
                            ' value. Example: a long with shorts two and three months later gives
                            ' HedgeOpts "2,3," and HedgeOptMin 2.
                            heLastMaturity.HedgeOpts &= dInterval & ","
                            heLastMaturity.HedgeOptKeys &= slExpiry.GetKey(l).ToString & ","
                            dInterval = Math.Abs(dInterval)
                            ' 0 marks no interval recorded yet, so the first opposite maturity
                            ' seeds the minimum.
                            If heLastMaturity.HedgeOptMin = 0 Then
                                heLastMaturity.HedgeOptMin = dInterval
                            Else
                                heLastMaturity.HedgeOptMin = Math.Min(heLastMaturity.HedgeOptMin, dInterval)
                            End If
                            If dMinInterval = 0 Then
                                dMinInterval = dInterval
                            Else
                                dMinInterval = Math.Min(dMinInterval, dInterval)
                            End If
                        Else
                            If heLastMaturity.Qty = 0 Then
                                heLastMaturity.HedgeOptMin = 0
                                heLastMaturity.HedgeOpts = String.Empty
                                heLastMaturity.HedgeOptKeys = String.Empty
                            End If
                        End If
                    Next
                End If
                ' Updated entries go back under the same key, and results reach the caller through
                ' slExpiry.
                slExpiry.Item(slExpiry.GetKey(i)) = heLastMaturity
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        ' Returns 0 when no opposite pair exists; after an error, the minimum found before it.
        Return dMinInterval
    End Function
    ''' <summary>
    ''' This function computes the distance hedgeopts & hedge option keys. 
    ''' </summary>
    ''' <param name="slExpiry">SortedList of Maturity and Net Qty of each maturity.</param>
    ''' <param name="i">Month index </param>
    ''' <param name="j">Month index</param>
    ''' <returns>Interval between one maturity with hedgeopts.</returns>
    Private Function CalcInterval(ByVal slExpiry As SortedList, ByVal i As Integer, ByVal j As Integer, ByVal sContract As String) As Integer
        Try
            Dim dateMi As Date = ConvDate(slExpiry.GetKey(i).ToString)
            Dim dateMj As Date = ConvDate(slExpiry.GetKey(j).ToString)
            ' INDIAVIX maturities are measured in weeks and all others in months, with the name
            ' compared case-insensitively. DateDiff counts boundaries crossed, so 31 Jan to 1 Feb
            ' is 1 month. The result is negative when j precedes i, and 0 if an error is raised.
            If (sContract.ToUpper = "INDIAVIX") Then
                Return CInt(DateDiff(DateInterval.WeekOfYear, dateMi, dateMj))
            Else
                Return CInt(DateDiff(DateInterval.Month, dateMi, dateMj))
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' This function updates the  Net Quantity and Hedged Quantity of the products, increasing the Hedged qty and decreasing the Net Quantity.
    ''' </summary>
    ''' <param name="st">HedgedExp Contains details of Maturities</param>
    ''' <param name="iHedgedQty">Hedged Qty for Specific Maturity</param>
    ''' <returns>Updated Net Qty with Increased hedged qty and decrease in Net Qty.  It also contains details of Maturities.</returns>
    Private Function UpdateHedgedQty(ByVal st As HedgedExp, ByVal iHedgedQty As Single) As HedgedExp
        'Hedged Qty for MC was not considered. 
        Try
            ' Moves Qty toward zero by iHedgedQty and shifts HedgedQty by the same signed step: a
            ' long of 10 hedged by 4 gives Qty 6 and HedgedQty -4, and a short of -10 gives -6 and
            ' +4. A Qty of 0 takes the short branch. Callers use the returned value.
            If st.Qty > 0 Then
                st.Qty = st.Qty - iHedgedQty
                st.HedgedQty = st.HedgedQty - iHedgedQty
            Else
                st.Qty = st.Qty + iHedgedQty
                st.HedgedQty = st.HedgedQty + iHedgedQty
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return st
    End Function
    ''' <summary>
    ''' To Calculate CalendarSpread for InterMonth maturity OR Dated Intermon month spread
    ''' </summary>
    ''' <remarks>sContract should be passed as the actual contract name and not replaced as NIFTY for MINIFTY
    ''' , to identify whether all the product contracts in the same month are MINIFTY or not
    ''' </remarks>
    Private Function CalcInterMonSpreadNEW(ByVal sContract As String, ByVal sdctExpiry As SortedDictionary(Of String, Double), ByVal sType As String) As Double
        Dim sArralExp() As String
        Dim dArrSpr() As Double
        Dim dMaturityNetting As Dictionary(Of String, Double) 'to hold the netting for all the maturities
        Dim dgrpIMS, dIMS As Double 'dgrpIMS - to store the value of 3 IMS (Intra, Intermonth and Intermonth-multiple) in a single day group
        Dim i, k As Integer 'i - to loop all the maturities
        Dim iLongs, iShorts As Single 'variable to store longs and shorts proportion
        Dim dMatSpr As Double
        Dim sKey As String
        Dim sngIntraSpread As Single
        Dim sngMuliplier As Single

        ' Any error is swallowed and 0 is returned.
        Try
            dMaturityNetting = New Dictionary(Of String, Double)
            sArralExp = New String(sdctExpiry.Count - 1) {}
            dArrSpr = New Double(sdctExpiry.Count - 1) {}

            i = 0
            ' The arrays follow the SortedDictionary key order, so index order is maturity key
            ' order.
            For Each kvp As KeyValuePair(Of String, Double) In sdctExpiry
                sArralExp(i) = kvp.Key
                dArrSpr(i) = kvp.Value
                i += 1
            Next
            For k = sArralExp.Length - 1 To 0 Step -1
                dMatSpr = dArrSpr(k)
                ' From the last maturity backwards, each maturity nets against every
                ' opposite-signed one by the smaller magnitude. dMatSpr is a local copy written
                ' back after the pass; the partner's array entry is reduced in place. Example: +5 against -3 nets 3,
                ' leaving +2 locally and 0 in the array, and records 3 under the pair key.
                For j As Integer = sArralExp.Length - 2 To 0 Step -1
                    If (dMatSpr > 0 AndAlso dArrSpr(j) < 0) OrElse (dMatSpr < 0 AndAlso dArrSpr(j) > 0) Then
                        'smaller of the 2 maturity spreads will be netted 
                        Dim dSpreadToNet As Double = Math.Min(Math.Abs(dMatSpr), Math.Abs(dArrSpr(j)))
                        If dMatSpr < 0 Then dMatSpr += dSpreadToNet Else dMatSpr -= dSpreadToNet
                        If dArrSpr(j) < 0 Then dArrSpr(j) += dSpreadToNet Else dArrSpr(j) -= dSpreadToNet

                        ' The key is maturity k followed by maturity j, and repeated pairs
                        ' accumulate.
                        sKey = sArralExp(k) & sArralExp(j)
                        'If already key is present in dictionary, add value to existing value
                        If dMaturityNetting.ContainsKey(sKey) Then dMaturityNetting(sKey) += dSpreadToNet Else dMaturityNetting.Add(sKey, dSpreadToNet)
                    End If
                Next
                dArrSpr(k) = dMatSpr
            Next

            For Each kvp As KeyValuePair(Of String, Double) In dMaturityNetting
                AddLog(xCommonStruct.Custom.ExchSegment.NSE_FO, sType, ".sngInterMonSpreads:" & dgrpIMS, False, False, "CalcInterMonSpreadNEW", False)
                dgrpIMS += kvp.Value
                AddLog(xCommonStruct.Custom.ExchSegment.NSE_FO, sType, ".kvp.Value:" & kvp.Value, False, False, "CalcInterMonSpreadNEW", False)
            Next

            If sContract = "MINIFTY" Then sContract = "NIFTY"

            sKey = sContract
            ' The underlying's PDE scales the spread. It stays 1 when no underlying is found and
            ' is forced back to 1 for MC, and the "_NM" key applies to E, NX and NTM.
            sngMuliplier = 1
            If sType = "E" OrElse sType = "NX" OrElse sType = "NTM" Then sKey = sContract & "_NM"
            If g_htUnderlyingDetails.Contains(sKey.ToUpper) Then
                Dim UDet As New UnderlyingDetails
                UDet = DirectCast(g_htUnderlyingDetails.Item(sKey.ToUpper), UnderlyingDetails)
                sngMuliplier = UDet.PDE
            End If
            AddLog(xCommonStruct.Custom.ExchSegment.NSE_FO, sType, ".iLongs:" & iLongs & ".iShorts:" & iShorts, False, False, "CalcInterMonSpreadNEW", False)
            sngIntraSpread = Math.Min(iLongs, iShorts * -1)

            If (sContract = "MINIFTY") Then sContract = "NIFTY"

            If sType = "MC" Then sngMuliplier = 1
            sKey = sContract & "_" & sType
            If sType = "F" OrElse sType = "C" OrElse sType = "MC" OrElse sType = "E" _
                OrElse sType = "X" OrElse sType = "BU" OrElse sType = "NTM" Then 'BU = BASISRANGEUNDERLYING, X = BASISRANGEAUDER
                sKey = sContract
            End If

            AddLog(xCommonStruct.Custom.ExchSegment.NSE_FO, sType, "sKey1:" & sKey, False, False, "CalcInterMonSpreadNEW", False)

            ' dgrpIMS only gates this loop; any netting makes it positive.
            If dgrpIMS > 0 Then
                'Multiplier is considered for 2nd leg for MC, MCP and ICC. For F/R(Current/forward) same contract will be used for both the legs
                For Each kvp As KeyValuePair(Of String, Double) In dMaturityNetting
                    ' The rate lookup tries the contract plus the pair key first, then the
                    ' contract alone, and a pair matching neither adds nothing. Example:
                    ' IntraSpreads 200, multiplier 1.5 and netted 3 add 900.
                    sKey = sContract & kvp.Key
                    If g_htContractDetails.ContainsKey(sKey) Then
                        Dim ContDet As ContractDetails = DirectCast(g_htContractDetails.Item(sKey), ContractDetails)
                        AddLog(xCommonStruct.Custom.ExchSegment.NSE_FO, sType, "sKey:" & sKey & ",dIMS:" & dIMS & ",ContDet.IntraSpreads:" & _
                               ContDet.IntraSpreads & ",sngMuliplier:" & sngMuliplier & ",kvp.Value:" & kvp.Value, False, False, "CalcInterMonSpreadNEW", False)
                        dIMS += ContDet.IntraSpreads * sngMuliplier * kvp.Value
                    Else
                        If g_htContractDetails.ContainsKey(sContract) Then
                            Dim ContDet As ContractDetails = DirectCast(g_htContractDetails.Item(sContract), ContractDetails)
                            AddLog(xCommonStruct.Custom.ExchSegment.NSE_FO, sType, "sContract:" & sContract & ",dIMS:" & dIMS & ",ContDet.IntraSpreads:" & _
                                ContDet.IntraSpreads & ",sngMuliplier:" & sngMuliplier & ",kvp.Value:" & kvp.Value, False, False, "CalcInterMonSpreadNEW", False)
                            dIMS += ContDet.IntraSpreads * sngMuliplier * kvp.Value
                        End If
                    End If
                Next
            End If
            AddLog(xCommonStruct.Custom.ExchSegment.NSE_FO, sType, "sContract:" & sContract & ",dIMS:" & dIMS, False, False, "CalcInterMonSpreadNEW", False)

            CalcInterMonSpreadNEW = dIMS
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Refer sample file
    ''' </summary>
    ''' <remarks>Additional margin, Special margin & Tender margin for MCX contracts, which doesnt expire at All</remarks>
    Private Function CalcMCXAddSpeclTendMgn(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As FNOMargin
        Dim arrMgn() As FNOMargin
        Dim dt1 As DataTable 'stores distinct results of MCX DT
        Dim oMgn As FNOMargin
        Dim drFilter() As DataRow
        ' Errors are swallowed and the default value of FNOMargin is returned.
        Try
            Dim view As DataView = dt.DefaultView
            ' Distinct contracts come from DefaultView, so any RowFilter on it limits which
            ' contracts are priced, while their rows come from the full table through Select.
            dt1 = view.ToTable(True, "Contract") 'assign distinct values to a temp DT
            ' An empty table gives an empty array and a new FNOMargin with nothing added.
            ReDim arrMgn(dt1.Rows.Count - 1)
            For i As Integer = 0 To dt1.Rows.Count - 1 'Loop MCX DT to calc mgn for each row
                ' Doubling single quotes keeps a contract name containing ' valid in the filter
                ' expression.
                drFilter = dt.Select("Contract='" & dt1.Rows(i)("Contract").ToString.Replace("'", "''") & "'", "OptType ASC") 'selects rows only for current contract and order by OptType, so that calcs are done first for 'F' for each expiry
                arrMgn(i) = CalcMCXAddSpeclTendMgn1(drFilter, bLastRate4Exp)
            Next
            oMgn = New FNOMargin
            For i As Integer = 0 To arrMgn.Length - 1
                oMgn.AddMgn += arrMgn(i).AddMgn
                oMgn.SpecialMgn += arrMgn(i).SpecialMgn
                oMgn.TenderMgn += arrMgn(i).TenderMgn
                oMgn.DeliveryMgn += arrMgn(i).DeliveryMgn
                oMgn.ELMMgn += arrMgn(i).ELMMgn
            Next
            CalcMCXAddSpeclTendMgn = oMgn
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Refer sample file
    ''' </summary>
    ''' <param name="dr">Fetched from FNODTLS table & corresponding contract details is present in Ref_Contract_Master</param>
    ''' <remarks>Additional margin, Special margin & Tender margin for MCX contracts, which doesnt expire at All</remarks>
    Private Function CalcMCXAddSpeclTendMgn1(ByVal dr() As DataRow, Optional ByVal bLastRate4Exp As Boolean = False) As FNOMargin
        Dim sContract, sOptType, sExpiry, sFinalExpiry, sStrikePrice As String
        Dim iCEShort, iPEShort, iQty As Integer
        Dim radMC, radFinal As RAD
        Dim hedge, hedgeFinal, hedgeCurr, hedgeNext, hedgeMgn As HedgedExp
        Dim dTendMgn, dCurLoadDelivery, dAddMgn, dTotELM, dTotSpecl As Double
        Dim slr As Single
        Dim slSrtExp As SortedList
        Dim dDeliveryMgn As Double
        Dim fCallELM, fPutELM, fCallSpecl, fPutSpecl, fCallTendMgn, fPutTendMgn, fTenderMgn As Single
        Dim fHedgeQty As Single
        Dim bHedge As Boolean
        Dim bb As Boolean 'to store net Buy position across contract
        Dim oMgn As New FNOMargin
        Dim sCurrKey, sRadKey As String
        Dim fDevRate As Single
        Try
            slSrtExp = New SortedList
            dAddMgn = 0
            dTendMgn = 0
            dTotSpecl = 0
            For i As Integer = 0 To dr.Length - 1
                sContract = dr(i)("Contract").ToString.Trim
                sOptType = dr(i)("OptType").ToString.Trim
                sExpiry = dr(i)("Expiry").ToString.Trim
                If sExpiry.Length >= 8 Then sFinalExpiry = sExpiry.Substring(0, 6) Else sFinalExpiry = sExpiry
                fDevRate = Conv2Sng(dr(i)("StrikePrice"))
                ' "#.00" would render 0 as ".00" and drops the leading zero below 1, so 0 is
                ' written "0", 1234.5 becomes "1234.50" and 0.5 becomes ".50". The lookup at
                ' sCurrKey uses this text.
                If fDevRate = 0 Then sStrikePrice = "0" Else sStrikePrice = fDevRate.ToString("#.00")
                iQty = CInt(dr(i)("Qty"))

                sRadKey = sContract & "" & sExpiry & "MC" & "0"
                ' When this risk array is missing, the rates from the previous row stay in place
                ' (zero on the first row), since these variables are not reset per row.
                If g_htRiskArrays.ContainsKey(sRadKey) Then
                    radMC = DirectCast(g_htRiskArrays.Item(sRadKey), RAD)
                    fCallTendMgn = radMC.AddLong
                    fPutTendMgn = radMC.AddShort
                    fTenderMgn = radMC.TenderMgn
                    slr = radMC.Price
                    fCallSpecl = radMC.SpCashMarginLong
                    fPutSpecl = radMC.SpCashMarginShort
                    fCallELM = radMC.ELMMarginLong
                    fPutELM = radMC.ELMMarginShort
                    dCurLoadDelivery = radMC.DeliveryLongMgn
                End If
                If sOptType = "C" AndAlso fCallSpecl <> 0 Then fCallSpecl = 0
                If sOptType = "C" AndAlso fPutSpecl = 0 Then fPutSpecl = 1
                If sOptType = "P" AndAlso fCallSpecl = 0 Then fCallSpecl = 1

                If g_htContractDetails.ContainsKey(sContract) Then
                End If
                If iQty > 0 Then
                    If sOptType = "P" Then iPEShort += iQty Else iCEShort += iQty
                Else
                    If sOptType = "P" Then iCEShort += iQty Else iPEShort += iQty
                End If

                sCurrKey = sContract & sExpiry & sOptType & sStrikePrice
                ' A row without its own risk array reads an empty one (price 0), so it is priced at
                ' its LastRate below.
                radFinal = CType(g_htRiskArrays.Item(sCurrKey), RAD)
                If slSrtExp.ContainsKey(sExpiry & sOptType) Then 'this is being added to fix lot wise lines gettng added to unconv again in FonTime, 
                    hedgeFinal = DirectCast(slSrtExp.Item(sExpiry & sOptType), HedgedExp)
                    If sOptType = "MC" Then
                        hedgeFinal.OrgQty += iQty
                    Else 'else is added as new products are giving mgn due to opposite position
                    End If
                    ' Outside MC only negative quantities accumulate into OrgQty, and Qty is then
                    ' reset to OrgQty, so a merged long row of another type leaves no long
                    ' quantity.
                    If sOptType <> "MC" AndAlso iQty < 0 Then hedgeFinal.OrgQty += iQty
                    hedgeFinal.Qty = hedgeFinal.OrgQty
                    Dim fLastRate As Single = Conv2Sng(dr(i)("LastRate"))
                    ' For types other than F the price always ends as LastRate. F keeps its first
                    ' pick (risk-array price, or LastRate when bLastRate4Exp) unless both that
                    ' pick and the risk-array price are 0, in which case LastRate is taken. When
                    ' the result and LastRate are both 0, the risk-array price is used.
                    If bLastRate4Exp Then hedgeFinal.OrgPrice = fLastRate Else hedgeFinal.OrgPrice = radFinal.Price
                    If Not (sOptType = "F" AndAlso (hedgeFinal.OrgPrice <> 0 OrElse radFinal.Price <> 0)) Then hedgeFinal.OrgPrice = fLastRate
                    If hedgeFinal.OrgPrice = 0 AndAlso fLastRate = 0 Then hedgeFinal.OrgPrice = radFinal.Price 'to calculate charges when bhav copy price is not uploaded
                    slSrtExp.Item(sExpiry & sOptType) = hedgeFinal
                Else
                    hedge = New HedgedExp
                    If sOptType = "MC" Then
                        hedge.OrgQty = iQty
                    Else 'else is added as new products are giving mgn due to opposite position
                    End If
                    If iQty < 0 Then hedge.OrgQty = iQty
                    hedge.Qty = iQty
                    Dim fLastRate As Single = Conv2Sng(dr(i)("LastRate"))
                    ' Same price rule as for a merged entry.
                    If bLastRate4Exp Then hedge.OrgPrice = fLastRate Else hedge.OrgPrice = radFinal.Price
                    If Not (sOptType = "F" AndAlso (hedge.OrgPrice <> 0 OrElse radFinal.Price <> 0)) Then hedge.OrgPrice = fLastRate
                    If hedge.OrgPrice = 0 AndAlso fLastRate = 0 Then hedge.OrgPrice = radFinal.Price 'to calculate charges when bhav copy price is not uploaded
                    ' Margin rates are stored only when the entry is created, so later rows with
                    ' the same expiry and type keep the first row's rates. The price, by contrast,
                    ' comes from the last row.
                    hedge.TenderMgn = fTenderMgn
                    hedge.AddlLongMgn = fCallTendMgn
                    hedge.AddlShortMgn = fPutTendMgn
                    hedge.SplLongMgn = fCallSpecl
                    hedge.SplShortMgn = fPutSpecl
                    hedge.ELMLongMgn = fCallELM
                    hedge.ELMShortMgn = fPutELM
                    hedge.DeliveryLongMgn = dCurLoadDelivery
                    slSrtExp.Add(sExpiry & sOptType, hedge)
                End If

            Next

            If slSrtExp.Count > 0 Then
                hedgeCurr = New HedgedExp
                For i As Integer = 0 To slSrtExp.Count - 1
                    hedgeCurr = DirectCast(slSrtExp.GetByIndex(i), HedgedExp)
                    ' Entries with a tender rate are left out of offsetting, so their whole
                    ' quantity stays open and bears tender margin. Entries pair in key order, each
                    ' netting against later ones until its Qty reaches 0.
                    If hedgeCurr.TenderMgn = 0 Then 'A maturity is considered for Tender margin calculation only when it is not already considered 
                        For j As Integer = i + 1 To slSrtExp.Count - 1
                            hedgeNext = DirectCast(slSrtExp.GetByIndex(j), HedgedExp)
                            If hedgeNext.TenderMgn = 0 Then
                                bHedge = (hedgeCurr.Qty > 0 And hedgeNext.Qty < 0) OrElse (hedgeCurr.Qty < 0 And hedgeNext.Qty > 0)
                                If bHedge Then
                                    ' Example: Qty +10 against -4 hedges 4 on each; they end at +6
                                    ' and 0 with HedgedQty 4 each.
                                    fHedgeQty = Math.Min(Math.Abs(hedgeCurr.Qty), Math.Abs(hedgeNext.Qty))
                                    If hedgeCurr.Qty > 0 Then hedgeCurr.Qty -= fHedgeQty Else hedgeCurr.Qty += fHedgeQty
                                    If hedgeNext.Qty > 0 Then hedgeNext.Qty -= fHedgeQty Else hedgeNext.Qty += fHedgeQty
                                    hedgeCurr.HedgedQty += fHedgeQty
                                    hedgeNext.HedgedQty += fHedgeQty
                                End If
                                hedgeNext.OpenQty = hedgeNext.Qty
                                slSrtExp.Item(slSrtExp.GetKey(j)) = hedgeNext
                                If hedgeCurr.Qty = 0 Then Exit For
                            End If
                        Next
                    End If
                    ' Every entry passes here once, so OpenQty is set for all of them, including
                    ' those with a tender rate.
                    hedgeCurr.OpenQty = hedgeCurr.Qty
                    slSrtExp.Item(slSrtExp.GetKey(i)) = hedgeCurr
                Next
                hedgeCurr = DirectCast(slSrtExp.GetByIndex(0), HedgedExp)
                bb = hedgeCurr.OrgQty > 0 'bb = Call Buy/Put Sell

                For i As Integer = 0 To slSrtExp.Count - 1

                    ' Tender, delivery and additional margins use only OpenQty, so offset quantity
                    ' carries none of them. Additional margin picks the long or short rate by the
                    ' sign of OpenQty.
                    hedgeMgn = DirectCast(slSrtExp.GetByIndex(i), HedgedExp)
                    '>>>>>>>> TENDER MARGIN CALC. <<<<<<<<<<<<
                    dTendMgn += Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.TenderMgn
                    dDeliveryMgn += Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.DeliveryLongMgn
                    'Added Additional Margin (Average Exposure Margin) AEM
                    If hedgeMgn.OpenQty > 0 Then
                        dAddMgn += Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.AddlLongMgn
                    Else
                        dAddMgn += Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.AddlShortMgn
                    End If

                    If hedgeMgn.OrgQty > 0 Then
                        ' Special and ELM margins charge hedged as well as open quantity, so the
                        ' calendar offset never lowers them. The side follows OrgQty, and an
                        ' OrgQty of 0 takes the short rates. Example: open 6, hedged 4, price 100,
                        ' rate 0.05 gives 10 × 100 × 0.05 = 50.
                        dTotSpecl += (Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.SplLongMgn) _
                        + (Math.Abs(hedgeMgn.HedgedQty) * hedgeMgn.OrgPrice * hedgeMgn.SplLongMgn)
                        dTotELM += (Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.ELMLongMgn) _
                        + (Math.Abs(hedgeMgn.HedgedQty) * hedgeMgn.OrgPrice * hedgeMgn.ELMLongMgn)
                    Else
                        dTotSpecl += (Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.SplShortMgn) _
                        + (Math.Abs(hedgeMgn.HedgedQty) * hedgeMgn.OrgPrice * hedgeMgn.SplShortMgn)
                        dTotELM += (Math.Abs(hedgeMgn.OpenQty) * hedgeMgn.OrgPrice * hedgeMgn.ELMShortMgn) _
                        + (Math.Abs(hedgeMgn.HedgedQty) * hedgeMgn.OrgPrice * hedgeMgn.ELMShortMgn)
                    End If
                Next

            End If

            oMgn.AddMgn = dAddMgn
            oMgn.SpecialMgn = dTotSpecl
            oMgn.TenderMgn = dTendMgn
            oMgn.ELMMgn = dTotELM
            oMgn.DeliveryMgn = dDeliveryMgn
            CalcMCXAddSpeclTendMgn1 = oMgn
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
#End Region
End Module
